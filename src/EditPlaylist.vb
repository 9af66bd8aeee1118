Imports System.Data.SqlClient

''' <summary>
''' Edits the AdSpread row whose ID PlaylistSetup's Edit put in lblPlaylistCampaignID
''' (Main.EditPlaylistAction, which closes PlaylistSetup only after this form has loaded). The
''' fields and the saving are AddToPlaylist's, whose Load runs first.
''' </summary>
Public Class EditPlaylist

    Private Sub EditPlaylist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            xAdSpreadID = PlaylistSetup.lblPlaylistCampaignID.Text
            Dim da As New SqlDataAdapter("SELECT * FROM AdSpread WHERE AdSpreadID = @AdSpreadID", My.Settings.ixsaVexConnectionString)
            da.SelectCommand.Parameters.AddWithValue("@AdSpreadID", xAdSpreadID)
            Dim dt As New DataTable
            da.Fill(dt)
            Dim xRow As DataRow = dt.Rows(0)
            cbContent.SelectedValue = xRow("CampaignID")
            cbLocation.SelectedValue = xRow("LocationID")
            If Not IsDBNull(xRow("StartDate")) Then dtpStartDate.Value = xRow("StartDate")
            If Not IsDBNull(xRow("EndDate")) Then dtpEndDate.Value = xRow("EndDate")
            nudDuration.Value = Val(xRow("Duration").ToString)
            nudPlayListNumber.Value = Val(xRow("PlayListNumber").ToString)
            For Each cb As CheckBox In flpDays.Controls.Cast(Of CheckBox).Concat(flpTimeSlots.Controls.Cast(Of CheckBox))
                cb.Checked = Not IsDBNull(xRow(cb.Name)) AndAlso xRow(cb.Name)
            Next
        Catch ex As Exception
            xFunctionName = "EP_Start"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
