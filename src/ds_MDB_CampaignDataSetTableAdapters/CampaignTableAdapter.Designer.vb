Option Strict Off
Option Explicit On

Namespace ds_MDB_CampaignDataSetTableAdapters
    
    Partial Public Class CampaignTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ixsaVexMDBConnectionString
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT CampaignID, UpdateRef, ReadyForDisplay, AdOnLocalDrive, AdOnLocalDrive2, A" & _
                "dOnLocalDrive3, AdOnLocalDrive4, TemplateAvailable, LayoutAvailable, FlashAvaila" & _
                "ble, FlashAvailable2, FlashAvailable3, FlashAvailable4, Status, AdType, AdType2," & _
                " AdType3, AdType4, Orientation, AdSpreadStatus, Advertiser, AdvertiserTitle, AdF" & _
                "ileName, AdFileName2, AdFileName3, AdFileName4, AdName, MediaType, MediaType2, M" & _
                "ediaType3, MediaType4, Template, Language1, Language2, Language3, Language4, Lay" & _
                "out, LayoutBGColor, LayoutBorderThick, PanelA_BGColor, PanelB_BGColor, PanelC_BG" & _
                "Color, PanelD_BGColor, Background, Duration, FileSize, FileSize2, DisplaysPurcha" & _
                "sed, StartDate, EndDate, TodayDate, DaysElapsed, CampPercent, Displayed, Rate, Av" & _
                "ailableDisplays, Credit, Debit, Balance, CampaignDays, DaysDisplayed, CampaignDa" & _
                "ysLeft, StoresToDisplay, ActiveLocations, DailyAdDisplays, AdSpread, ToCharge, W" & _
                "eatherZipCode1, WeatherType1, WeatherZipCode2, WeatherType2, WeatherZipCode3, Wea" & _
                "therType3, WeatherZipCode4, WeatherType4, NewsCategory1, NewsWithImage1, NewsCat" & _
                "egory2, NewsWithImage2, NewsCategory3, NewsWithImage3, NewsCategory4, NewsWithIm" & _
                "age4, HoroscopeType1, HoroscopeType2, HoroscopeType3, HoroscopeType4 FROM Campai" & _
                "gn"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
        Public Overridable Overloads Function Fill(ByVal dataTable As ds_MDB_CampaignDataSet.CampaignDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
        Public Overridable Overloads Function GetData() As ds_MDB_CampaignDataSet.CampaignDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As New ds_MDB_CampaignDataSet.CampaignDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Update(ByVal dataTable As ds_MDB_CampaignDataSet.CampaignDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Update(ByVal dataSet As ds_MDB_CampaignDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "Campaign")
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
End Namespace
