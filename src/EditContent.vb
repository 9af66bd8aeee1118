''' <summary>
''' Lists campaigns in a grid and handles clicks that edit, delete or view a row, logging each
''' action through Main.UpdateStatusLog. Load fills the grid and reads one Location row into
''' IsActive and xAccountType. Every click handler reads those two fields: when IsActive is True,
''' adding, editing and deleting only show a message. Edit and view store the clicked row's ID in a
''' label before handing control to Main. Delete removes the Campaign row and then the AdSpread rows
''' with the same ID, then asks Main to refresh.
''' </summary>
Public Class EditContent

    ''' <summary>
    ''' Starts False, so if the Location lookup in Load fails, local add, edit and delete stay
    ''' allowed.
    ''' </summary>
    Dim IsActive As Boolean = False
    ''' <summary>
    ''' Only ever compared with "MP"; the empty default picks the second message whenever IsActive
    ''' is True.
    ''' </summary>
    Dim xAccountType As String = ""
    Dim xMediaType As String
    Dim xCampaignName As String
    ''' <summary>
    ''' Overwritten on every grid click from column 0 of the clicked row.
    ''' </summary>
    Dim xCampaignID As Integer
    ''' <summary>
    ''' This field and xValue are scratch arguments for Main.UpdateStatusLog, reused by every
    ''' handler.
    ''' </summary>
    Dim xFunctionName As String
    Dim xValue As String

    Private Sub EditContent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A failed fill is logged under "EC_Start", and Load still goes on to the Location
            ' lookup.
            Me.CampaignTableAdapter.Fill(Me.DsCampaignDataSet.Campaign)
        Catch ex As Exception
            xFunctionName = "EC_Start"
            xValue = "Exception: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Set form parameters
        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized

        
        ' Find if Remote Service Management is active
        Try
            Dim DSconnection As String = My.Settings.ixsaVexConnectionString
            Dim DSConn As New SqlClient.SqlConnection(DSconnection)
            ' Only the row with LocationID '1' is read. If no such row exists, Rows(0) throws, and
            ' the Catch below writes only to the console, leaving both fields at their defaults.
            Dim daLocationIsActive As String = "SELECT isActive, AccountType FROM Location WHERE LocationID = '1'"
            Dim daLocation As SqlClient.SqlDataAdapter
            Dim dsLocation As DataSet
            daLocation = New SqlClient.SqlDataAdapter(daLocationIsActive, DSConn)
            dsLocation = New DataSet()
            daLocation.Fill(dsLocation, "daLocationIsActive")
            ' CBool throws on a DBNull value; xAccountType is then not assigned either.
            IsActive = CBool(dsLocation.Tables("daLocationIsActive").Rows(0).Item("IsActive"))
            xAccountType = dsLocation.Tables("daLocationIsActive").Rows(0).Item("AccountType")
            dsLocation.Clear()
            dsLocation.Dispose()
            ' Fill opens and closes a closed connection by itself, so this Close finds it already
            ' closed.
            DSConn.Close()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
       
    End Sub

    ''' <summary>
    ''' Inserts one row into Logs with the current time, a function name and a value, each sent as a
    ''' parameter. Errors are written to the console and never reach the caller.
    ''' </summary>
    Public Sub UpdateStatusLog(ByVal xFunctionName As String, ByVal xValue As String)
        Try
            ' Assigning Now to a String formats the date as text using the current culture, and
            ' that text is what gets stored.
            Dim xLogDate As String = Now
            Dim DSconnection As String = My.Settings.ixsaVexConnectionString
            Dim DSConn As New SqlClient.SqlConnection(DSconnection)
            Dim daLogAction As String = "INSERT INTO Logs (LogDateTime, FunctionName, Value) VALUES(@LogDateTime, @FunctionName, @Value)"
            Console.WriteLine(daLogAction)
            Dim DSCmd As New SqlClient.SqlCommand(daLogAction)
            ' If(x, "") swaps Nothing for an empty string, so AddWithValue never receives a null
            ' reference; xLogDate itself is never Nothing.
            DSCmd.Parameters.AddWithValue("@LogDateTime", If(xLogDate, ""))
            DSCmd.Parameters.AddWithValue("@FunctionName", If(xFunctionName, ""))
            DSCmd.Parameters.AddWithValue("@Value", If(xValue, ""))
            DSCmd.Connection = DSConn
            ' The inner Finally closes the connection even when ExecuteNonQuery throws; the outer
            ' Catch then handles the exception.
            Try
                DSConn.Open()
                DSCmd.ExecuteNonQuery()
            Finally
                DSCmd.Connection.Close()
            End Try
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub btnAddContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddContent.Click
        ' Both branches shown here block adding. Only when IsActive is False does control pass to
        ' Main.AddNewContent.
        If IsActive = True Then
            If xAccountType = "MP" Then
                MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," + Environment.NewLine _
                                + "Content and Playlist through our web site: http://www.campaign-portal.example.")
            Else
                MessageBox.Show("You have enabled Remote Service Management which requires you to setup" _
                                + Environment.NewLine + "Display, Content and Playlist through our web site: http://www.campaign-portal.example." _
                                + Environment.NewLine + Environment.NewLine + "To disable Remote Service Management, click on:" _
                                + Environment.NewLine + "Tools >> Screen Options")
            End If
        Else
            Main.AddNewContent()
        End If
    End Sub

    ''' <summary>
    ''' Three independent Try blocks run in order: edit, delete, view. Each acts only when the
    ''' clicked column matches its button column, and RowIndex -1 (the header) is ignored. An
    ''' exception in one block is logged, and the next block still runs.
    ''' </summary>
    Private Sub CampaignDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CampaignDataGridView.CellClick
        Try
            ' EDIT ROW
            If e.RowIndex > -1 And e.ColumnIndex = CampaignDataGridView.Columns("EditCampaignID").Index Then
                If IsActive = True Then
                    If xAccountType = "MP" Then
                        MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," + Environment.NewLine _
                                        + "Content and Playlist through our web site: http://www.campaign-portal.example.")
                    Else
                        MessageBox.Show("You have enabled Remote Service Management which requires you to setup" _
                                + Environment.NewLine + "Display, Content and Playlist through our web site: http://www.campaign-portal.example." _
                                + Environment.NewLine + Environment.NewLine + "To disable Remote Service Management, click on:" _
                                + Environment.NewLine + "Tools >> Screen Options")
                    End If
                Else
                    ' Column 0 holds the ID and column 3 the name; each value is converted
                    ' implicitly. A cell that can't be converted throws, and the Catch below logs
                    ' the exception under "EC_EditContent".
                    xCampaignID = CampaignDataGridView.Item(0, e.RowIndex).Value
                    xCampaignName = CampaignDataGridView.Item(3, e.RowIndex).Value
                    ' The edit ID goes into lblEditContentCampiagnID, while view uses
                    ' lblCampaignRowID.
                    lblEditContentCampiagnID.Text = xCampaignID.ToString
                    xFunctionName = "EC_EditContent"
                    xValue = "Start Editing: " + xCampaignName
                    Main.UpdateStatusLog(xFunctionName, xValue)
                    Main.EditContentAction()
                    ' Leaving here skips the delete and view checks for the same click.
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "EC_EditContent"
            xValue = "Exception: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' DELETE ROW
        Try
            If e.RowIndex > -1 And e.ColumnIndex = CampaignDataGridView.Columns("DeleteCampaignID").Index Then
                If IsActive = True Then
                    If xAccountType = "MP" Then
                        MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," + Environment.NewLine _
                                        + "Content and Playlist through our web site: http://www.campaign-portal.example.")
                    Else
                        MessageBox.Show("You have enabled Remote Service Management which requires you to setup" _
                                + Environment.NewLine + "Display, Content and Playlist through our web site: http://www.campaign-portal.example." _
                                + Environment.NewLine + Environment.NewLine + "To disable Remote Service Management, click on:" _
                                + Environment.NewLine + "Tools >> Screen Options")
                    End If
                Else
                    xCampaignID = CampaignDataGridView.Item(0, e.RowIndex).Value
                    xCampaignName = CampaignDataGridView.Item(3, e.RowIndex).Value
                    Dim result As DialogResult
                    ' Only Yes deletes anything.
                    result = MessageBox.Show("Are you sure you want to delete '" + xCampaignName + "' from Content list?", "Confirm Document Close", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = Windows.Forms.DialogResult.Yes Then
                        ' DELETE FROM CAMPAIGN DATABASE
                        Dim DSconnection As String = My.Settings.ixsaVexConnectionString
                        Dim DSConn As New SqlClient.SqlConnection(DSconnection)
                        ' The ID is passed as a parameter rather than built into the SQL text.
                        Dim daDeleteCampaignName As String = "Delete FROM Campaign WHERE CampaignID = @CampaignID"
                        Console.WriteLine(daDeleteCampaignName)
                        Dim DSCmd As New SqlClient.SqlCommand(daDeleteCampaignName)
                        DSCmd.Parameters.AddWithValue("@CampaignID", xCampaignID)
                        DSCmd.Connection = DSConn
                        Try
                            DSConn.Open()
                            DSCmd.ExecuteNonQuery()
                        Finally
                            DSCmd.Connection.Close()
                        End Try
                        ' DELETE FROM AD SPREAD DATABASE
                        Dim DSconnectionAdSpread As String = My.Settings.ixsaVexConnectionString
                        Dim DSConnAdSpread As New SqlClient.SqlConnection(DSconnectionAdSpread)
                        Dim daDeleteCampaignNameAdSpread As String = "Delete FROM AdSpread WHERE CampaignID = @CampaignID"
                        Console.WriteLine(daDeleteCampaignNameAdSpread)
                        Dim DSCmdAdSpread As New SqlClient.SqlCommand(daDeleteCampaignNameAdSpread)
                        DSCmdAdSpread.Parameters.AddWithValue("@CampaignID", xCampaignID)
                        DSCmdAdSpread.Connection = DSConnAdSpread
                        Try
                            DSConnAdSpread.Open()
                            DSCmdAdSpread.ExecuteNonQuery()
                        Finally
                            DSCmdAdSpread.Connection.Close()
                        End Try
                        xFunctionName = "EC_DeleteContent"
                        xValue = "Deleted: " + xCampaignName
                        Main.UpdateStatusLog(xFunctionName, xValue)
                        ' Main reloads the list after the two deletes and the log entry.
                        Main.EditContentRefresh()
                        Exit Sub
                    ElseIf result = Windows.Forms.DialogResult.No Then
                        ' A YesNo box returns only Yes or No, so this branch covers every
                        ' non-delete answer.
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "EC_DeleteContent"
            xValue = "Exception: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' VIEW CONTENT RECORD
        Try
            ' Viewing has no IsActive check, so it works even when editing is blocked.
            If e.RowIndex > -1 And e.ColumnIndex = CampaignDataGridView.Columns("ViewCampaignID").Index Then
                xCampaignID = CampaignDataGridView.Item(0, e.RowIndex).Value
                xCampaignName = CampaignDataGridView.Item(3, e.RowIndex).Value
                lblCampaignRowID.Text = xCampaignID.ToString
                Main.ViewShowSample()
                ' The form is hidden after Main.ViewShowSample returns, and the view is logged
                ' after that.
                Me.Visible = False
                xFunctionName = "EC_ViewContent"
                xValue = "Viewed: " + xCampaignName
                Main.UpdateStatusLog(xFunctionName, xValue)
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "EC_ViewContent"
            xValue = "Exception: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
