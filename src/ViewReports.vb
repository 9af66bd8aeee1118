''' <summary>
''' Display Logs (toolbar, Tools menu, start screen "ViewReports.vb"): what the players showed
''' (DisplayLogs) and the program's status log (Logs), newest first.
''' </summary>
Public Class ViewReports
    Dim xFunctionName As String
    Dim xValue As String

    Private Sub ViewReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each list is filled on its own, so one failing leaves the other.
        Try
            Me.DisplayLogsTableAdapter.Fill(Me.DsDisplayLogsDataSet.DisplayLogs)
        Catch ex As Exception
            xFunctionName = "VR_DisplayLogs"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        Try
            Me.LogsTableAdapter.Fill(Me.DsLogsDataSet.Logs)
        Catch ex As Exception
            xFunctionName = "VR_Logs"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized
    End Sub

End Class
