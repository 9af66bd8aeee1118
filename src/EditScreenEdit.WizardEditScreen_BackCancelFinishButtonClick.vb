Partial Public Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    Private Sub WizardEditScreen_BackButtonClick(ByVal sender As KellermanSoftware.ThemedWizard.Wizard, ByVal args As KellermanSoftware.ThemedWizard.WizardClickEventArgs) Handles WizardEditScreen.BackButtonClick

    End Sub

    ''' <summary>
    ''' Cancel goes to Main.ShowScreenDetails without calling EditScreenNow, so nothing copied into
    ''' the x fields by the Next handler is passed to it.
    ''' </summary>
    Private Sub WizardEditScreen_CancelButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardEditScreen.CancelButtonClick
        ' Returns without saving.
        Main.ShowScreenDetails()
    End Sub

    Private Sub WizardEditScreen_FinishButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardEditScreen.FinishButtonClick

        ' EditScreenNow runs before any test below, so each message reflects the fields as they
        ' stand once it has returned.
        EditScreenNow()

        ' Len returns 0 for Nothing, so an unset name also reports that setup failed.
        If Len(xLocationName) < 1 Then
            MessageBox.Show("Screen was not setup, due to insufficient information.")
        ElseIf xSaveFailed Then
            MessageBox.Show("Screen was not setup, due to an error while saving.")
        ElseIf xUpdateLocation1 And xUpdateLocation2 Then
            ' And gives True only when both flags are True; with xUpdateLocation1 True and
            ' xUpdateLocation2 False, the Else message is shown.
            MessageBox.Show("Both Screens were successfully setup")
        Else
            MessageBox.Show("Screen was successfully setup")
        End If

        Main.ShowScreenDetails()

    End Sub


End Class
