''' <summary>
''' Counts down from 15 at one tick per second and shows the remaining time in the label. At zero it
''' stops the timer, calls Main.TurnScreenOff and closes itself.
''' </summary>
Public Class MonitorClosing
    Dim xSeconds As Integer = 15
    Private Sub MonitorClosing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            CountdownTimer.Interval = 1000
            CountdownTimer.Enabled = True
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub CountdownTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountdownTimer.Tick
        ' The first tick shows 14. The word "second" is singular only when one second remains.
        xSeconds -= 1
        If xSeconds = 1 Then
            lblDisplayClosing.Text = "Display closing in " + xSeconds.ToString + " second"
        Else
            lblDisplayClosing.Text = "Display closing in " + xSeconds.ToString + " seconds"
        End If

        If xSeconds = 0 Then
            CountdownTimer.Enabled = False
            Main.TurnScreenOff()
            Me.Close()
        End If

    End Sub
End Class
