' Partial form class that holds the editing state shared by the form's other parts: the thread
' culture, a license flag, the startup folder, four panel colors, a layout code, template choices,
' and many False-initialised flags for newly uploaded or generated content. The constructor builds
' the designer controls, and Dispose releases designer components before the base form.
Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim curCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' Starts False, so the form begins unlicensed until other code sets it.
    ''' </summary>
    Dim xLicensed As Boolean = False
    ''' <summary>
    ''' Read when the form is constructed, so it holds the executable's folder at that moment.
    ''' </summary>
    Dim xMapPath As String = Application.StartupPath
    ''' <summary>
    ''' Panel colors are hex strings, and all four start as black.
    ''' </summary>
    Dim xPanelA_BGColor As String = "#000000"
    Dim xPanelB_BGColor As String = "#000000"
    Dim xPanelC_BGColor As String = "#000000"
    Dim xPanelD_BGColor As String = "#000000"
    ''' <summary>
    ''' Default layout code, kept as given until other code changes it.
    ''' </summary>
    Dim xLayoutStyle As String = "1AH"
    Dim xContentCreated As Boolean = False
    ''' <summary>
    ''' Template category and color both start at index 0, and the template file name starts empty.
    ''' </summary>
    Dim xTemplateCategorySelectedIndex As Integer = 0
    Dim xTemplateFileName As String = ""

    Dim xTemplateColorSelectedIndex As Integer = 0

    ''' <summary>
    ''' Ten image flags, repeated in sets with no suffix and with _2, _3 and _4, all starting False.
    ''' </summary>
    Dim xNewUploadImage1 As Boolean = False
    Dim xNewUploadImage2 As Boolean = False
    Dim xNewUploadImage3 As Boolean = False
    Dim xNewUploadImage4 As Boolean = False
    Dim xNewUploadImage5 As Boolean = False
    Dim xNewUploadImage6 As Boolean = False
    Dim xNewUploadImage7 As Boolean = False
    Dim xNewUploadImage8 As Boolean = False
    Dim xNewUploadImage9 As Boolean = False
    Dim xNewUploadImage10 As Boolean = False

    Dim xNewUploadImage1_2 As Boolean = False
    Dim xNewUploadImage2_2 As Boolean = False
    Dim xNewUploadImage3_2 As Boolean = False
    Dim xNewUploadImage4_2 As Boolean = False
    Dim xNewUploadImage5_2 As Boolean = False
    Dim xNewUploadImage6_2 As Boolean = False
    Dim xNewUploadImage7_2 As Boolean = False
    Dim xNewUploadImage8_2 As Boolean = False
    Dim xNewUploadImage9_2 As Boolean = False
    Dim xNewUploadImage10_2 As Boolean = False

    Dim xNewUploadImage1_3 As Boolean = False
    Dim xNewUploadImage2_3 As Boolean = False
    Dim xNewUploadImage3_3 As Boolean = False
    Dim xNewUploadImage4_3 As Boolean = False
    Dim xNewUploadImage5_3 As Boolean = False
    Dim xNewUploadImage6_3 As Boolean = False
    Dim xNewUploadImage7_3 As Boolean = False
    Dim xNewUploadImage8_3 As Boolean = False
    Dim xNewUploadImage9_3 As Boolean = False
    Dim xNewUploadImage10_3 As Boolean = False

    Dim xNewUploadImage1_4 As Boolean = False
    Dim xNewUploadImage2_4 As Boolean = False
    Dim xNewUploadImage3_4 As Boolean = False
    Dim xNewUploadImage4_4 As Boolean = False
    Dim xNewUploadImage5_4 As Boolean = False
    Dim xNewUploadImage6_4 As Boolean = False
    Dim xNewUploadImage7_4 As Boolean = False
    Dim xNewUploadImage8_4 As Boolean = False
    Dim xNewUploadImage9_4 As Boolean = False
    Dim xNewUploadImage10_4 As Boolean = False


    ''' <summary>
    ''' Audio, custom content, logo and picture flags follow the same four-set suffix pattern.
    ''' </summary>
    Dim xNewUploadedAudio As Boolean = False
    Dim xNewUploadedAudio_2 As Boolean = False
    Dim xNewUploadedAudio_3 As Boolean = False
    Dim xNewUploadedAudio_4 As Boolean = False

    Dim xNewUploadCustomContent As Boolean = False
    Dim xNewUploadCustomContent_2 As Boolean = False
    Dim xNewUploadCustomContent_3 As Boolean = False
    Dim xNewUploadCustomContent_4 As Boolean = False


    Dim xNewGenLogoImage As Boolean = False
    Dim xNewGenLogoImage_2 As Boolean = False
    Dim xNewGenLogoImage_3 As Boolean = False
    Dim xNewGenLogoImage_4 As Boolean = False

    Dim xNewGenPictureImage As Boolean = False
    Dim xNewGenPictureImage_2 As Boolean = False
    Dim xNewGenPictureImage_3 As Boolean = False
    Dim xNewGenPictureImage_4 As Boolean = False

    ''' <summary>
    ''' Field initializers run before InitializeComponent, so these values exist before any control
    ''' is created.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing is True), and are
            ' skipped when the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
