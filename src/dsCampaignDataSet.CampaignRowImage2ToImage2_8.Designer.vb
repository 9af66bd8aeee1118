Option Strict Off
Option Explicit On

Partial Public Class dsCampaignDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CampaignRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image5' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image6' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image7' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image8' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image9' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image10() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image10' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2_1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2_2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2_3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2_4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2_5' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2_6' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2_7' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2_8' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2_9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2_9' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2_10() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2_10' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2_1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2_2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2_3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2_4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2_5' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2_6' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2_7' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2_8' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2_9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2_9' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2_10() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2_10' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2_1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2_2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2_3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2_4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2_5' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2_6' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2_7' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2_8' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2_9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2_9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2_9' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2_9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2_10() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2_10' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2_1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2_2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2_3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2_4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2_5' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2_6' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2_7' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image2_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image2_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image2_8' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image2_8Column) = value
            End Set
        End Property
        
    End Class
    
End Class
