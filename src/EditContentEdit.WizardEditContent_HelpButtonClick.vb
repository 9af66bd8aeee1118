' Opens the help file at the edit-content topic when the wizard's help button is clicked, and
' writes any error to the console instead of raising it.
Imports System.Data.OleDb
Imports System.IO.Directory
Imports EnterpriseDT.Util.Compression

Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    Private Sub WizardEditContent_HelpButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizardEditContent.HelpButtonClick
        Try
            Help.ShowHelp(Me, "ixsaVexHelp.chm", "edit_content.htm")
        Catch ex As Exception
            ' The exception is swallowed here, so the wizard carries on even when help cannot be
            ' shown.
            Console.WriteLine(ex.Message)
        End Try
    End Sub

#End Region

End Class
