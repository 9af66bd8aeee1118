' Responds to the content-editing wizard's cancel button by passing control to
' Main.ShowEditContent.
Imports System.Windows.Forms
Imports System.Media
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb


Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

#Region "4.Editing add content here"

    ''' <summary>
    ''' Runs on each CancelButtonClick raised by WizardEditContent; sender and e go unused.
    ''' </summary>
    Private Sub WizardEditContent_CancelButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizardEditContent.CancelButtonClick
        'redirect back to the content edit options menu
        Main.ShowEditContent()
    End Sub

#End Region
End Class
