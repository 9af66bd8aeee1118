Partial Public Class dsCampaignDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CampaignRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2_9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2_9' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2_10() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2_10' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Monday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.MondayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Monday' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.MondayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tuesday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.TuesdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tuesday' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.TuesdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Wednesday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.WednesdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Wednesday' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.WednesdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Thursday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.ThursdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Thursday' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.ThursdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Friday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.FridayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Friday' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.FridayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Saturday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.SaturdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Saturday' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.SaturdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sunday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.SundayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sunday' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.SundayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdateRef() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.UpdateRefColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateRef' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.UpdateRefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReadyForDisplay() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.ReadyForDisplayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReadyForDisplay' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.ReadyForDisplayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdOnLocalDrive() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdOnLocalDriveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdOnLocalDrive' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdOnLocalDriveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdOnLocalDrive2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdOnLocalDrive2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdOnLocalDrive2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdOnLocalDrive2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TemplateAvailable() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.TemplateAvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateAvailable' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.TemplateAvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LayoutAvailable() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.LayoutAvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LayoutAvailable' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.LayoutAvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlashAvailable() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.FlashAvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlashAvailable' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.FlashAvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlashAvailable2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.FlashAvailable2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlashAvailable2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.FlashAvailable2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogoAvailable() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.LogoAvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogoAvailable' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.LogoAvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GraphicAvailable() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.GraphicAvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GraphicAvailable' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.GraphicAvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdType2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdType2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdType2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdType2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MediaType2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.MediaType2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MediaType2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.MediaType2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description2_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Description2_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description2_1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Description2_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description2_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Description2_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description2_2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Description2_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description2_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Description2_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description2_3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Description2_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BusinessName2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.BusinessName2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BusinessName2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.BusinessName2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Add2_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Add2_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Add2_1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Add2_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Add2_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Add2_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Add2_2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Add2_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property City2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.City2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'City2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.City2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property State2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.State2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'State2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.State2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Zip2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Zip2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Zip2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Zip2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Phone2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Phone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phone2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Phone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fax2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Fax2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Fax2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Email2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Email2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Email2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Website2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Website2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Website2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Website2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Logo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Logo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Logo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Graphic2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Graphic2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Graphic2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Graphic2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FileSize2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.FileSize2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FileSize2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.FileSize2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image1Available() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image1AvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image1Available' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image1AvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2Available() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2AvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2Available' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2AvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image3Available() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image3AvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image3Available' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image3AvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image4Available() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image4AvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image4Available' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image4AvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image5Available() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image5AvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image5Available' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image5AvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image6Available() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image6AvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image6Available' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image6AvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image7Available() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image7AvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image7Available' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image7AvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image8Available() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image8AvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image8Available' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image8AvailableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image9Available() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image9AvailableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image9Available' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image9AvailableColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
