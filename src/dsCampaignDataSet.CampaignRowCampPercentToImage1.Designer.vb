Option Strict Off
Option Explicit On

Partial Public Class dsCampaignDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CampaignRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CampPercent() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.CampPercentColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CampPercent' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.CampPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Displayed() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DisplayedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Displayed' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DisplayedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.RateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rate' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.RateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailableDisplays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AvailableDisplaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvailableDisplays' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AvailableDisplaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Credit() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.CreditColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Credit' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.CreditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Debit() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DebitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Debit' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DebitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Balance() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.BalanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Balance' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.BalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CampaignDays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.CampaignDaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CampaignDays' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.CampaignDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DaysDisplayed() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DaysDisplayedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DaysDisplayed' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DaysDisplayedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CampaignDaysLeft() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.CampaignDaysLeftColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CampaignDaysLeft' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.CampaignDaysLeftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StoresToDisplay() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.StoresToDisplayColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StoresToDisplay' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.StoresToDisplayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActiveLocations() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.ActiveLocationsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActiveLocations' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.ActiveLocationsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DailyAdDisplays() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.DailyAdDisplaysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DailyAdDisplays' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.DailyAdDisplaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdSpread() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.AdSpreadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdSpread' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.AdSpreadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ToCharge() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.ToChargeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToCharge' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.ToChargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PageTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.PageTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PageTitle' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.PageTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc5' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc6' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc7' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc8' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc9' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Desc10() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Desc10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Desc10' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Desc10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price5' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price6' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price7' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price8' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price9' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price10() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Price10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price10' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Price10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product2' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product3' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product4' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product5' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product6' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product7' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product8' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product9' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Product10() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Product10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Product10' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Product10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Image1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampaign.Image1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Image1' in table 'Campaign' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampaign.Image1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
