''' <summary>
''' Lists banner feeds in a grid and lets the user edit, delete or add banners, unless the location
''' record marks remote management active, in which case each of those actions only shows a message.
''' On load the grid and location tables are filled, then a direct query reads isActive and
''' AccountType for LocationID 1 into fields that gate every action. Clicking the edit column stores
''' the row's ID and title and hands off to Main to open the editor. Clicking the delete column asks
''' for confirmation, deletes the BannerFeed row, refreshes through Main, then removes related
''' CustomMessage and NewsChannel rows and clears NewsItem, with errors sent to Main.UpdateStatusLog
''' rather than rethrown.
''' </summary>
Public Class EditBanner
    ''' <summary>
    ''' Scratch values reused by every handler as the tag and text passed to Main.UpdateStatusLog.
    ''' </summary>
    Private xFunctionName, xValue As String
    ''' <summary>
    ''' Set on load from the Location row; when True, edit, delete and add all show a message and
    ''' change nothing. It stays False if the load query fails, which leaves those actions enabled.
    ''' </summary>
    Private IsActive As Boolean = False
    ''' <summary>
    ''' Compared with "MP" to choose which of the two messages the blocked actions show.
    ''' </summary>
    Private xAccountType As String = ""
    ''' <summary>
    ''' Banner key taken from grid column 0; the private delete helpers read it after the BannerFeed
    ''' delete, so it must be set before they run.
    ''' </summary>
    Private xBannerID As Integer = 0
    Private xTitle As String = ""
    Private xIsCustom As Boolean = False
    Private xIsRSSFeed As Boolean = False


    Private Sub EditBanner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This fill sits outside the Try, so a failure here escapes the Load handler, unlike the
        ' Location fill below.
        Me.BannerFeedTableAdapter.Fill(Me.DsBannerFeed.BannerFeed)
        Try
            Me.LocationTableAdapter.Fill(Me.DsLocationDataSet.Location)
        Catch ex As Exception
            xFunctionName = "ES_Start"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
         
        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized

        'Is Remote Service Management enabled?
        Try
            'Query local database
            Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
            Dim Connection As New SqlClient.SqlConnection(ConnectionString)
            ' Only the row with LocationID 1 is read; Rows(0) throws if that row is missing, and
            ' the Catch below then leaves IsActive at False.
            Dim SQLQuery As String = "SELECT isActive, AccountType FROM Location WHERE LocationID = '1'"
            Dim DXDA As New SqlClient.SqlDataAdapter(SQLQuery, Connection)
            Dim DS As New DataSet
            DXDA.Fill(DS, "daLocationIsActive")
            ' Both values are converted implicitly, so a DBNull in either column raises an
            ' exception that lands in the Catch below.
            IsActive = DS.Tables("daLocationIsActive").Rows(0).Item("IsActive")
            xAccountType = DS.Tables("daLocationIsActive").Rows(0).Item("AccountType")
            DS.Clear()
            DS.Dispose()
            Connection.Close()
        Catch ex As Exception
            Console.WriteLine(xValue)
        End Try

    End Sub

    Private Sub BannerDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles BannerDataGridView.CellClick
        Try
            'Edit Banner by clicking on cell "EditBannerID"
            If e.RowIndex > -1 And e.ColumnIndex = Me.BannerDataGridView.Columns("EditBannerID").Index Then
                If IsActive Then
                    If xAccountType = "MP" Then
                        MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," & Environment.NewLine & "Content and Playlist through our web site: http://www.ixsaVex.example.")
                    Else
                        MessageBox.Show("You have enabled Remote Service Management which requires you to setup" & Environment.NewLine & "Display, Content and Playlist through our web site: http://www.ixsaVex.example." & Environment.NewLine & Environment.NewLine & "To disable Remote Service Management, click on:" & Environment.NewLine & "Tools >> Screen Options")
                    End If
                Else
                    ' Cells are read by position, with 0 holding the banner ID and 4 the title, so
                    ' the grid's column order must match these indexes.
                    xBannerID = Me.BannerDataGridView(0, e.RowIndex).Value
                    xTitle = Me.BannerDataGridView(4, e.RowIndex).Value
                    lblBannerID.Text = xBannerID.ToString

                    xFunctionName = "EditBanner_E"
                    xValue = "Start Editing: " & xTitle
                    Main.UpdateStatusLog(xFunctionName, xValue)

                    ' Returning here means a click that opened the editor never reaches the delete
                    ' check below.
                    Main.ShowEditBannerEdit()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "EditBanner_E"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            'Delete Banner by clicking on cell "DeleteBannerID"
            If e.RowIndex > -1 And e.ColumnIndex = Me.BannerDataGridView.Columns("DeleteBannerID").Index Then
                If IsActive = True Then
                    If xAccountType = "MP" Then
                        MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," & Environment.NewLine & "Content and Playlist through our web site: http://www.ixsaVex.example.")
                    Else
                        MessageBox.Show("You have enabled Remote Service Management which requires you to setup" & Environment.NewLine & "Display, Content and Playlist through our web site: http://www.ixsaVex.example." & Environment.NewLine & Environment.NewLine & "To disable Remote Service Management, click on:" & Environment.NewLine & "Tools >> Screen Options")
                    End If
                Else
                    ' Positions 0 and 4 again give the ID and the title used in the prompt and the
                    ' log.
                    xBannerID = Me.BannerDataGridView(0, e.RowIndex).Value
                    xIsCustom = Me.BannerDataGridView(1, e.RowIndex).Value
                    xIsRSSFeed = Me.BannerDataGridView(2, e.RowIndex).Value
                    xTitle = Me.BannerDataGridView(4, e.RowIndex).Value

                    Dim SelDialogue As DialogResult = MessageBox.Show("Are you sure you want to remove '" & xTitle & "'?", "Confirm Document Close", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If SelDialogue = DialogResult.Yes Then
                        Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
                        Dim Connection As New SqlClient.SqlConnection(ConnectionString)
                        ' The ID is sent as a parameter rather than joined into the SQL text.
                        Dim SQLQuery As String = "Delete FROM BannerFeed WHERE BannerID = @BannerID"
                        Console.WriteLine(SQLQuery)
                        Dim Command As New SqlClient.SqlCommand(SQLQuery)
                        Command.Parameters.AddWithValue("@BannerID", xBannerID)
                        Command.Connection = Connection
                        Connection.Open()
                        ' The Finally closes the connection even if the delete throws; the
                        ' exception then reaches the outer Catch, so the log entry, refresh and
                        ' follow-up deletes are skipped.
                        Try
                            Command.ExecuteNonQuery()
                        Finally
                            Command.Connection.Close()
                        End Try

                        xFunctionName = "EditBanner"
                        xValue = "Deleted: " & xTitle
                        Main.UpdateStatusLog(xFunctionName, xValue)
                        ' Main refreshes the banner list before the related rows are removed; each
                        ' helper below catches and logs its own errors, so a failure in one does
                        ' not stop the other.
                        Main.ShowEditBanner()
                        DeleteCustomMessage()
                        DeleteRSSFeed()
                    End If
                End If
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "EditBanner_D3"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Adding a banner obeys the same remote-management gate as edit and delete; otherwise Main
    ''' opens the add view.
    ''' </summary>
    Private Sub btnAddBanner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddBanner.Click
        If IsActive Then
            If xAccountType = "MP" Then
                MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," & Environment.NewLine & "Content and Playlist through our web site: http://www.ixsaVex.example.")
            Else
                MessageBox.Show("You have enabled Remote Service Management which requires you to setup" & Environment.NewLine & "Display, Content and Playlist through our web site: http://www.ixsaVex.example." & Environment.NewLine & Environment.NewLine & "To disable Remote Service Management, click on:" & Environment.NewLine & "Tools >> Screen Options")
            End If
        Else
            Main.AddNewBanner()
        End If
    End Sub

    ''' <summary>
    ''' Removes CustomMessage rows tied to the banner ID last read from the grid; errors are logged
    ''' and not raised to the caller.
    ''' </summary>
    Private Sub DeleteCustomMessage()
        Try
            Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
            Dim Connection As New SqlClient.SqlConnection(ConnectionString)
            Dim SQLQuery As String = "Delete FROM CustomMessage WHERE BannerID = @BannerID"
            Console.WriteLine(SQLQuery)
            Dim Command As New SqlClient.SqlCommand(SQLQuery)
            ' The ID is passed here in its string form, whereas the BannerFeed delete passes the
            ' integer itself.
            Command.Parameters.AddWithValue("@BannerID", xBannerID.ToString)
            Command.Connection = Connection
            Connection.Open()
            Try
                Command.ExecuteNonQuery()
            Finally
                Command.Connection.Close()
            End Try
        Catch ex As Exception
            xFunctionName = "Error: EditBannerDelCM"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Runs two independent deletes, each with its own connection and Catch, so the second still
    ''' runs if the first fails.
    ''' </summary>
    Private Sub DeleteRSSFeed()
        Try
            Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
            Dim Connection As New SqlClient.SqlConnection(ConnectionString)
            ' Only NewsChannel rows for the current banner are removed.
            Dim SQLQuery As String = "Delete FROM NewsChannel WHERE BannerID = @BannerID"
            Console.WriteLine(SQLQuery)
            Dim Command As New SqlClient.SqlCommand(SQLQuery)
            Command.Parameters.AddWithValue("@BannerID", xBannerID.ToString)
            Command.Connection = Connection
            Connection.Open()
            Try
                Command.ExecuteNonQuery()
            Finally
                Command.Connection.Close()
            End Try
            Connection.Close()
        Catch ex As Exception
            xFunctionName = "Error: EditBannerDelRSS"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
            Dim Connection As New SqlClient.SqlConnection(ConnectionString)
            ' With no WHERE clause, every row in NewsItem is removed, whichever banner was just
            ' deleted.
            Dim SQLQuery As String = "Delete FROM NewsItem"
            Console.WriteLine(SQLQuery)
            Dim Command As New SqlClient.SqlCommand(SQLQuery)
            Command.Connection = Connection
            Connection.Open()
            Try
                Command.ExecuteNonQuery()
            Finally
                Command.Connection.Close()
            End Try
            Connection.Close()
        Catch ex As Exception
            xFunctionName = "Error: DeleteRSS"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
