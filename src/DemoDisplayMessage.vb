''' <summary>
''' Each timer tick lowers a count from ten, shows it with singular or plural wording, and closes
''' the form at zero.
''' </summary>
Public Class DemoDisplayMessage
    Private xSeconds As Integer = 10
    Private Sub CountdownTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountdownTimer.Tick
        xSeconds = xSeconds - 1
        If xSeconds = 1 Then
            lblClosingMsg.Text = "Message closing in " + xSeconds.ToString + " second"
        Else
            lblClosingMsg.Text = "Message closing in " + xSeconds.ToString + " seconds"
        End If

        If xSeconds = 0 Then
            ' Stopping the timer first keeps further ticks from driving the count below zero.
            CountdownTimer.Enabled = False
            Me.Close()
        End If

    End Sub
End Class
