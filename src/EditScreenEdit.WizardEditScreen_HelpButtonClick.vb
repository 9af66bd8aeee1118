' Opens the screen-settings topic of a compiled help file when the wizard's help button is
' clicked.
Partial Public Class EditScreenEdit
    Inherits System.Windows.Forms.Form


    Private Sub WizardEditScreen_HelpButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizardEditScreen.HelpButtonClick
        Try
            Help.ShowHelp(Me, "ixsaVexHelp.chm", "change_screen_settings.htm")
        Catch eh As Exception
            ' Errors are only written to the console, not shown to the user.
            Console.WriteLine(eh.Message)
        End Try
    End Sub

End Class
