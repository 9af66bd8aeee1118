' Holds the wizard form's default field values, and closes the form when the wizard's cancel
' button is clicked.
Imports System.Globalization
Imports System.Threading

Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Captured once when the form instance is created, so later changes to the thread's culture
    ''' are not seen here.
    ''' </summary>
    Private curCulture As CultureInfo = Thread.CurrentThread.CurrentCulture

    Private xLicensed As Boolean = False
    Private xAccountType As String = ""

    ''' <summary>
    ''' Defaults to the folder the application started from.
    ''' </summary>
    Private xMapPath As String = Application.StartupPath
    Private xPanelA_BGColor As String = "#000000"
    Private xPanelB_BGColor As String = "#000000"
    Private xPanelC_BGColor As String = "#000000"
    Private xPanelD_BGColor As String = "#000000"
    Private xLayoutStyle As String = "1AH"
    Private xLayoutBGColor As String = "#000000"
    Private xLayoutBorderThick As Integer = 10
    Private xContentCreated As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Cancelling closes the entire form, ending the wizard.
    ''' </summary>
    Private Sub WizAddContent_CancelButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizAddContent.CancelButtonClick
        Me.Close()
    End Sub

End Class
