Imports System.Data.SqlClient

''' <summary>
''' Adds a scrolling-banner item (Main.AddNewBanner) or edits the one EditBanner names in lblBannerID
''' (Main.ShowEditBannerEdit, which closes EditBanner only after this form has loaded). The BannerFeed
''' row is what EditBanner lists; a custom message also goes to CustomMessage, one row per location,
''' which each screen's banner reads; an RSS feed goes to NewsChannel, whose items Main fetches.
''' </summary>
Public Class AddBanner
    ''' <summary>
    ''' xFunctionName and xValue are only a scratch pair passed to Main.UpdateStatusLog. "AB_Start"
    ''' and "AB_Save" label failures, and "EditBanner" labels a successful save.
    ''' </summary>
    Dim xFunctionName As String
    Dim xValue As String
    ''' <summary>
    ''' 0 while adding.
    ''' </summary>
    Dim xBannerID As Integer = 0
    ''' <summary>
    ''' Both are read from Location row 1 at load and used only when saving. Host goes into a new
    ''' BannerFeed row, and LocUniqueID goes into the NewsChannel row. They stay "" if the load
    ''' failed.
    ''' </summary>
    Dim xLocUniqueID As String = ""
    Dim xHost As String = ""

    Private Sub AddBanner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Application.OpenForms("EditBanner") IsNot Nothing Then
            ' Val gives 0 for empty or non-numeric label text, which leaves the form in add mode.
            xBannerID = Val(EditBanner.lblBannerID.Text)
        End If
        Try
            Dim Connection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim DXDA As New SqlDataAdapter("SELECT LocUniqueID, Host FROM Location WHERE LocationID = '1'", Connection)
            Dim DS As New DataSet
            DXDA.Fill(DS, "daLocation")
            ' Rows(0) throws when Location has no row 1. The catch then logs "AB_Start", and in
            ' edit mode the boxes stay unfilled because the banner query never runs.
            xLocUniqueID = DS.Tables("daLocation").Rows(0).Item("LocUniqueID").ToString
            xHost = DS.Tables("daLocation").Rows(0).Item("Host").ToString

            If xBannerID > 0 Then
                Me.Text = "Edit Banner Content"
                DXDA = New SqlDataAdapter("SELECT IsRSSFeed, Title, CustomMessage, URL FROM BannerFeed WHERE BannerID = @BannerID", Connection)
                DXDA.SelectCommand.Parameters.AddWithValue("@BannerID", xBannerID)
                DXDA.Fill(DS, "daBannerFeed")
                Dim xRow As DataRow = DS.Tables("daBannerFeed").Rows(0)
                ' AndAlso stops before the Boolean conversion, so a NULL IsRSSFeed simply leaves
                ' rbRSSFeed unchecked.
                rbRSSFeed.Checked = Not IsDBNull(xRow("IsRSSFeed")) AndAlso xRow("IsRSSFeed")
                tbTitle.Text = xRow("Title").ToString
                tbMessage.Text = xRow("CustomMessage").ToString
                tbURL.Text = xRow("URL").ToString
            End If
            DS.Dispose()
        Catch ex As Exception
            xFunctionName = "AB_Start"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    Private Sub rbCustom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCustom.CheckedChanged
        ' The message and URL boxes take turns under one label. Its text also forms the validation
        ' text in btnSave, for example "Enter URL".
        tbMessage.Visible = rbCustom.Checked
        tbURL.Visible = Not rbCustom.Checked
        lblMessage.Text = If(rbCustom.Checked, "Message", "URL")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The title and the message (or the feed's address) are required.
        Dim xText As TextBox = If(rbCustom.Checked, tbMessage, tbURL)
        ' Both errors are set before the exit test, so both show at once. An empty string clears
        ' an error left from an earlier click.
        epValidation.SetError(tbTitle, If(tbTitle.Text.Trim = "", "Enter Title", ""))
        epValidation.SetError(xText, If(xText.Text.Trim = "", "Enter " & lblMessage.Text, ""))
        If tbTitle.Text.Trim = "" Or xText.Text.Trim = "" Then Exit Sub

        Try
            Dim Connection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim cmd As New SqlCommand("", Connection)
            ' Every parameter is added once, and the same command then runs each statement in
            ' turn. Each statement uses only the names it references.
            cmd.Parameters.AddWithValue("@BannerID", xBannerID)
            cmd.Parameters.AddWithValue("@DateAdded", Now.Date)
            cmd.Parameters.AddWithValue("@Host", xHost)
            cmd.Parameters.AddWithValue("@IsCustom", rbCustom.Checked)
            cmd.Parameters.AddWithValue("@IsRSSFeed", rbRSSFeed.Checked)
            cmd.Parameters.AddWithValue("@Title", tbTitle.Text)
            ' The field that does not belong to the chosen kind is stored as "", not NULL.
            cmd.Parameters.AddWithValue("@CustomMessage", If(rbCustom.Checked, tbMessage.Text, ""))
            cmd.Parameters.AddWithValue("@URL", If(rbCustom.Checked, "", tbURL.Text))
            cmd.Parameters.AddWithValue("@LocUniqueID", xLocUniqueID)
            cmd.Parameters.AddWithValue("@LastUpdated", Now)
            Connection.Open()
            If xBannerID = 0 Then
                cmd.CommandText = "INSERT INTO BannerFeed (DateAdded, Host, IsCustom, IsRSSFeed, Title, CustomMessage, URL) VALUES (@DateAdded, @Host, @IsCustom, @IsRSSFeed, @Title, @CustomMessage, @URL)"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "SELECT MAX(BannerID) FROM BannerFeed"
                ' The new row's ID is read back as the highest BannerID. It is copied into
                ' @BannerID so the CustomMessage or NewsChannel row below points at this banner.
                xBannerID = cmd.ExecuteScalar()
                cmd.Parameters("@BannerID").Value = xBannerID
            Else
                cmd.CommandText = "UPDATE BannerFeed SET IsCustom = @IsCustom, IsRSSFeed = @IsRSSFeed, Title = @Title, CustomMessage = @CustomMessage, URL = @URL WHERE BannerID = @BannerID"
                cmd.ExecuteNonQuery()
                ' The item may have changed kind: its old message or channel makes way for the new one.
                cmd.CommandText = "DELETE FROM CustomMessage WHERE BannerID = @BannerID"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "DELETE FROM NewsChannel WHERE BannerID = @BannerID"
                cmd.ExecuteNonQuery()
            End If
            ' A custom message is copied once per Location row through INSERT…SELECT, so three
            ' locations give three rows. Anything not custom gets a single NewsChannel row,
            ' whether or not rbRSSFeed is checked. That row has LocationID and NewsFolderID fixed
            ' at 1.
            If rbCustom.Checked Then
                cmd.CommandText = "INSERT INTO CustomMessage (UpdateRef, BannerID, LocationID, LocUniqueID, Title, Message, Active) " & _
                    "SELECT 0, @BannerID, LocationID, LocUniqueID, @Title, @CustomMessage, 1 FROM Location"
            Else
                cmd.CommandText = "INSERT INTO NewsChannel (UpdateRef, LocationID, LocUniqueID, BannerID, Title, URL, LastUpdated, NewsFolderID) " & _
                    "VALUES (0, 1, @LocUniqueID, @BannerID, @Title, @URL, @LastUpdated, 1)"
            End If
            cmd.ExecuteNonQuery()
            Connection.Close()

            xFunctionName = "EditBanner"
            xValue = "Saved: " & tbTitle.Text
            Main.UpdateStatusLog(xFunctionName, xValue)
        Catch ex As Exception
            xFunctionName = "AB_Save"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' This runs after both a save and a logged failure, so the user always returns to the
        ' list. A failed save shows only in the status log.
        Main.ShowEditBanner()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel writes nothing to the database.
        Main.ShowEditBanner()
    End Sub

End Class
