Imports System.Data.SqlClient

''' <summary>
''' Player Reboot Setting (File menu, R3 and MP accounts): the hour and the weekdays at which Main's
''' PlayerRebootTimer restarts the player, kept in Location row 1. As in RunAtStart, only a licensed
''' copy may change them.
''' </summary>
Public Class RebootPlayer
    Dim xFunctionName As String
    Dim xValue As String
    Dim xLicensed As Boolean = False

    Private Sub RebootPlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Item n is hour n. Hour 2 is the value Main's sync gives a location without one.
        For i As Integer = 0 To 23
            cbRebootTime.Items.Add(Format(i, "00") & ":00")
        Next
        cbRebootTime.SelectedIndex = 2
        Try
            Dim cn As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim da As New SqlDataAdapter("SELECT Licensed, RebootTime, RebootMo, RebootTu, RebootWe, RebootTh, RebootFr, RebootSa, RebootSu FROM Location WHERE LocationID = '1'", cn)
            Dim ds As New DataSet
            da.Fill(ds, "daReboot")
            Dim row As DataRow = ds.Tables("daReboot").Rows(0)
            xLicensed = Not IsDBNull(row("Licensed")) AndAlso row("Licensed")
            If Not IsDBNull(row("RebootTime")) Then cbRebootTime.SelectedIndex = row("RebootTime")
            ' Each day box names its column in its Tag.
            For Each cb As CheckBox In gbRebootDays.Controls
                cb.Checked = Not IsDBNull(row(cb.Tag)) AndAlso row(cb.Tag)
            Next
            ds.Dispose()
        Catch ex As Exception
            xFunctionName = "RP_Start"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        If xLicensed = False Then
            lblInfo.Text = "This feature is available in the PRO and PRO+ Licensed versions"
            lblInfo.ForeColor = Color.Red
            lblInfo.Width = 460
            cbRebootTime.Visible = False
            btnSave.Visible = False
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim cn As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim cmd As New SqlCommand("UPDATE Location SET RebootTime = @RebootTime, RebootMo = @RebootMo, RebootTu = @RebootTu, RebootWe = @RebootWe, " & _
                "RebootTh = @RebootTh, RebootFr = @RebootFr, RebootSa = @RebootSa, RebootSu = @RebootSu WHERE LocationID = '1'", cn)
            cmd.Parameters.AddWithValue("@RebootTime", cbRebootTime.SelectedIndex)
            For Each cb As CheckBox In gbRebootDays.Controls
                cmd.Parameters.AddWithValue("@" & cb.Tag, cb.Checked)
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()

            xFunctionName = "RebootPlayer"
            xValue = "Reboot at " & cbRebootTime.Text
            Main.UpdateStatusLog(xFunctionName, xValue)
            ' Main's reboot timer works on its own copy of the setting, read here again.
            Main.CheckIfLicensedNLogTextData()
            MessageBox.Show("The player reboot setting was saved")
        Catch ex As Exception
            xFunctionName = "RP_Save"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
