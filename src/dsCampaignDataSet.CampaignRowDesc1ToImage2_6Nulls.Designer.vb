Partial Public Class dsCampaignDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CampaignRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPageTitleNull()
            Me(Me.tableCampaign.PageTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc1Null()
            Me(Me.tableCampaign.Desc1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2Null()
            Me(Me.tableCampaign.Desc2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc3Null()
            Me(Me.tableCampaign.Desc3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc4Null()
            Me(Me.tableCampaign.Desc4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc5Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc5Null()
            Me(Me.tableCampaign.Desc5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc6Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc6Null()
            Me(Me.tableCampaign.Desc6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc7Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc7Null()
            Me(Me.tableCampaign.Desc7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc8Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc8Null()
            Me(Me.tableCampaign.Desc8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc9Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc9Null()
            Me(Me.tableCampaign.Desc9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc10Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc10Null()
            Me(Me.tableCampaign.Desc10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice1Null()
            Me(Me.tableCampaign.Price1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2Null()
            Me(Me.tableCampaign.Price2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice3Null()
            Me(Me.tableCampaign.Price3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice4Null()
            Me(Me.tableCampaign.Price4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice5Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice5Null()
            Me(Me.tableCampaign.Price5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice6Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice6Null()
            Me(Me.tableCampaign.Price6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice7Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice7Null()
            Me(Me.tableCampaign.Price7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice8Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice8Null()
            Me(Me.tableCampaign.Price8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice9Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice9Null()
            Me(Me.tableCampaign.Price9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice10Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice10Null()
            Me(Me.tableCampaign.Price10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct1Null()
            Me(Me.tableCampaign.Product1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2Null()
            Me(Me.tableCampaign.Product2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct3Null()
            Me(Me.tableCampaign.Product3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct4Null()
            Me(Me.tableCampaign.Product4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct5Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct5Null()
            Me(Me.tableCampaign.Product5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct6Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct6Null()
            Me(Me.tableCampaign.Product6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct7Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct7Null()
            Me(Me.tableCampaign.Product7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct8Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct8Null()
            Me(Me.tableCampaign.Product8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct9Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct9Null()
            Me(Me.tableCampaign.Product9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct10Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct10Null()
            Me(Me.tableCampaign.Product10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage1Null()
            Me(Me.tableCampaign.Image1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage2Null()
            Me(Me.tableCampaign.Image2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage3Null()
            Me(Me.tableCampaign.Image3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage4Null()
            Me(Me.tableCampaign.Image4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage5Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage5Null()
            Me(Me.tableCampaign.Image5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage6Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage6Null()
            Me(Me.tableCampaign.Image6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage7Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage7Null()
            Me(Me.tableCampaign.Image7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage8Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage8Null()
            Me(Me.tableCampaign.Image8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage9Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage9Null()
            Me(Me.tableCampaign.Image9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage10Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage10Null()
            Me(Me.tableCampaign.Image10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2_1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2_1Null()
            Me(Me.tableCampaign.Desc2_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2_2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2_2Null()
            Me(Me.tableCampaign.Desc2_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2_3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2_3Null()
            Me(Me.tableCampaign.Desc2_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2_4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2_4Null()
            Me(Me.tableCampaign.Desc2_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2_5Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2_5Null()
            Me(Me.tableCampaign.Desc2_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2_6Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2_6Null()
            Me(Me.tableCampaign.Desc2_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2_7Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2_7Null()
            Me(Me.tableCampaign.Desc2_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2_8Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2_8Null()
            Me(Me.tableCampaign.Desc2_8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2_9Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2_9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2_9Null()
            Me(Me.tableCampaign.Desc2_9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesc2_10Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Desc2_10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesc2_10Null()
            Me(Me.tableCampaign.Desc2_10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2_1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2_1Null()
            Me(Me.tableCampaign.Price2_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2_2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2_2Null()
            Me(Me.tableCampaign.Price2_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2_3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2_3Null()
            Me(Me.tableCampaign.Price2_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2_4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2_4Null()
            Me(Me.tableCampaign.Price2_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2_5Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2_5Null()
            Me(Me.tableCampaign.Price2_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2_6Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2_6Null()
            Me(Me.tableCampaign.Price2_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2_7Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2_7Null()
            Me(Me.tableCampaign.Price2_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2_8Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2_8Null()
            Me(Me.tableCampaign.Price2_8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2_9Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2_9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2_9Null()
            Me(Me.tableCampaign.Price2_9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2_10Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Price2_10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2_10Null()
            Me(Me.tableCampaign.Price2_10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2_1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2_1Null()
            Me(Me.tableCampaign.Product2_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2_2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2_2Null()
            Me(Me.tableCampaign.Product2_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2_3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2_3Null()
            Me(Me.tableCampaign.Product2_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2_4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2_4Null()
            Me(Me.tableCampaign.Product2_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2_5Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2_5Null()
            Me(Me.tableCampaign.Product2_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2_6Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2_6Null()
            Me(Me.tableCampaign.Product2_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2_7Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2_7Null()
            Me(Me.tableCampaign.Product2_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2_8Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2_8Null()
            Me(Me.tableCampaign.Product2_8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2_9Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2_9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2_9Null()
            Me(Me.tableCampaign.Product2_9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProduct2_10Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Product2_10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProduct2_10Null()
            Me(Me.tableCampaign.Product2_10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage2_1Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image2_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage2_1Null()
            Me(Me.tableCampaign.Image2_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage2_2Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image2_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage2_2Null()
            Me(Me.tableCampaign.Image2_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage2_3Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image2_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage2_3Null()
            Me(Me.tableCampaign.Image2_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage2_4Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image2_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage2_4Null()
            Me(Me.tableCampaign.Image2_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage2_5Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image2_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage2_5Null()
            Me(Me.tableCampaign.Image2_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImage2_6Null() As Boolean
            Return Me.IsNull(Me.tableCampaign.Image2_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImage2_6Null()
            Me(Me.tableCampaign.Image2_6Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
