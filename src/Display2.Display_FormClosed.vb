' On closing, restarts Main's cursor timer at a 100 ms interval, calls Main.CloseAll, dims the
' run-display button to gray, and shows the cursor again.
Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    Private Sub Display_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Main.TurnONCursorTimer.Interval = 100
        Main.TurnONCursorTimer.Enabled = True
        Main.CloseAll()
        Main.TSB_RunDisplay.ForeColor = Color.DimGray
        Cursor.Show()
    End Sub

End Class
