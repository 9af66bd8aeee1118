Imports System.Data.SqlClient

''' <summary>
''' Puts content on the playlist (PlaylistSetup's Add, Main.AddToPlaylistNow): one AdSpread row for
''' the chosen content and screen (Location row), with its dates, weekdays, hours (TimeSlot1 is
''' 00:00 to 01:00, as the players read it), duration and playlist number. EditPlaylist is this form
''' editing an existing row.
''' </summary>
Public Class AddToPlaylist
    ''' <summary>
    ''' xFunctionName and xValue are the source name and message passed together to
    ''' Main.UpdateStatusLog; each path sets both just before the call.
    ''' </summary>
    Protected xFunctionName As String
    Protected xValue As String
    ''' <summary>
    ''' 0 while adding; EditPlaylist sets the row it edits.
    ''' </summary>
    Protected xAdSpreadID As Integer = 0
    ''' <summary>
    ''' Filled once on load and bound to cbLocation; btnSave_Click reads LocationID, LocUniqueID,
    ''' LocationName, City and Zip from the selected row view.
    ''' </summary>
    Dim dtLocation As New DataTable

    Private Sub AddToPlaylist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each box is named after its AdSpread column.
        For Each xDay As String In New String() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"}
            ' Every day starts ticked. The Name must match an AdSpread column, because
            ' btnSave_Click uses it as both the column name and the parameter name.
            flpDays.Controls.Add(New CheckBox With {.Name = xDay, .Text = xDay, .Checked = True, .AutoSize = True})
        Next
        For i As Integer = 1 To 24
            ' The text is one hour behind the index: i = 1 gives "TimeSlot1" shown as "00:00", and
            ' i = 24 gives "TimeSlot24" shown as "23:00".
            flpTimeSlots.Controls.Add(New CheckBox With {.Name = "TimeSlot" & i, .Text = Format(i - 1, "00") & ":00", .Checked = True, .Width = 70})
        Next
        ' The range defaults to one year from today; the start date keeps the picker's own
        ' default.
        dtpEndDate.Value = Now.Date.AddYears(1)

        Try
            Me.CampaignTableAdapter.Fill(Me.DsCampaignDataSet.Campaign)
            Dim da As New SqlDataAdapter("SELECT LocationID, LocationName, LocUniqueID, City, Zip FROM Location ORDER BY LocationID", My.Settings.ixsaVexConnectionString)
            da.Fill(dtLocation)
            ' A computed column joins the ID and name with two spaces, so LocationID 12 with name
            ' "Lobby" becomes "12  Lobby". A null name gives "12  ".
            dtLocation.Columns.Add("Screen", GetType(String), "Convert(LocationID, 'System.String') + '  ' + IsNull(LocationName, '')")
            cbLocation.DataSource = dtLocation
        Catch ex As Exception
            ' If either fill fails, the error is logged under "PL_Start" and the rest of the try
            ' block is skipped.
            xFunctionName = "PL_Start"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    Private Sub cbContent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbContent.SelectedIndexChanged
        ' The content's own duration is the default.
        Dim xCampaign As DataRowView = cbContent.SelectedItem
        If xCampaign IsNot Nothing AndAlso Not IsDBNull(xCampaign("Duration")) Then
            ' Clamped into the control's range because NumericUpDown.Value throws outside
            ' Minimum..Maximum: a Duration of 900 with Maximum 600 sets 600.
            nudDuration.Value = Math.Max(nudDuration.Minimum, Math.Min(nudDuration.Maximum, CDec(xCampaign("Duration"))))
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' An empty string clears the mark, so a box corrected since the last click loses its old
        ' error.
        epValidation.SetError(cbContent, If(cbContent.SelectedItem Is Nothing, "Select Content", ""))
        epValidation.SetError(cbLocation, If(cbLocation.SelectedItem Is Nothing, "Select Screen", ""))
        ' Both marks are set before this exit, so two missing choices are flagged in one click.
        If cbContent.SelectedItem Is Nothing Or cbLocation.SelectedItem Is Nothing Then Exit Sub

        Dim xCampaign As DataRowView = cbContent.SelectedItem
        Dim xLocation As DataRowView = cbLocation.SelectedItem
        Try
            ' The text stays empty until every column has been added, because the statement is
            ' built from xColumns.
            Dim cmd As New SqlCommand("", New SqlConnection(My.Settings.ixsaVexConnectionString))
            Dim xColumns As New List(Of String)
            AddValue(cmd, xColumns, "CampaignID", xCampaign("CampaignID"))
            AddValue(cmd, xColumns, "CampaignName", xCampaign("AdName"))
            AddValue(cmd, xColumns, "MediaType", xCampaign("MediaType"))
            AddValue(cmd, xColumns, "MediaType2", xCampaign("MediaType2"))
            AddValue(cmd, xColumns, "LocationID", xLocation("LocationID"))
            AddValue(cmd, xColumns, "LocUniqueID", xLocation("LocUniqueID"))
            AddValue(cmd, xColumns, "LocationName", xLocation("LocationName"))
            AddValue(cmd, xColumns, "LocationCity", xLocation("City"))
            AddValue(cmd, xColumns, "LocationZip", xLocation("Zip"))
            AddValue(cmd, xColumns, "Duration", CInt(nudDuration.Value))
            AddValue(cmd, xColumns, "PlayListNumber", CInt(nudPlayListNumber.Value))
            ' .Date drops the time of day, so both ends are stored as midnight.
            AddValue(cmd, xColumns, "StartDate", dtpStartDate.Value.Date)
            AddValue(cmd, xColumns, "EndDate", dtpEndDate.Value.Date)
            ' Seven day boxes and then 24 slot boxes give 31 boolean columns, in that order.
            For Each cb As CheckBox In flpDays.Controls.Cast(Of CheckBox).Concat(flpTimeSlots.Controls.Cast(Of CheckBox))
                AddValue(cmd, xColumns, cb.Name, cb.Checked)
            Next
            ' An ID of 0 means a new row. The bookkeeping columns below are set only on insert, so
            ' an edit keeps their stored values.
            If xAdSpreadID = 0 Then
                ' A new row is ready for display at once and not yet displayed in this round.
                AddValue(cmd, xColumns, "DateAdded", Now.Date)
                AddValue(cmd, xColumns, "TimeAdded", Now)
                AddValue(cmd, xColumns, "Login", "Local")
                AddValue(cmd, xColumns, "Status", "Running")
                AddValue(cmd, xColumns, "Displayed", False)
                AddValue(cmd, xColumns, "ReadyForDisplay", True)
                AddValue(cmd, xColumns, "UpdateRef", 0)
                ' With columns A and B, this gives "INSERT INTO AdSpread (A, B) VALUES (@A, @B)".
                ' Values travel only as parameters.
                cmd.CommandText = "INSERT INTO AdSpread (" & String.Join(", ", xColumns) & ") VALUES (@" & String.Join(", @", xColumns) & ")"
                xFunctionName = "PS_AddPlaylist"
            Else
                ' Gives "UPDATE AdSpread SET A = @A, B = @B WHERE AdSpreadID = @AdSpreadID" for
                ' the same columns.
                cmd.CommandText = "UPDATE AdSpread SET " & String.Join(", ", xColumns.Select(Function(c) c & " = @" & c)) & " WHERE AdSpreadID = @AdSpreadID"
                ' Added outside xColumns, so the key is matched in WHERE but never written by SET.
                cmd.Parameters.AddWithValue("@AdSpreadID", xAdSpreadID)
                xFunctionName = "PS_EditPlaylist"
            End If
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
            cmd.Connection.Close()

            xValue = "Saved: " & xCampaign("AdName").ToString
            Main.UpdateStatusLog(xFunctionName, xValue)
        Catch ex As Exception
            ' Any failure from building to executing is logged under "PL_Save" instead of the add
            ' or edit name.
            xFunctionName = "PL_Save"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' The playlist is shown again whether the save succeeded or failed.
        Main.ShowPlaylist()
    End Sub

    ''' <summary>
    ''' Adds a column to the statement and its value as the parameter of the same name.
    ''' </summary>
    Private Sub AddValue(ByVal cmd As SqlCommand, ByVal xColumns As List(Of String), ByVal xColumn As String, ByVal xColumnValue As Object)
        ' Column and parameter share one name, so both statement builders can derive "@" plus the
        ' column.
        xColumns.Add(xColumn)
        cmd.Parameters.AddWithValue("@" & xColumn, xColumnValue)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel writes nothing and just returns to the playlist.
        Main.ShowPlaylist()
    End Sub

End Class
