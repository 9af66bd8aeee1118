' Flags the title box with an error-provider message when its length is invalid, and clears the
' message otherwise.
Imports System.ComponentModel

Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    Private Sub tbTitle_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbTitle.Validating
        If Me.tbTitle.Text.Length = 0 Then
            Me.epValidation.SetError(Me.tbTitle, "Enter Title")
        ElseIf Me.tbTitle.Text.Length < 4 Or Me.tbTitle.Text.Length > 45 Then
            ' Lengths 1 to 3 or 46 and up land here, while 4 and 45 pass.
            Me.epValidation.SetError(Me.tbTitle, "Title must contain between 4 and 45 characters")
        Else
            ' An empty message clears the error icon.
            Me.epValidation.SetError(Me.tbTitle, "")
        End If
    End Sub

End Class
