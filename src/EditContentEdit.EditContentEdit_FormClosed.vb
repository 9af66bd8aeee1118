' When the form closes, sets the current thread's culture to curCulture, unless curCulture's name
' is en-US, which leaves the thread culture unchanged.
Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

    Private Sub EditContentEdit_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If curCulture.ToString <> "en-US" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
        End If
    End Sub
End Class
