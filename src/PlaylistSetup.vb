' A form that lists AdSpread playlist rows in a grid and routes add, edit, delete and view
' requests from that grid to the Main form. At load it reads the active flag and account type of
' the Location row with ID 1 and keeps them in fields. Add, edit and delete check those fields
' first: when the location is active they show a message instead of acting. Each action copies
' cells from the clicked row into shared fields before handing off to Main or running its own SQL.
' Results and exceptions are logged through Main.UpdateStatusLog, while this class's own
' UpdateStatusLog writes a parameterised row to the Logs table.
Imports System.Data.SqlClient

Public Class PlaylistSetup
    ''' <summary>
    ''' Campaign and AdSpread fields are overwritten from the clicked grid row before each edit,
    ''' delete or view action, so they always reflect the most recent click.
    ''' </summary>
    Dim xCampaignName As String
    Dim xCampaignID As Integer
    Dim xAdSpreadID As Integer
    Dim xFunctionName As String
    Dim xValue As String
    ''' <summary>
    ''' Both stay at their defaults if the load query fails. IsActive then remains False, and add,
    ''' edit and delete proceed without any message.
    ''' </summary>
    Dim IsActive As Boolean = False
    Dim xAccountType As String = ""
    '-----------------------------------------------------------------
    Private Sub PlaylistSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        Try
            ' A fill failure is logged, and loading goes on, so the form can open with an empty
            ' grid.
            Me.AdSpreadTableAdapter.Fill(Me.DsAdSpreadDataSet.AdSpread)

        Catch ex As Exception
            xFunctionName = "PS_Start"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized

        Dim dsLocationIsActive As DataSet
        Dim daLocationIsActive As SqlDataAdapter
        Dim strSqlConnect As String
        Dim cnConnection As SqlConnection
        Dim strSql As String

        Try

            ' The connection string comes from application settings, and every query in this class
            ' uses the same one.
            strSqlConnect = My.Settings.ixsaVexConnectionString
            'setup connection object
            cnConnection = New SqlConnection(strSqlConnect)
            'setup SQL to be executed
            strSql = "SELECT isActive, AccountType FROM Location WHERE LocationID = '1'"
            'setup the Adapter object with the SQL and connection info
            daLocationIsActive = New SqlDataAdapter(strSql, cnConnection)
            'setup the DataSet object
            dsLocationIsActive = New DataSet()
            'now we can add our table to the dataset
            daLocationIsActive.Fill(dsLocationIsActive, "daLocationIsActive")

            ' Rows(0) throws when Location has no row with ID 1, and the Catch below then leaves
            ' IsActive and xAccountType at their defaults. The Item values are converted
            ' implicitly, so a DBNull in either column also ends up in the Catch.
            IsActive = dsLocationIsActive.Tables("daLocationIsActive").Rows(0).Item("IsActive")
            xAccountType = dsLocationIsActive.Tables("daLocationIsActive").Rows(0).Item("AccountType")

            ' SqlDataAdapter.Fill opens and closes a closed connection by itself, so the Close
            ' call here only ensures the connection ends closed.
            dsLocationIsActive.Clear()
            dsLocationIsActive.Dispose()
            cnConnection.Close()
        Catch ex As Exception

            Console.WriteLine(xValue)
        End Try


    End Sub
    '-----------------------------------------------------------------
    Private Sub btnAddToPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToPlaylist.Click
        ' When the location is active, only a message is shown. The "MP" account type picks the
        ' first text, and any other type gets the Remote Service Management text.
        If IsActive = True Then
            If xAccountType = "MP" Then
                MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," & Environment.NewLine & _
                                "Content and Playlist through our web site: http://www.ixsaVex.com.")
            Else
                MessageBox.Show("You have enabled Remote Service Management which requires you to setup" & Environment.NewLine & _
                                "Display, Content and Playlist through our web site: http://www.ixsaVex.com." & Environment.NewLine & Environment.NewLine & _
                                "To disable Remote Service Management, click on:" & Environment.NewLine & _
                                "Tools >> Screen Options")
            End If
        Else
            ' The add itself is done by Main; this form only decides whether to allow it.
            Main.AddToPlaylistNow()
        End If
    End Sub
    '-----------------------------------------------
    Private Sub AdSpreadDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AdSpreadDataGridView.CellClick
        'Main action buttons (EDIT)
        Try
            'If we click a button (Edit)
            If (e.RowIndex > -1 And e.ColumnIndex = AdSpreadDataGridView.Columns("EditAdSpreadID").Index) Then

                ' This is the same active-location check as the add button, applied to the Edit
                ' column.
                If IsActive = True Then
                    If xAccountType = "MP" Then
                        MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," & Environment.NewLine & _
                                        "Content and Playlist through our web site: http://www.ixsaVex.com.")
                    Else
                        MessageBox.Show("You have enabled Remote Service Management which requires you to setup" & Environment.NewLine & _
                                        "Display, Content and Playlist through our web site: http://www.ixsaVex.com." & Environment.NewLine & Environment.NewLine & _
                                        "To disable Remote Service Management, click on:" & Environment.NewLine & _
                                        "Tools >> Screen Options")
                    End If
                Else

                    ' Cells are read by position, so grid columns 0, 1 and 3 must hold the
                    ' AdSpreadID, the CampaignID and the campaign name. For example, a row (12, 5,
                    ' …, "Spring") sets xAdSpreadID=12, xCampaignID=5 and xCampaignName="Spring".
                    xAdSpreadID = AdSpreadDataGridView(0, e.RowIndex).Value
                    xCampaignID = AdSpreadDataGridView(1, e.RowIndex).Value
                    xCampaignName = AdSpreadDataGridView(3, e.RowIndex).Value

                    ' Edit puts the AdSpreadID in this label, while the View branch puts the
                    ' CampaignID in the same label.
                    lblPlaylistCampaignID.Text = xAdSpreadID.ToString
                    xFunctionName = "PS_EditPlaylist"
                    xValue = "Start Editing: " & xCampaignName
                    Main.UpdateStatusLog(xFunctionName, xValue)
                    Main.EditPlaylistAction()
                    ' Leaving here skips the Delete and View checks below for this click.
                    Exit Sub

                End If
            End If


        Catch ex As Exception
            ' After an edit exception is logged, execution continues into the Delete and View
            ' blocks, whose column tests do not match the Edit column.
            Console.WriteLine(ex.Message)
            xFunctionName = "PS_EditPlaylist"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '-----------------------------------------------
        Try
            ' VB's And evaluates both sides, so the column lookup runs even for header clicks
            ' (RowIndex -1). A missing column name raises an exception that the Catch logs.
            If (e.RowIndex > -1 And e.ColumnIndex = AdSpreadDataGridView.Columns("DeleteAdSpreadID").Index) Then

                If IsActive = True Then
                    If xAccountType = "MP" Then
                        MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," & Environment.NewLine & _
                                        "Content and Playlist through our web site: http://www.ixsaVex.com.")
                    Else
                        MessageBox.Show("You have enabled Remote Service Management which requires you to setup" & Environment.NewLine & _
                                        "Display, Content and Playlist through our web site: http://www.ixsaVex.com." & Environment.NewLine & Environment.NewLine & _
                                        "To disable Remote Service Management, click on:" & Environment.NewLine & _
                                        "Tools >> Screen Options")
                    End If
                Else

                    ' The row is read again here because the Edit block above returned before
                    ' reaching this point.
                    xAdSpreadID = AdSpreadDataGridView(0, e.RowIndex).Value
                    xCampaignID = AdSpreadDataGridView(1, e.RowIndex).Value
                    xCampaignName = AdSpreadDataGridView(3, e.RowIndex).Value

                    Dim response As DialogResult
                    ' With YesNo buttons, the result is either Yes or No, so one of the two
                    ' branches below always runs.
                    response = MessageBox.Show("Are you sure you want to remove '" & xCampaignName & "' from Playlist?", "Confirm Document Close", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If (response = DialogResult.Yes) Then

                        Dim strSqlConnect As String
                        Dim cnConnection As SqlConnection
                        Dim strSql As String
                        Dim myCommand As SqlCommand
                        Dim record As Integer

                        'Begin conversion to SQL connection
                        strSqlConnect = My.Settings.ixsaVexConnectionString

                        'Instantiate the connection object.
                        cnConnection = New SqlConnection(strSqlConnect)

                        ' The integer ID is concatenated straight into the DELETE, removing every
                        ' AdSpread row with that ID.
                        strSql = "Delete FROM AdSpread WHERE AdSpreadID = " & xAdSpreadID
                        Console.WriteLine(strSql)

                        'Instantiate the command object.
                        myCommand = New SqlCommand(strSql)
                        myCommand.Connection = cnConnection

                        'Open the connection, execute the command, and close the connection.
                        cnConnection.Open()
                        ' Finally closes the connection even when ExecuteNonQuery throws. The
                        ' exception then reaches the outer Catch and is logged as
                        ' PS_DeletePlaylist.
                        Try
                            record = myCommand.ExecuteNonQuery()
                        Finally
                            myCommand.Connection.Close()
                        End Try


                        xFunctionName = "PS_DeletePlaylist"
                        xValue = "Deleted: " & xCampaignName
                        Main.UpdateStatusLog(xFunctionName, xValue)

                        'Refresh table
                        Main.PlaylistRefresh()
                        ' Main refreshes the grid before this exit, so the deleted row disappears
                        ' from view.
                        Exit Sub

                        '---------------------------

                    ElseIf (response = DialogResult.No) Then

                        ' Choosing No leaves without logging or refreshing anything.
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception

            Console.WriteLine(ex.Message)
            xFunctionName = "PS_DeletePlaylist"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '-------------------------------
        Try
            ' View has no active-location check, so it works whatever the IsActive flag says.
            If (e.RowIndex > -1 And e.ColumnIndex = AdSpreadDataGridView.Columns("ViewAdSpreadID").Index) Then


                xAdSpreadID = AdSpreadDataGridView(0, e.RowIndex).Value
                xCampaignID = AdSpreadDataGridView(1, e.RowIndex).Value
                xCampaignName = AdSpreadDataGridView(3, e.RowIndex).Value

                ' Main.ViewShowSample is called only after the label holds the CampaignID, and the
                ' form is hidden afterwards.
                lblPlaylistCampaignID.Text = xCampaignID.ToString
                Main.ViewShowSample()
                Me.Visible = False

                xFunctionName = "PS_ViewContent"
                xValue = "Viewed: " & xCampaignName
                Main.UpdateStatusLog(xFunctionName, xValue)

            End If


        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' An exception here is logged as PS_ViewPlaylist, while a successful view is logged as
            ' PS_ViewContent.
            xFunctionName = "PS_ViewPlaylist"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


    End Sub
    '------------------------------------------
    Public Sub UpdateStatusLog(ByVal xFunctionName As String, ByVal xValue As String)

        Dim connection As SqlConnection
        Dim strSqlConnect As String
        Dim cmd As SqlCommand
        Dim UpdateSQL As String
        Dim xDateNow As String

        Try

            ' Assigning Now() to a String formats it with the current culture, so LogDateTime is
            ' sent as text, not as a date value.
            xDateNow = Now()
            'Begin conversion to SQL connection
            strSqlConnect = My.Settings.ixsaVexConnectionString
            'Instantiate the connection object.
            connection = New SqlConnection(strSqlConnect)

            UpdateSQL = "INSERT INTO Logs (LogDateTime, FunctionName, Value) VALUES(@LogDateTime, @FunctionName, @Value)"
            Console.WriteLine(UpdateSQL)
            cmd = New SqlCommand(UpdateSQL)
            cmd.Parameters.AddWithValue("@LogDateTime", xDateNow)
            ' If(x, String.Empty) turns Nothing into an empty string; a parameter holding Nothing
            ' would be sent without a value.
            cmd.Parameters.AddWithValue("@FunctionName", If(xFunctionName, String.Empty))
            cmd.Parameters.AddWithValue("@Value", If(xValue, String.Empty))
            cmd.Connection = connection
            ' The connection is opened only after the command is fully built, and the Finally
            ' below closes it even if the insert fails.
            connection.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                cmd.Connection.Close()
            End Try

        Catch ex As Exception

            ' Logging failures go only to the console, and the caller is not told that the row was
            ' not written.
            Console.WriteLine(ex.Message)

        End Try

    End Sub
    '---------------------------------------------
    Private Sub FillByToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' FillBy reloads the AdSpread table through the adapter's alternate query. Any error
            ' is shown in a message box rather than logged.
            Me.AdSpreadTableAdapter.FillBy(Me.DsAdSpreadDataSet.AdSpread)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
