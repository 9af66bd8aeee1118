' Declares the layout-picker controls and the private state of the EditContentEdit Windows Forms
' form, as one part of a Partial class. Layout choices are modelled as RadioButton and PictureBox
' pairs that share a suffix such as 3AH, with TabPage and Label fields alongside them. The private
' fields form parallel sets: a base set of upload values, copies suffixed N, _2, _3 and _4, and
' four numbered slots each for ad type, media type, file name and file size. Every field starts at
' its type default: strings are Nothing, integers 0 and booleans False until assigned.
Imports System.Data.SqlClient
Imports ixsaVex.clsUtility
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other code in the assembly reach the control and lets handler methods
    ''' attach through Handles clauses; assigning a new control to the field detaches those handlers
    ''' from the old control and attaches them to the new one, so the field should not be swapped
    ''' casually at run time.
    ''' </summary>
    Friend WithEvents rbLayout3DH As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Each PictureBox is named after the RadioButton it pairs with, using the pb prefix in place
    ''' of rb and the same suffix; keep both names in step when renaming so the pairing stays
    ''' readable.
    ''' </summary>
    Friend WithEvents pbLayout3DH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3CH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3CH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3BH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3BH As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Fields are declared from D back to A here, which has no effect on behaviour: tab order and
    ''' on-screen position come from control properties, not from the order of field declarations.
    ''' </summary>
    Friend WithEvents rbLayout3AH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3AH As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' TabPage fields are interleaved with the layout pairs, but field order does not decide which
    ''' page a control appears on; that is decided by which Controls collection the control is added
    ''' to.
    ''' </summary>
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents rbLayout3LH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3LH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3KH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3KH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3JH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3JH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3IH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3IH As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The section labels carry the same number as the neighbouring layout pairs; a Label has no
    ''' checked state, so the selected layout has to be read from the radio buttons, not from these
    ''' captions.
    ''' </summary>
    Friend WithEvents lbl3BSections As System.Windows.Forms.Label
    ''' <summary>
    ''' V-suffixed pairs reuse the letters A, B and C of the H-suffixed ones, so 3AV and 3AH are
    ''' separate controls and separate choices; handling one does not cover the other.
    ''' </summary>
    Friend WithEvents rbLayout3CV As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3CV As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3BV As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3BV As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout3AV As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout3AV As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The 4-prefixed pairs declared here use only the letters A and B, each in both H and V form.
    ''' </summary>
    Friend WithEvents lbl4Sections As System.Windows.Forms.Label
    Friend WithEvents rbLayout4BV As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout4BV As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout4BH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout4BH As System.Windows.Forms.PictureBox
    Friend WithEvents rbLayout4AV As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The 4A radio buttons are declared before their picture boxes rather than interleaved as
    ''' above; again, declaration order does not change layout or event wiring.
    ''' </summary>
    Friend WithEvents rbLayout4AH As System.Windows.Forms.RadioButton
    Friend WithEvents pbLayout4AV As System.Windows.Forms.PictureBox
    Friend WithEvents pbLayout4AH As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Held as text, so any branching on the account type is a string comparison and depends on
    ''' exact spelling and casing of the stored value.
    ''' </summary>
    Private xAccountType As String

    ''' <summary>
    ''' xFunctionName and xValue are a plain name and value pair of strings; both are Nothing until
    ''' set, so code that calls string methods on them before assignment would throw a
    ''' NullReferenceException.
    ''' </summary>
    Private xFunctionName As String
    Private xValue As String

    'Region To Declare Values to be passed from Other Forms
    'PassCampaignIDA
    Private xCampaignID As Integer

    'PassTempCatA
    'PassTempCatB
    Private xTemplateCategoryH As String
    ''' <summary>
    ''' The two template category fields carry the same H and V suffixes as the layout pairs, and
    ''' are kept as separate strings rather than one value.
    ''' </summary>
    Private xTemplateCategoryV As String
    'PassRowID
    Private xRowID As String
    'PassTemplateItemsA
    Private xTemplateItems As Integer
    'PassTemplateName
    Private xTemplateName As String
    'PassTemplateImageA
    Private xTemplateImage As String
    'PassTemplateDescA
    Private xTemplateDesc As String
    'PassSetupCode
    Private xSetupCode As String

    ''' <summary>
    ''' Both flags default to False, so any check that reads them before they are set treats audio
    ''' as unavailable and the content as having no images.
    ''' </summary>
    Private xAudioAvailable As Boolean
    Private xHasImages As Boolean
    'PassBGColorA
    'PassPanelA_BGColor
    'PassPanelB_BGColor
    'PassPanelC_BGColor
    'PassPanelD_BGColor
    Private xBGColor As String
    'PassTemplateWidth
    'PassTemplateHeight
    'PassLogoHeight
    'PassLogoWidth
    'PassImageHeight
    'PassImageWidth
    Private xTemplateWidth As Integer
    ''' <summary>
    ''' All size fields default to 0; a ratio taken before they are set misbehaves, since in Visual
    ''' Basic the / operator on 0 gives NaN or Infinity while \ throws DivideByZeroException. With
    ''' width 800 and height 600, 800 / 600 gives 1.333 but 800 \ 600 gives 1.
    ''' </summary>
    Private xTemplateHeight As Integer
    Private xLogoHeight As Integer
    Private xLogoWidth As Integer
    Private xImageHeight As Integer
    Private xImageWidth As Integer

    ''' <summary>
    ''' The base upload set holds a generated logo, a generated picture, ten numbered upload images
    ''' and one custom-content value; it has no audio field.
    ''' </summary>
    Private xGenLogoImage As String
    Private xGenPictureImage As String
    Private xUploadImage1 As String
    Private xUploadImage2 As String
    Private xUploadImage3 As String
    Private xUploadImage4 As String
    Private xUploadImage5 As String
    Private xUploadImage6 As String
    Private xUploadImage7 As String
    Private xUploadImage8 As String
    Private xUploadImage9 As String
    Private xUploadImage10 As String
    Private xUploadCustomContent As String

    ''' <summary>
    ''' The N-suffixed set mirrors the base set name for name and adds the uploaded-audio pair, so
    ''' the audio values exist only in N-suffixed groups.
    ''' </summary>
    Private xGenLogoImageN As String
    Private xGenPictureImageN As String
    Private xUploadImage1n As String
    Private xUploadImage2n As String
    Private xUploadImage3n As String
    Private xUploadImage4n As String
    Private xUploadImage5n As String
    Private xUploadImage6n As String
    Private xUploadImage7n As String
    Private xUploadImage8n As String
    Private xUploadImage9n As String
    Private xUploadImage10n As String
    ''' <summary>
    ''' xUploadedAudio and xUploadedAudioN sit together in the N group; each later group repeats
    ''' them with the _2, _3 and _4 suffix.
    ''' </summary>
    Private xUploadedAudio As String
    Private xUploadedAudioN As String
    Private xUploadCustomContentn As String

    ''' <summary>
    ''' The _2 block repeats the base block field for field; a new upload slot has to be added to
    ''' every base, N, _2, _3 and _4 block here to keep the sets aligned, since nothing ties them
    ''' together except their names.
    ''' </summary>
    Private xGenLogoImage_2 As String
    Private xGenPictureImage_2 As String
    Private xUploadImage1_2 As String
    Private xUploadImage2_2 As String
    Private xUploadImage3_2 As String
    Private xUploadImage4_2 As String
    Private xUploadImage5_2 As String
    Private xUploadImage6_2 As String
    Private xUploadImage7_2 As String
    Private xUploadImage8_2 As String
    Private xUploadImage9_2 As String
    Private xUploadImage10_2 As String
    Private xUploadCustomContent_2 As String

    ''' <summary>
    ''' Same layout as the unsuffixed N block, including the audio pair, with _2 appended to each
    ''' name.
    ''' </summary>
    Private xGenLogoImageN_2 As String
    Private xGenPictureImageN_2 As String
    Private xUploadImage1n_2 As String
    Private xUploadImage2n_2 As String
    Private xUploadImage3n_2 As String
    Private xUploadImage4n_2 As String
    Private xUploadImage5n_2 As String
    Private xUploadImage6n_2 As String
    Private xUploadImage7n_2 As String
    Private xUploadImage8n_2 As String
    Private xUploadImage9n_2 As String
    Private xUploadImage10n_2 As String
    Private xUploadedAudio_2 As String
    Private xUploadedAudioN_2 As String
    Private xUploadCustomContentn_2 As String

    ''' <summary>
    ''' The _3 base block; its numbering of upload images runs 1 to 10 like the others, so image 4
    ''' of set 3 is xUploadImage4_3.
    ''' </summary>
    Private xGenLogoImage_3 As String
    Private xGenPictureImage_3 As String
    Private xUploadImage1_3 As String
    Private xUploadImage2_3 As String
    Private xUploadImage3_3 As String
    Private xUploadImage4_3 As String
    Private xUploadImage5_3 As String
    Private xUploadImage6_3 As String
    Private xUploadImage7_3 As String
    Private xUploadImage8_3 As String
    Private xUploadImage9_3 As String
    Private xUploadImage10_3 As String
    Private xUploadCustomContent_3 As String

    ''' <summary>
    ''' The _3 N block; note that the n suffix comes before the set suffix, as in xUploadImage4n_3,
    ''' not after it.
    ''' </summary>
    Private xGenLogoImageN_3 As String
    Private xGenPictureImageN_3 As String
    Private xUploadImage1n_3 As String
    Private xUploadImage2n_3 As String
    Private xUploadImage3n_3 As String
    Private xUploadImage4n_3 As String
    Private xUploadImage5n_3 As String
    Private xUploadImage6n_3 As String
    Private xUploadImage7n_3 As String
    Private xUploadImage8n_3 As String
    Private xUploadImage9n_3 As String
    Private xUploadImage10n_3 As String
    Private xUploadedAudio_3 As String
    Private xUploadedAudioN_3 As String
    Private xUploadCustomContentn_3 As String

    ''' <summary>
    ''' The _4 base block is the last copy declared; a lookup by set number has to map 1 to the
    ''' unsuffixed names and 2 to 4 to the suffixed ones.
    ''' </summary>
    Private xGenLogoImage_4 As String
    Private xGenPictureImage_4 As String
    Private xUploadImage1_4 As String
    Private xUploadImage2_4 As String
    Private xUploadImage3_4 As String
    Private xUploadImage4_4 As String
    Private xUploadImage5_4 As String
    Private xUploadImage6_4 As String
    Private xUploadImage7_4 As String
    Private xUploadImage8_4 As String
    Private xUploadImage9_4 As String
    Private xUploadImage10_4 As String
    Private xUploadCustomContent_4 As String

    ''' <summary>
    ''' The _4 N block closes the upload sets and, like every N block, carries the audio pair and
    ''' the custom-content value.
    ''' </summary>
    Private xGenLogoImageN_4 As String
    Private xGenPictureImageN_4 As String
    Private xUploadImage1n_4 As String
    Private xUploadImage2n_4 As String
    Private xUploadImage3n_4 As String
    Private xUploadImage4n_4 As String
    Private xUploadImage5n_4 As String
    Private xUploadImage6n_4 As String
    Private xUploadImage7n_4 As String
    Private xUploadImage8n_4 As String
    Private xUploadImage9n_4 As String
    Private xUploadImage10n_4 As String
    Private xUploadedAudio_4 As String
    Private xUploadedAudioN_4 As String
    Private xUploadCustomContentn_4 As String

    'Region Declaring variables to be passed to

    'PassLayoutStyle
    'PassPresentSection
    'PassPresentAdType
    Private xPresentSection As String
    ''' <summary>
    ''' xPresentAdType is a separate field from xAdType, so setting one leaves the other unchanged.
    ''' </summary>
    Private xPresentAdType As String
    'PassNumberOfPanels
    Private xNumberOfPanels As Integer
    'PassAdName
    Private xAdName As String
    'PassAdType
    'PassAdType2
    'PassAdType3
    Private xAdType As String
    ''' <summary>
    ''' Ad type is stored as four scalar slots rather than an array: slot 1 has no suffix and slots
    ''' 2 to 4 carry the digit, so choosing a slot by number needs a Select Case or similar, for
    ''' example 3 maps to xAdType3.
    ''' </summary>
    Private xAdType2 As String
    Private xAdType3 As String
    Private xAdType4 As String
    'PassLayout
    Private xLayout As String
    'PassLayoutBGColor
    Private xLayoutBGColor As String
    'PassLayoutBorderThick
    Private xLayoutBorderThick As Integer
    'PassMediaType
    'PassMediaType2
    'PassMediaType3
    Private xMediaType As String
    ''' <summary>
    ''' Media type follows the same four-slot scheme as ad type, so slot n of each list is meant to
    ''' be read together with slot n of the others.
    ''' </summary>
    Private xMediaType2 As String
    Private xMediaType3 As String
    Private xMediaType4 As String
    'PassAdvertiserTitle
    Private xAdvertiserTitle As String
    'PassAdFileName
    'PassAdFileName2
    'PassAdFileName3
    Private xAdFileName As String
    ''' <summary>
    ''' File names use the same four slots; an empty slot is Nothing rather than an empty string
    ''' unless something assigns it.
    ''' </summary>
    Private xAdFileName2 As String
    Private xAdFileName3 As String
    Private xAdFileName4 As String
    'PassDisplays
    Private xDisplays As Integer
    'PassAdDuration
    Private xAdDuration As Integer
    'PassFileSize
    'PassFileSize2
    'PassFileSize3
    Private xFileSize As Integer
    ''' <summary>
    ''' File sizes are Integer, so each slot holds at most 2,147,483,647; converting a larger Long
    ''' with CInt throws OverflowException instead of wrapping.
    ''' </summary>
    Private xFileSize2 As Integer
    Private xFileSize3 As Integer
    Private xFileSize4 As Integer
    'Region Name The Variables Assoc With Template1a
    'PassDescription1
    Private xDescription1 As String
    'PassDescription2
    Private xDescription2 As String
    'PassDescription3
    Private xDescription3 As String
    'PassBusinessName
    Private xBusinessName As String
    'PassAdd1
    Private xAdd1 As String
    'PassAdd2
    Private xAdd2 As String
    'PassCity
    Private xCity As String
    'PassState
    Private xState As String
    'PassZip
    Private xZip As String
    'PassPhone
    Private xPhone As String
    'PassFax
    Private xFax As String
    'PassEmail
    Private xEmail As String
    'PassWebsite
    Private xWebsite As String
    'PassLogo
    Private xLogo As String
    'PassGraphic
    Private xGraphic As String
    'PassPageTitle
    Private xPageTitle As String
    'PassDesc1
    Private xDesc1 As String
    'PassDesc2
    Private xDesc2 As String
    'PassDesc3
    Private xDesc3 As String
    'PassDesc4
    Private xDesc4 As String
    'PassDesc5
    Private xDesc5 As String
    'PassDesc6
    Private xDesc6 As String
    'PassDesc7
    Private xDesc7 As String
    'PassDesc8
    Private xDesc8 As String
    'PassDesc9
    Private xDesc9 As String
    'PassDesc10
    Private xDesc10 As String
    'PassPrice1
    Private xPrice1 As String
    'PassPrice2
    Private xPrice2 As String
    'PassPrice3
    Private xPrice3 As String
    'PassPrice4
    Private xPrice4 As String
    'PassPrice5
    Private xPrice5 As String
    'PassPrice6
    Private xPrice6 As String
    'PassPrice7
    Private xPrice7 As String
    'PassPrice8
    Private xPrice8 As String
    'PassPrice9
    Private xPrice9 As String
    'PassPrice10
    Private xPrice10 As String
    'PassProduct1
    Private xProduct1 As String
    'PassProduct2
    Private xProduct2 As String
    'PassProduct3
    Private xProduct3 As String
    'PassProduct4
    Private xProduct4 As String
    'PassProduct5
    Private xProduct5 As String
    'PassProduct6
    Private xProduct6 As String
    'PassProduct7
    Private xProduct7 As String
    'PassProduct8
    Private xProduct8 As String
    'PassProduct9
    Private xProduct9 As String
    'PassProduct10
    Private xProduct10 As String
    'PassImage1
    Private xImage1 As String
    'PassImage2
    Private xImage2 As String
    'PassImage3
    Private xImage3 As String
    'PassImage4
    Private xImage4 As String
    'PassImage5
    Private xImage5 As String
    'PassImage6
    Private xImage6 As String
    'PassImage7
    Private xImage7 As String
    'PassImage8
    Private xImage8 As String
    'PassImage9
    Private xImage9 As String
    'PassImage10
    Private xImage10 As String
    'PassAudio1
    Private xAudio1 As String

    'PassDescription2_1
    Private xDescription2_1 As String
    'PassDescription2_2
    Private xDescription2_2 As String
    'PassDescription2_3
    Private xDescription2_3 As String
    'PassBusinessName2
    Private xBusinessName2 As String
    'PassAdd2_1
    Private xAdd2_1 As String
    'PassAdd2_2
    Private xAdd2_2 As String
    'PassCity2
    Private xCity2 As String
    'PassState2
    Private xState2 As String
    'PassZip2
    Private xZip2 As String
    'PassPhone2
    Private xPhone2 As String
    'PassFax2
    Private xFax2 As String
    'PassEmail2
    Private xEmail2 As String
    'PassWebsite2
    Private xWebsite2 As String
    'PassLogo2
    Private xLogo2 As String
    'PassGraphic2
    Private xGraphic2 As String
    'PassPageTitle2
    Private xPageTitle2 As String
    'PassDesc2_1
    Private xDesc2_1 As String
    'PassDesc2_2
    Private xDesc2_2 As String
    'PassDesc2_3
    Private xDesc2_3 As String
    'PassDesc2_4
    Private xDesc2_4 As String
    'PassDesc2_5
    Private xDesc2_5 As String
    'PassDesc2_6
    Private xDesc2_6 As String
    'PassDesc2_7
    Private xDesc2_7 As String
    'PassDesc2_8
    Private xDesc2_8 As String
    'PassDesc2_9
    Private xDesc2_9 As String
    'PassDesc2_10
    Private xDesc2_10 As String
    'PassPrice2_1
    Private xPrice2_1 As String
    'PassPrice2_2
    Private xPrice2_2 As String
    'PassPrice2_3
    Private xPrice2_3 As String
    'PassPrice2_4
    Private xPrice2_4 As String
    'PassPrice2_5
    Private xPrice2_5 As String
    'PassPrice2_6
    Private xPrice2_6 As String
    'PassPrice2_7
    Private xPrice2_7 As String
    'PassPrice2_8
    Private xPrice2_8 As String
    'PassPrice2_9
    Private xPrice2_9 As String
    'PassPrice2_10
    Private xPrice2_10 As String
    'PassProduct2_1
    Private xProduct2_1 As String
    'PassProduct2_2
    Private xProduct2_2 As String
    'PassProduct2_3
    Private xProduct2_3 As String
    'PassProduct2_4
    Private xProduct2_4 As String
    'PassProduct2_5
    Private xProduct2_5 As String
    'PassProduct2_6
    Private xProduct2_6 As String
    'PassProduct2_7
    Private xProduct2_7 As String
    'PassProduct2_8
    Private xProduct2_8 As String
    'PassProduct2_9
    Private xProduct2_9 As String
    'PassProduct2_10
    Private xProduct2_10 As String
    'PassImage2_1
    Private xImage2_1 As String
    'PassImage2_2
    Private xImage2_2 As String
    'PassImage2_3
    Private xImage2_3 As String
    'PassImage2_4
    Private xImage2_4 As String
    'PassImage2_5
    Private xImage2_5 As String
    'PassImage2_6
    Private xImage2_6 As String
    'PassImage2_7
    Private xImage2_7 As String
    'PassImage2_8
    Private xImage2_8 As String
    'PassImage2_9
    Private xImage2_9 As String
    'PassImage2_10
    Private xImage2_10 As String
    'PassAudio2_1
    Private xAudio2 As String

    'PassDescription3_1
    Private xDescription3_1 As String
    'PassDescription3_2
    Private xDescription3_2 As String
    'PassDescription3_3
    Private xDescription3_3 As String
    'PassBusinessName3
    Private xBusinessName3 As String
    'PassAdd3_1
    Private xAdd3_1 As String
    'PassAdd3_2
    Private xAdd3_2 As String
    'PassCity3
    Private xCity3 As String
    'PassState3
    Private xState3 As String
    'PassZip3
    Private xZip3 As String
    'PassPhone3
    Private xPhone3 As String
    'PassFax3
    Private xFax3 As String
    'PassEmail3
    Private xEmail3 As String
    'PassWebsite3
    Private xWebsite3 As String
    'PassLogo3
    Private xLogo3 As String
    'PassGraphic3
    Private xGraphic3 As String
    'PassPageTitle3
    Private xPageTitle3 As String
    'PassDesc3_1
    Private xDesc3_1 As String
    'PassDesc3_2
    Private xDesc3_2 As String
    'PassDesc3_3
    Private xDesc3_3 As String
    'PassDesc3_4
    Private xDesc3_4 As String
    'PassDesc3_5
    Private xDesc3_5 As String
    'PassDesc3_6
    Private xDesc3_6 As String
    'PassDesc3_7
    Private xDesc3_7 As String
    'PassDesc3_8
    Private xDesc3_8 As String
    'PassDesc3_9
    Private xDesc3_9 As String
    'PassDesc3_10
    Private xDesc3_10 As String
    'PassPrice3_1
    Private xPrice3_1 As String
    'PassPrice3_2
    Private xPrice3_2 As String
    'PassPrice3_3
    Private xPrice3_3 As String
    'PassPrice3_4
    Private xPrice3_4 As String
    'PassPrice3_5
    Private xPrice3_5 As String
    'PassPrice3_6
    Private xPrice3_6 As String
    'PassPrice3_7
    Private xPrice3_7 As String
    'PassPrice3_8
    Private xPrice3_8 As String
    'PassPrice3_9
    Private xPrice3_9 As String
    'PassPrice3_10
    Private xPrice3_10 As String
    'PassProduct3_1
    Private xProduct3_1 As String
    'PassProduct3_2
    Private xProduct3_2 As String
    'PassProduct3_3
    Private xProduct3_3 As String
    'PassProduct3_4
    Private xProduct3_4 As String
    'PassProduct3_5
    Private xProduct3_5 As String
    'PassProduct3_6
    Private xProduct3_6 As String
    'PassProduct3_7
    Private xProduct3_7 As String
    'PassProduct3_8
    Private xProduct3_8 As String
    'PassProduct3_9
    Private xProduct3_9 As String
    'PassProduct3_10
    Private xProduct3_10 As String
    'PassImage3_1
    Private xImage3_1 As String
    'PassImage3_2
    Private xImage3_2 As String
    'PassImage3_3
    Private xImage3_3 As String
    'PassImage3_4
    Private xImage3_4 As String
    'PassImage3_5
    Private xImage3_5 As String
    'PassImage3_6
    Private xImage3_6 As String
    'PassImage3_7
    Private xImage3_7 As String
    'PassImage3_8
    Private xImage3_8 As String
    'PassImage3_9
    Private xImage3_9 As String
    'PassImage3_10
    Private xImage3_10 As String
    'PassAudio3_1
    Private xAudio3 As String

    'PassDescription4_1
    Private xDescription4_1 As String
    'PassDescription4_2
    Private xDescription4_2 As String
    'PassDescription4_3
    Private xDescription4_3 As String
    'PassBusinessName4
    Private xBusinessName4 As String
    'PassAdd4_1
    Private xAdd4_1 As String
    'PassAdd4_2
    Private xAdd4_2 As String
    'PassCity4
    Private xCity4 As String
    'PassState4
    Private xState4 As String
    'PassZip4
    Private xZip4 As String
    'PassPhone4
    Private xPhone4 As String
    'PassFax4
    Private xFax4 As String
    'PassEmail4
    Private xEmail4 As String
    'PassWebsite4
    Private xWebsite4 As String
    'PassLogo4
    Private xLogo4 As String
    'PassGraphic4
    Private xGraphic4 As String
    'PassPageTitle4
    Private xPageTitle4 As String
    'PassDesc4_1
    Private xDesc4_1 As String
    'PassDesc4_2
    Private xDesc4_2 As String
    'PassDesc4_3
    Private xDesc4_3 As String
    'PassDesc4_4
    Private xDesc4_4 As String
    'PassDesc4_5
    Private xDesc4_5 As String
    'PassDesc4_6
    Private xDesc4_6 As String
    'PassDesc4_7
    Private xDesc4_7 As String
    'PassDesc4_8
    Private xDesc4_8 As String
    'PassDesc4_9
    Private xDesc4_9 As String
    'PassDesc4_10
    Private xDesc4_10 As String
    'PassPrice4_1
    Private xPrice4_1 As String
    'PassPrice4_2
    Private xPrice4_2 As String
    'PassPrice4_3
    Private xPrice4_3 As String
    'PassPrice4_4
    Private xPrice4_4 As String
    'PassPrice4_5
    Private xPrice4_5 As String
    'PassPrice4_6
    Private xPrice4_6 As String
    'PassPrice4_7
    Private xPrice4_7 As String
    'PassPrice4_8
    Private xPrice4_8 As String
    'PassPrice4_9
    Private xPrice4_9 As String
    'PassPrice4_10
    Private xPrice4_10 As String
    'PassProduct4_1
    Private xProduct4_1 As String
    'PassProduct4_2
    Private xProduct4_2 As String
    'PassProduct4_3
    Private xProduct4_3 As String
    'PassProduct4_4
    Private xProduct4_4 As String
    'PassProduct4_5
    Private xProduct4_5 As String
    'PassProduct4_6
    Private xProduct4_6 As String
    'PassProduct4_7
    Private xProduct4_7 As String
    'PassProduct4_8
    Private xProduct4_8 As String
    'PassProduct4_9
    Private xProduct4_9 As String
    'PassProduct4_10
    Private xProduct4_10 As String
    'PassImage4_1
    Private xImage4_1 As String
    'PassImage4_2
    Private xImage4_2 As String
    'PassImage4_3
    Private xImage4_3 As String
    'PassImage4_4
    Private xImage4_4 As String
    'PassImage4_5
    Private xImage4_5 As String
    'PassImage4_6
    Private xImage4_6 As String
    'PassImage4_7
    Private xImage4_7 As String
    'PassImage4_8
    Private xImage4_8 As String
    'PassImage4_9
    Private xImage4_9 As String
    'PassImage4_10
    Private xImage4_10 As String
    'PassAudio4_1
    Private xAudio4 As String
    'Region Create Content Values

    'region New Uploads

End Class
