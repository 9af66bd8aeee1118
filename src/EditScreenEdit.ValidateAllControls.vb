' Runs validation across a form's whole control tree and gathers the ErrorProvider messages into
' one string. The public entry makes a focus-only pass, pumps pending messages, then makes a
' second pass that reads errors. Each pass recurses into containers and touches only childless
' controls.
Partial Public Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    Public Shared Function ValidateAllControls(ByVal ctls As Control.ControlCollection, ByVal ep As System.Windows.Forms.ErrorProvider) As String
        ValidateAllControls(ctls, ep, True)
        ' Lets the Validating handlers raised by the first pass's focus changes run before any
        ' error text is read.
        Application.DoEvents()
        Return ValidateAllControls(ctls, ep, False)
    End Function

    Private Shared Function ValidateAllControls(ByVal ctls As Control.ControlCollection, ByVal ep As System.Windows.Forms.ErrorProvider, ByVal focusOnly As Boolean) As String
        Dim ctl As Control
        Dim errList As String = String.Empty
        Dim currentError As String = String.Empty

        For Each ctl In ctls
            ' Containers are never focused themselves; their children are walked instead.
            If Not ctl.Controls Is Nothing AndAlso ctl.Controls.Count > 0 Then
                If (focusOnly) Then
                    ValidateAllControls(ctl.Controls, ep, focusOnly)
                Else
                    errList += ValidateAllControls(ctl.Controls, ep, focusOnly)
                End If
            Else
                ' Any exception from focusing or reading a control skips that control without
                ' ending the walk.
                Try
                    If (ctl.Visible AndAlso ctl.Enabled AndAlso ctl.GetType() IsNot GetType(RadioButton)) Then
                        ctl.Focus()
                        If (Not focusOnly) Then
                            currentError = ep.GetError(ctl)
                            If (currentError.Length > 0) Then
                                ' Each message ends with a line feed, so a form with no errors
                                ' returns an empty string.
                                errList += currentError + vbLf
                            End If
                        End If
                    End If
                Catch
                End Try
            End If
        Next
        Return errList
    End Function

End Class
