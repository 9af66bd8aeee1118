#Region "Imports"
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports System.Security.Cryptography
Imports KellermanSoftware.ThemedWizard


#End Region


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblPageTitleChars6H As System.Windows.Forms.Label
    Friend WithEvents lblItem7Line3Chars As System.Windows.Forms.Label
    Friend WithEvents lblItem7Line2Chars As System.Windows.Forms.Label
    Friend WithEvents lblItem7Line1Chars As System.Windows.Forms.Label
    Friend WithEvents lblPageTitleChars7H As System.Windows.Forms.Label
    Friend WithEvents lblItem8Line3Chars As System.Windows.Forms.Label
    Friend WithEvents lblItem8Line2Chars As System.Windows.Forms.Label
    Friend WithEvents lblItem8Line1Chars As System.Windows.Forms.Label
    Friend WithEvents lblPageTitleChars8H As System.Windows.Forms.Label
    Friend WithEvents lblItem9Line3Chars As System.Windows.Forms.Label
    Friend WithEvents lblItem9Line2Chars As System.Windows.Forms.Label
    Friend WithEvents lblItem9Line1Chars As System.Windows.Forms.Label
    Friend WithEvents lblPageTitleChars9H As System.Windows.Forms.Label
    Friend WithEvents lblItem10Line3Chars As System.Windows.Forms.Label
    Friend WithEvents lblItem10Line2Chars As System.Windows.Forms.Label
    Friend WithEvents lblItem10Line1Chars As System.Windows.Forms.Label
    Friend WithEvents lblPageTitleChars10H As System.Windows.Forms.Label
    Friend WithEvents rbLayout2EH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout2EH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout2FH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout2FH As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents lbl4Sections As System.Windows.Forms.Label
    Friend WithEvents rbLayout4BV As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout4BV As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout4BH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout4BH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout4AV As System.Windows.Forms.RadioButton
    Friend WithEvents rbLayout4AH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout4AV As System.Windows.Forms.PictureBox
    Friend WithEvents pbLayout4AH As System.Windows.Forms.PictureBox
    Friend WithEvents lbl3BSections As System.Windows.Forms.Label
    Friend WithEvents rbLayout3CV As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3CV As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3BV As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3BV As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3AV As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3AV As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3HH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3HH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3GH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3GH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3FH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3FH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3EH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3EH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3LH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3LH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3KH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3KH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3JH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3JH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3IH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3IH As System.Windows.Forms.PictureBox
    Friend WithEvents lbl3ASections As System.Windows.Forms.Label

    Dim xFunctionName As String
    Dim xValue As String
    ''' <summary>
    ''' The H and V category names are separate fields, so each category list keeps its own choice.
    ''' </summary>
    Dim xTemplateCategoryH As String  'Category Name shown in Hfree1
    Dim xTemplateCategoryV As String  'Category Name shown in Vrert1
    Dim xRowID As String              'Used when ListBox is VALUED instead of being DISPLAYED
    Dim xTemplateItems As Integer
    Dim xTemplateName As String
    Dim xTemplateImage As String
    Dim xTemplateDesc As String
    Dim xSetupCode As String
    Dim xAudioAvailable As Boolean
    Dim xHasImages As Boolean
    ''' <summary>
    ''' Colours are kept as Strings. xBGColor and the four panel colours A to D are separate fields,
    ''' so setting one never changes another.
    ''' </summary>
    Dim xBGColor As String
    ''' <summary>
    ''' Width and height are Integers that start at 0. With /, VB returns a Double: 800 / 600 =
    ''' 1.333, and 0 / 0 gives NaN rather than an error. With \, VB does whole-number division: 800
    ''' \ 600 = 1, and a divisor of 0 throws DivideByZeroException.
    ''' </summary>
    Dim xTemplateWidth As Integer
    Dim xTemplateHeight As Integer
    Dim xLogoHeight As Integer
    Dim xLogoWidth As Integer
    Dim xImageHeight As Integer
    Dim xImageWidth As Integer

    ''' <summary>
    ''' From here the upload fields come in four sets: no suffix, then _2, _3 and _4. In each set,
    ''' every upload value has an n or N partner. A field added to one set needs the same field in
    ''' the other three.
    ''' </summary>
    Dim xGenLogoImage As String
    Dim xGenPictureImage As String
    Dim xUploadImage1 As String
    Dim xUploadImage2 As String
    Dim xUploadImage3 As String
    Dim xUploadImage4 As String
    Dim xUploadImage5 As String
    Dim xUploadImage6 As String
    Dim xUploadImage7 As String
    Dim xUploadImage8 As String
    Dim xUploadImage9 As String
    Dim xUploadImage10 As String
    Dim xUploadCustomContent As String
    Dim xGenLogoImageN As String                     'Newly added content_ no image name
    Dim xGenPictureImageN As String                  'Newly added content_ no image name
    Dim xUploadImage1n As String                     'Newly added content_ no image name
    Dim xUploadImage2n As String                     'Newly added content_ no image name
    Dim xUploadImage3n As String                     'Newly added content_ no image name
    Dim xUploadImage4n As String                     'Newly added content_ no image name
    Dim xUploadImage5n As String                     'Newly added content_ no image name
    Dim xUploadImage6n As String                     'Newly added content_ no image name
    Dim xUploadImage7n As String                     'Newly added content_ no image name
    Dim xUploadImage8n As String                     'Newly added content_ no image name
    Dim xUploadImage9n As String                     'Newly added content_ no image name
    Dim xUploadImage10n As String                    'Newly added content_ no image name
    Dim xUploadedAudio As String                     'Audio file was uploaded
    Dim xUploadedAudioN As String                    'Audio file no name
    Dim xUploadCustomContentn As String              'Newly added content_ no image name

    ''' <summary>
    ''' In the upload sets the set number comes last, so xUploadImage2_2 is image 2 of set 2. The
    ''' content fields further down work the other way round, where xDesc2_1 is item 1 of the second
    ''' set.
    ''' </summary>
    Dim xGenLogoImage_2 As String
    Dim xGenPictureImage_2 As String
    Dim xUploadImage1_2 As String
    Dim xUploadImage2_2 As String
    Dim xUploadImage3_2 As String
    Dim xUploadImage4_2 As String
    Dim xUploadImage5_2 As String
    Dim xUploadImage6_2 As String
    Dim xUploadImage7_2 As String
    Dim xUploadImage8_2 As String
    Dim xUploadImage9_2 As String
    Dim xUploadImage10_2 As String
    Dim xUploadCustomContent_2 As String
    Dim xGenLogoImageN_2 As String                     'Newly added content_ no image name
    Dim xGenPictureImageN_2 As String                  'Newly added content_ no image name
    Dim xUploadImage1n_2 As String                     'Newly added content_ no image name
    Dim xUploadImage2n_2 As String                     'Newly added content_ no image name
    Dim xUploadImage3n_2 As String                     'Newly added content_ no image name
    Dim xUploadImage4n_2 As String                     'Newly added content_ no image name
    Dim xUploadImage5n_2 As String                     'Newly added content_ no image name
    Dim xUploadImage6n_2 As String                     'Newly added content_ no image name
    Dim xUploadImage7n_2 As String                     'Newly added content_ no image name
    Dim xUploadImage8n_2 As String                     'Newly added content_ no image name
    Dim xUploadImage9n_2 As String                     'Newly added content_ no image name
    Dim xUploadImage10n_2 As String                    'Newly added content_ no image name
    Dim xUploadedAudio_2 As String                     'Audio file was uploaded
    Dim xUploadedAudioN_2 As String                    'Audio file no name
    Dim xUploadCustomContentn_2 As String              'Newly added content_ no image name

    Dim xGenLogoImage_3 As String
    Dim xGenPictureImage_3 As String
    Dim xUploadImage1_3 As String
    Dim xUploadImage2_3 As String
    Dim xUploadImage3_3 As String
    Dim xUploadImage4_3 As String
    Dim xUploadImage5_3 As String
    Dim xUploadImage6_3 As String
    Dim xUploadImage7_3 As String
    Dim xUploadImage8_3 As String
    Dim xUploadImage9_3 As String
    Dim xUploadImage10_3 As String
    Dim xUploadCustomContent_3 As String
    Dim xGenLogoImageN_3 As String                     'Newly added content_ no image name
    Dim xGenPictureImageN_3 As String                  'Newly added content_ no image name
    Dim xUploadImage1n_3 As String                     'Newly added content_ no image name
    Dim xUploadImage2n_3 As String                     'Newly added content_ no image name
    Dim xUploadImage3n_3 As String                     'Newly added content_ no image name
    Dim xUploadImage4n_3 As String                     'Newly added content_ no image name
    Dim xUploadImage5n_3 As String                     'Newly added content_ no image name
    Dim xUploadImage6n_3 As String                     'Newly added content_ no image name
    Dim xUploadImage7n_3 As String                     'Newly added content_ no image name
    Dim xUploadImage8n_3 As String                     'Newly added content_ no image name
    Dim xUploadImage9n_3 As String                     'Newly added content_ no image name
    Dim xUploadImage10n_3 As String                    'Newly added content_ no image name
    Dim xUploadedAudio_3 As String                     'Audio file was uploaded
    Dim xUploadedAudioN_3 As String                    'Audio file no name
    Dim xUploadCustomContentn_3 As String              'Newly added content_ no image name

    Dim xGenLogoImage_4 As String
    Dim xGenPictureImage_4 As String
    Dim xUploadImage1_4 As String
    Dim xUploadImage2_4 As String
    Dim xUploadImage3_4 As String
    Dim xUploadImage4_4 As String
    Dim xUploadImage5_4 As String
    Dim xUploadImage6_4 As String
    Dim xUploadImage7_4 As String
    Dim xUploadImage8_4 As String
    Dim xUploadImage9_4 As String
    Dim xUploadImage10_4 As String
    Dim xUploadCustomContent_4 As String
    Dim xGenLogoImageN_4 As String                     'Newly added content_ no image name
    Dim xGenPictureImageN_4 As String                  'Newly added content_ no image name
    Dim xUploadImage1n_4 As String                     'Newly added content_ no image name
    Dim xUploadImage2n_4 As String                     'Newly added content_ no image name
    Dim xUploadImage3n_4 As String                     'Newly added content_ no image name
    Dim xUploadImage4n_4 As String                     'Newly added content_ no image name
    Dim xUploadImage5n_4 As String                     'Newly added content_ no image name
    Dim xUploadImage6n_4 As String                     'Newly added content_ no image name
    Dim xUploadImage7n_4 As String                     'Newly added content_ no image name
    Dim xUploadImage8n_4 As String                     'Newly added content_ no image name
    Dim xUploadImage9n_4 As String                     'Newly added content_ no image name
    Dim xUploadImage10n_4 As String                    'Newly added content_ no image name
    Dim xUploadedAudio_4 As String                     'Audio file was uploaded
    Dim xUploadedAudioN_4 As String                    'Audio file no name
    Dim xUploadCustomContentn_4 As String              'Newly added content_ no image name

    Dim xPresentSection As String
    Dim xPresentAdType As String
    ''' <summary>
    ''' xNumberOfPanels is 0 until assigned, so a loop From 1 To xNumberOfPanels runs zero times
    ''' before then.
    ''' </summary>
    Dim xNumberOfPanels As Integer

    Dim xAdName As String
    ''' <summary>
    ''' Per-set ad fields mark the copy with a plain trailing digit, and the first copy has none:
    ''' xAdType, xAdType2, xAdType3, xAdType4. The same pattern holds for xMediaType, xAdFileName
    ''' and xFileSize.
    ''' </summary>
    Dim xAdType As String
    Dim xAdType2 As String
    Dim xAdType3 As String
    Dim xAdType4 As String
    Dim xLayout As String
    Dim xMediaType As String
    Dim xMediaType2 As String
    Dim xMediaType3 As String
    Dim xMediaType4 As String
    Dim xAdvertiserTitle As String       'Business Name
    Dim xAdFileName As String
    Dim xAdFileName2 As String
    Dim xAdFileName3 As String
    Dim xAdFileName4 As String
    ''' <summary>
    ''' xDisplays starts at 0, not -1, until assigned.
    ''' </summary>
    Dim xDisplays As Integer             'Number of Views = -1 no limit
    Dim xAdDuration As Integer           'Ad Duration:
    ''' <summary>
    ''' An Integer holds at most 2,147,483,647. Counted in bytes that is just under 2 GiB, so
    ''' 1,500,000,000 plus 700,000,000 no longer fits.
    ''' </summary>
    Dim xFileSize As Integer             'Sum of all FILES SIZE
    Dim xFileSize2 As Integer             'Sum of all FILES SIZE
    Dim xFileSize3 As Integer             'Sum of all FILES SIZE
    Dim xFileSize4 As Integer             'Sum of all FILES SIZE

    ''' <summary>
    ''' The first content set has no set digit, so a single digit here is the item or line number.
    ''' For example, xDesc2 is item 2 of this set, while xDesc2_1 below is item 1 of the second set.
    ''' The same holds for xDescription, xPrice, xProduct and xImage.
    ''' </summary>
    Dim xDescription1 As String
    Dim xDescription2 As String
    Dim xDescription3 As String
    Dim xBusinessName As String
    Dim xAdd1 As String
    Dim xAdd2 As String
    Dim xCity As String
    Dim xState As String
    Dim xZip As String
    Dim xPhone As String
    Dim xFax As String
    Dim xEmail As String
    Dim xWebsite As String
    Dim xLogo As String
    Dim xGraphic As String
    Dim xPageTitle As String
    Dim xDesc1 As String
    Dim xDesc2 As String
    Dim xDesc3 As String
    Dim xDesc4 As String
    Dim xDesc5 As String
    Dim xDesc6 As String
    Dim xDesc7 As String
    Dim xDesc8 As String
    Dim xDesc9 As String
    Dim xDesc10 As String
    ''' <summary>
    ''' Price, product, description and image each have ten slots, 1 to 10, matching the ten AddInfo
    ''' and UploadImage pages.
    ''' </summary>
    Dim xPrice1 As String
    Dim xPrice2 As String
    Dim xPrice3 As String
    Dim xPrice4 As String
    Dim xPrice5 As String
    Dim xPrice6 As String
    Dim xPrice7 As String
    Dim xPrice8 As String
    Dim xPrice9 As String
    Dim xPrice10 As String
    Dim xProduct1 As String
    Dim xProduct2 As String
    Dim xProduct3 As String
    Dim xProduct4 As String
    Dim xProduct5 As String
    Dim xProduct6 As String
    Dim xProduct7 As String
    Dim xProduct8 As String
    Dim xProduct9 As String
    Dim xProduct10 As String
    Dim xImage1 As String
    Dim xImage2 As String
    Dim xImage3 As String
    Dim xImage4 As String
    Dim xImage5 As String
    Dim xImage6 As String
    Dim xImage7 As String
    Dim xImage8 As String
    Dim xImage9 As String
    Dim xImage10 As String
    ''' <summary>
    ''' xAudio1 to xAudio4 give each set exactly one audio value. Here the digit is the set, unlike
    ''' the item digit on the fields above.
    ''' </summary>
    Dim xAudio1 As String

    ''' <summary>
    ''' In the second set the first digit names the set and the number after the underscore names
    ''' the item or line. Keep this set field-for-field identical to the first.
    ''' </summary>
    Dim xDescription2_1 As String
    Dim xDescription2_2 As String
    Dim xDescription2_3 As String
    Dim xBusinessName2 As String
    Dim xAdd2_1 As String
    Dim xAdd2_2 As String
    Dim xCity2 As String
    Dim xState2 As String
    Dim xZip2 As String
    Dim xPhone2 As String
    Dim xFax2 As String
    Dim xEmail2 As String
    Dim xWebsite2 As String
    Dim xLogo2 As String
    Dim xGraphic2 As String
    Dim xPageTitle2 As String
    Dim xDesc2_1 As String
    Dim xDesc2_2 As String
    Dim xDesc2_3 As String
    Dim xDesc2_4 As String
    Dim xDesc2_5 As String
    Dim xDesc2_6 As String
    Dim xDesc2_7 As String
    Dim xDesc2_8 As String
    Dim xDesc2_9 As String
    Dim xDesc2_10 As String
    Dim xPrice2_1 As String
    Dim xPrice2_2 As String
    Dim xPrice2_3 As String
    Dim xPrice2_4 As String
    Dim xPrice2_5 As String
    Dim xPrice2_6 As String
    Dim xPrice2_7 As String
    Dim xPrice2_8 As String
    Dim xPrice2_9 As String
    Dim xPrice2_10 As String
    Dim xProduct2_1 As String
    Dim xProduct2_2 As String
    Dim xProduct2_3 As String
    Dim xProduct2_4 As String
    Dim xProduct2_5 As String
    Dim xProduct2_6 As String
    Dim xProduct2_7 As String
    Dim xProduct2_8 As String
    Dim xProduct2_9 As String
    Dim xProduct2_10 As String
    Dim xImage2_1 As String
    Dim xImage2_2 As String
    Dim xImage2_3 As String
    Dim xImage2_4 As String
    Dim xImage2_5 As String
    Dim xImage2_6 As String
    Dim xImage2_7 As String
    Dim xImage2_8 As String
    Dim xImage2_9 As String
    Dim xImage2_10 As String
    Dim xAudio2 As String

    ''' <summary>
    ''' The third set follows the same naming and must match the other three field for field.
    ''' </summary>
    Dim xDescription3_1 As String
    Dim xDescription3_2 As String
    Dim xDescription3_3 As String
    Dim xBusinessName3 As String
    Dim xAdd3_1 As String
    Dim xAdd3_2 As String
    Dim xCity3 As String
    Dim xState3 As String
    Dim xZip3 As String
    Dim xPhone3 As String
    Dim xFax3 As String
    Dim xEmail3 As String
    Dim xWebsite3 As String
    Dim xLogo3 As String
    Dim xGraphic3 As String
    Dim xPageTitle3 As String
    Dim xDesc3_1 As String
    Dim xDesc3_2 As String
    Dim xDesc3_3 As String
    Dim xDesc3_4 As String
    Dim xDesc3_5 As String
    Dim xDesc3_6 As String
    Dim xDesc3_7 As String
    Dim xDesc3_8 As String
    Dim xDesc3_9 As String
    Dim xDesc3_10 As String
    Dim xPrice3_1 As String
    Dim xPrice3_2 As String
    Dim xPrice3_3 As String
    Dim xPrice3_4 As String
    Dim xPrice3_5 As String
    Dim xPrice3_6 As String
    Dim xPrice3_7 As String
    Dim xPrice3_8 As String
    Dim xPrice3_9 As String
    Dim xPrice3_10 As String
    Dim xProduct3_1 As String
    Dim xProduct3_2 As String
    Dim xProduct3_3 As String
    Dim xProduct3_4 As String
    Dim xProduct3_5 As String
    Dim xProduct3_6 As String
    Dim xProduct3_7 As String
    Dim xProduct3_8 As String
    Dim xProduct3_9 As String
    Dim xProduct3_10 As String
    Dim xImage3_1 As String
    Dim xImage3_2 As String
    Dim xImage3_3 As String
    Dim xImage3_4 As String
    Dim xImage3_5 As String
    Dim xImage3_6 As String
    Dim xImage3_7 As String
    Dim xImage3_8 As String
    Dim xImage3_9 As String
    Dim xImage3_10 As String
    Dim xAudio3 As String

    ''' <summary>
    ''' The fourth set follows the same naming and must match the other three field for field.
    ''' </summary>
    Dim xDescription4_1 As String
    Dim xDescription4_2 As String
    Dim xDescription4_3 As String
    Dim xBusinessName4 As String
    Dim xAdd4_1 As String
    Dim xAdd4_2 As String
    Dim xCity4 As String
    Dim xState4 As String
    Dim xZip4 As String
    Dim xPhone4 As String
    Dim xFax4 As String
    Dim xEmail4 As String
    Dim xWebsite4 As String
    Dim xLogo4 As String
    Dim xGraphic4 As String
    Dim xPageTitle4 As String
    Dim xDesc4_1 As String
    Dim xDesc4_2 As String
    Dim xDesc4_3 As String
    Dim xDesc4_4 As String
    Dim xDesc4_5 As String
    Dim xDesc4_6 As String
    Dim xDesc4_7 As String
    Dim xDesc4_8 As String
    Dim xDesc4_9 As String
    Dim xDesc4_10 As String
    Dim xPrice4_1 As String
    Dim xPrice4_2 As String
    Dim xPrice4_3 As String
    Dim xPrice4_4 As String
    Dim xPrice4_5 As String
    Dim xPrice4_6 As String
    Dim xPrice4_7 As String
    Dim xPrice4_8 As String
    Dim xPrice4_9 As String
    Dim xPrice4_10 As String
    Dim xProduct4_1 As String
    Dim xProduct4_2 As String
    Dim xProduct4_3 As String
    Dim xProduct4_4 As String
    Dim xProduct4_5 As String
    Dim xProduct4_6 As String
    Dim xProduct4_7 As String
    Dim xProduct4_8 As String
    Dim xProduct4_9 As String
    Dim xProduct4_10 As String
    Dim xImage4_1 As String
    Dim xImage4_2 As String
    Dim xImage4_3 As String
    Dim xImage4_4 As String
    Dim xImage4_5 As String
    Dim xImage4_6 As String
    Dim xImage4_7 As String
    Dim xImage4_8 As String
    Dim xImage4_9 As String
    Dim xImage4_10 As String
    Dim xAudio4 As String

End Class
