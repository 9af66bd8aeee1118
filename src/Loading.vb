''' <summary>
''' The screen Main shows while the start runs (Main.Load_Loading). Main's CloseAll closes it when
''' the first screen opens.
''' </summary>
Public Class Loading

    Private Sub Loading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized
    End Sub

End Class
