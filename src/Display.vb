Imports System.IO
Imports Dart.PowerTCP.Ftp
Imports System.Runtime.InteropServices

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Display
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container that Windows Forms components can be added to so they are disposed together with
    ''' the form; it stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Ax controls are interop wrappers around ActiveX controls, so the matching COM control
    ''' must be registered on the machine and the form must run on an STA thread, or creating them
    ''' throws.
    ''' </summary>
    Friend WithEvents AxShockwaveFlash1 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' The first set of media controls carries no numeric suffix or the suffix 1, while the other
    ''' three sets end in 2, 3 and 4; match on both forms when searching for the first set.
    ''' </summary>
    Friend WithEvents pbShowPlaylistPicture As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this field, and assigning a new player instance to
    ''' it moves those event bindings to the new object automatically.
    ''' </summary>
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick through the message loop, so a slow handler here
    ''' delays painting and every other timer on the form until it returns.
    ''' </summary>
    Friend WithEvents LiteTextTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Shares the UI thread with the other six timers; a Tick never overlaps another Tick of any of
    ''' them.
    ''' </summary>
    Friend WithEvents DisplayTimer As System.Windows.Forms.Timer
    Friend WithEvents lblNoContent As System.Windows.Forms.Label
    ''' <summary>
    ''' Its size is also tracked in xBannerPanelW and xBannerPanelH further down, so both must be
    ''' updated together when the banner is resized.
    ''' </summary>
    Friend WithEvents BannerPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Four content panels, A to D, each sit over a matching _BG panel; the suffix letter links a
    ''' panel to its _A to _D content fields and its xDisplayPanelX width and height fields.
    ''' </summary>
    Friend WithEvents DisplayPanelA As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelB As System.Windows.Forms.Panel
    Friend WithEvents AxWindowsMediaPlayer2 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents pbShowPlaylistPicture2 As System.Windows.Forms.PictureBox
    Friend WithEvents AxShockwaveFlash2 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' WebBrowser controls read from the WinINet URL cache, which is the same cache
    ''' DeleteUrlCacheEntry below clears entries from.
    ''' </summary>
    Friend WithEvents DisplayBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents DisplayBrowser2 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' Shares its name with the xFreeDemo flag; the flag starts False until something assigns it.
    ''' </summary>
    Friend WithEvents FreeDemoTimer As System.Windows.Forms.Timer
    Friend WithEvents DisplayPanelC As System.Windows.Forms.Panel
    Friend WithEvents DisplayBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents AxWindowsMediaPlayer3 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents pbShowPlaylistPicture3 As System.Windows.Forms.PictureBox
    Friend WithEvents AxShockwaveFlash3 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents DisplayPanelD As System.Windows.Forms.Panel
    Friend WithEvents DisplayBrowser4 As System.Windows.Forms.WebBrowser
    Friend WithEvents AxWindowsMediaPlayer4 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents pbShowPlaylistPicture4 As System.Windows.Forms.PictureBox
    Friend WithEvents AxShockwaveFlash4 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' Background panels have their own width and height fields (xDisplayPanelA_BG_W and so on)
    ''' separate from the inner panel's, so the two sizes can differ.
    ''' </summary>
    Friend WithEvents DisplayPanelA_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelB_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelC_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelD_BG As System.Windows.Forms.Panel
    ''' <summary>
    ''' Works with lblTime and the xTime and xHour/xMin fields further down, all of which start
    ''' empty or zero.
    ''' </summary>
    Friend WithEvents TimeTimer As System.Windows.Forms.Timer
    Friend WithEvents lblTime As System.Windows.Forms.Label
    ''' <summary>
    ''' Its size and placement are held in the xpbDPLogo fields below rather than read back from the
    ''' control.
    ''' </summary>
    Friend WithEvents pbDPLogo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Two timers act on the logo; xDPLogoMinuteNow and xDPLogoPosition are the only logo state
    ''' kept between their ticks.
    ''' </summary>
    Friend WithEvents DPLogoTimer As System.Windows.Forms.Timer
    Friend WithEvents DPLogoPositionTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Companion picture box to pbDPLogo, with its own xpbDPText size and location fields.
    ''' </summary>
    Friend WithEvents pbDPText As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Its position is held in xlblTextXpos and xlblTextYpos, which start at 0, the panel's
    ''' top-left corner, until assigned.
    ''' </summary>
    Friend WithEvents lblText As System.Windows.Forms.Label
    ''' <summary>
    ''' Works alongside xFeedSpeed and the banner fields; any movement arithmetic built on
    ''' xFeedSpeed gives no change while that field is still 0.
    ''' </summary>
    Friend WithEvents BannerScrollTimer As System.Windows.Forms.Timer

#Region " Include Declarations "
    ''' <summary>
    ''' Starts as Nothing; reading a member of it before assignment raises NullReferenceException.
    ''' </summary>
    Dim curCulture As System.Globalization.CultureInfo

    ''' <summary>
    ''' Class-level Dim fields are Private and per instance, so each Display form has its own copy
    ''' of every value below.
    ''' </summary>
    Dim xLocUniqueID As String
    Dim xLocationName As String
    Dim xAccountType As String

    'SC Global Switch For the Showing of Displays
    Dim xDisplay_Open As Boolean
    ''' <summary>
    ''' All three switches start False until assigned.
    ''' </summary>
    Dim xShowRunClose_Open As Boolean
    Dim xFreeMessage_Open As Boolean

    'GetLocationData declarations
    Dim xScreenWidth As Integer
    ''' <summary>
    ''' Integer fields start at 0, so a size computed from these before they are loaded collapses to
    ''' zero width or height.
    ''' </summary>
    Dim xScreenHeight As Integer
    ''' <summary>
    ''' Sizes for the Lite panel, logo and text are held as separate width and height pairs, each
    ''' starting at 0.
    ''' </summary>
    Dim xLitePanelW As Integer
    Dim xLitePanelH As Integer
    Dim xLiteLogoW As Integer
    Dim xLiteLogoH As Integer
    Dim xLiteTextW As Integer
    Dim xLiteTextH As Integer
    ''' <summary>
    ''' These four flags start False, so every feature they guard stays off until location data sets
    ''' them.
    ''' </summary>
    Dim xShowRunAlert As Boolean
    Dim xShowBanner As Boolean
    Dim xFreeDemo As Boolean
    Dim xLicensed As Boolean

    ''' <summary>
    ''' Colors, font name and style are held as text, so each must be converted before it can be
    ''' assigned to a Color or Font property; a blank or malformed value fails at that conversion.
    ''' </summary>
    Dim xFeedBGColor As String
    Dim xFeedTextColor As String
    Dim xFeedFontType As String
    Dim xFeedFontStyle As String
    ''' <summary>
    ''' The font size is text while the style below is already an Integer; only the size needs
    ''' parsing.
    ''' </summary>
    Dim xFeedFontSize As String
    ''' <summary>
    ''' If cast to System.Drawing.FontStyle, the flags combine bitwise: 1 Bold, 2 Italic, 4
    ''' Underline, 8 Strikeout, so 3 means bold italic and 0 means regular.
    ''' </summary>
    Dim xFeedFontStyleInt As Integer
    ''' <summary>
    ''' Starts at 0.
    ''' </summary>
    Dim xFeedSpeed As Integer

    'SC Current Date/Time
    Dim CurrDateTime As Date
    ''' <summary>
    ''' CurrDateTime starts at Date.MinValue, and xDayOfWeek starts as Nothing, not an empty string.
    ''' </summary>
    Dim xDayOfWeek As String
    ''' <summary>
    ''' Font wraps a GDI handle and implements IDisposable, so whatever replaces this field also
    ''' becomes responsible for the instance it held.
    ''' </summary>
    Dim xTFont As Drawing.Font

    'SC Display Time
    Dim xCurrentTime As String
    ''' <summary>
    ''' Time settings other than xShowTime are strings, so size and position need converting before
    ''' use; xShowTime starts False.
    ''' </summary>
    Dim xShowTime As Boolean
    Dim xTimeStyle As String
    Dim xTimeSize As String
    Dim xTimePosition As String
    Dim xTimeFont As String
    Dim xTimeBackColor As String
    Dim xTimeTextColor As String

    ''' <summary>
    ''' Hour and minute are kept both as numbers and as text, so the two forms of each must be
    ''' written together to stay in step.
    ''' </summary>
    Dim xHour As Integer
    Dim xHourText As String
    Dim xMin As Integer
    Dim xMinText As String
    Dim xAMPM As String

    ''' <summary>
    ''' Double rather than Integer, so a font height keeps its fraction until it is turned into a
    ''' control size.
    ''' </summary>
    Dim xTimeFontHeight As Double

    ''' <summary>
    ''' Label size and location are four separate Integers, all starting at 0.
    ''' </summary>
    Dim xTimeLabelSizeX As Integer
    Dim xTimeLabelSizeY As Integer
    Dim xTimeLabelLocX As Integer
    Dim xTimeLabelLocY As Integer

    'SC Logo
    Dim xpbDPLogoHeight As Integer
    ''' <summary>
    ''' Logo and text picture box sizes and coordinates, all starting at 0.
    ''' </summary>
    Dim xpbDPLogoWidth As Integer
    Dim xpbDPLogoX As Integer
    Dim xpbDPLogoY As Integer
    Dim xpbDPTextHeight As Integer
    Dim xpbDPTextWidth As Integer
    Dim xpbDPTextX As Integer
    Dim xpbDPTextY As Integer

    ''' <summary>
    ''' A separate set of logo size and position values kept apart from the picture box set above.
    ''' </summary>
    Dim xlblDPLogoHeight As Integer
    Dim xlblDPLogoWidth As Integer
    Dim xlblDPLogoX As Integer
    Dim xlblDPLogoY As Integer

    ''' <summary>
    ''' Double, like xTimeFontHeight, so any fraction survives until conversion to an Integer size.
    ''' </summary>
    Dim xDPLogoFontHeight As Double

    ''' <summary>
    ''' Location fields separate from the xpbDPLogoX/Y pair above; both sets exist and start at 0.
    ''' </summary>
    Dim xpbDPLogoLocX As Integer
    Dim xpbDPLogoLocY As Integer
    Dim xpbDPTextLocX As Integer
    Dim xpbDPTextLocY As Integer

    Dim xlblDPLogoLocX As Integer
    Dim xlblDPLogoLocY As Integer

    ''' <summary>
    ''' Long holds a minute count well beyond the Integer range; xDPLogoPosition is text and
    ''' xDPTextisA starts False.
    ''' </summary>
    Dim xDPLogoMinuteNow As Long
    Dim xDPLogoPosition As String
    Dim xDPTextisA As Boolean

    ''' <summary>
    ''' Identifiers held as Integers; 0 is their value before any load.
    ''' </summary>
    Dim xAdSpreadID As Integer
    Dim xCampaignID As Integer
    Dim xFunctionName As String
    Dim xValue As String
    ''' <summary>
    ''' Starts as Nothing; string concatenation with &amp; treats Nothing as empty, but calling
    ''' .Length or other members on it throws.
    ''' </summary>
    Dim xMapPath As String

    'SC Clear Variables
    Dim xAdvertiserTitle As String
    ''' <summary>
    ''' Ad values for the four slots use no suffix for the first and 2, 3, 4 for the rest, unlike
    ''' the _A to _D weather and news fields.
    ''' </summary>
    Dim xAdFileName As String
    Dim xAdFileName2 As String
    Dim xAdFileName3 As String
    Dim xAdFileName4 As String
    ''' <summary>
    ''' One URL per slot, following the same no-suffix, 2, 3, 4 pattern as the file names above.
    ''' </summary>
    Dim xURL As String
    Dim xURL2 As String
    Dim xURL3 As String
    Dim xURL4 As String
    Dim xCampaignName As String
    Dim xAdName As String
    ''' <summary>
    ''' One language value per slot, held as text.
    ''' </summary>
    Dim xLanguage1 As String
    Dim xLanguage2 As String
    Dim xLanguage3 As String
    Dim xLanguage4 As String
    ''' <summary>
    ''' Each slot has both an ad type and a media type, each a separate string.
    ''' </summary>
    Dim xAdType As String
    Dim xAdType2 As String
    Dim xAdType3 As String
    Dim xAdType4 As String
    Dim xMediaType As String
    Dim xMediaType2 As String
    Dim xMediaType3 As String
    Dim xMediaType4 As String
    ''' <summary>
    ''' Integer starting at 0; any Timer.Interval set from it must be at least 1, since zero or a
    ''' negative value raises ArgumentOutOfRangeException.
    ''' </summary>
    Dim xDuration As Integer
    ''' <summary>
    ''' Template name is text and starts as Nothing.
    ''' </summary>
    Dim xTemplate As String
    ''' <summary>
    ''' Per-panel background colors held as text, one per panel letter.
    ''' </summary>
    Dim xPanelA_BGColor As String
    Dim xPanelB_BGColor As String
    Dim xPanelC_BGColor As String
    Dim xPanelD_BGColor As String
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Dim xDisplayFill As Boolean

    ''' <summary>
    ''' Layout color is text; border thickness is an Integer that starts at 0.
    ''' </summary>
    Dim xLayout As String
    Dim xLayoutBGColor As String
    Dim xLayoutBorderThick As Integer

    'Interior Info A
    Dim xDescription As String
    ''' <summary>
    ''' In the first set the trailing digit counts the item, so xDescription2 is the second
    ''' description of the first set, while xDescription2_1 below is the first description of the
    ''' second set.
    ''' </summary>
    Dim xDescription2 As String
    Dim xDescription3 As String
    Dim xBusinessName As String
    ''' <summary>
    ''' xAdd2 here is the second address line of the first set; the second set's address lines are
    ''' xAdd2_1 and xAdd2_2.
    ''' </summary>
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
    ''' <summary>
    ''' Ten description, price, product and image slots per set, numbered 1 to 10.
    ''' </summary>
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
    ''' Prices are text, so any sum or comparison needs a numeric conversion first; an empty or
    ''' non-numeric value fails that conversion.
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

    'Interior Info B
    Dim xDescription2_1 As String
    ''' <summary>
    ''' Second set: the prefix digit 2 names the set and the digit after the underscore names the
    ''' item.
    ''' </summary>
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

    'Interior Info C
    Dim xDescription3_1 As String
    ''' <summary>
    ''' Third set, using the 3_ prefix pattern.
    ''' </summary>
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

    'Interior Info D
    Dim xDescription4_1 As String
    ''' <summary>
    ''' Fourth set, using the 4_ prefix pattern.
    ''' </summary>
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

    ''' <summary>
    ''' One audio value per slot, numbered 1 to 4.
    ''' </summary>
    Dim xAudio1 As String
    Dim xAudio2 As String
    Dim xAudio3 As String
    Dim xAudio4 As String

    'News Info A
    Dim xNewsCategory1 As String
    ''' <summary>
    ''' Category, the with-image flag and the selection index come in four copies numbered 1 to 4,
    ''' while the content fields below use the letters A to D.
    ''' </summary>
    Dim xNewsCategory2 As String
    Dim xNewsCategory3 As String
    Dim xNewsCategory4 As String
    Dim xNewsWithImage1 As Boolean
    Dim xNewsWithImage2 As Boolean
    Dim xNewsWithImage3 As Boolean
    Dim xNewsWithImage4 As Boolean
    ''' <summary>
    ''' Starts at 0, the first position, not the -1 that list controls use to mean no selection.
    ''' </summary>
    Dim xNewsCategorySelectedIndex As Integer

    '   Clear News Variables
    Dim xNewsTitle As String

    ''' <summary>
    ''' Headline, body, image and image type kept per panel letter.
    ''' </summary>
    Dim xHeadline_A As String
    Dim xNewsBody_A As String
    Dim xImage_A As String
    ''' <summary>
    ''' Image type is held apart from the image value so each can be read on its own.
    ''' </summary>
    Dim xImageType_A As String

    Dim xHeadline_B As String
    Dim xNewsBody_B As String
    Dim xImage_B As String
    Dim xImageType_B As String

    Dim xHeadline_C As String
    Dim xNewsBody_C As String
    Dim xImage_C As String
    Dim xImageType_C As String

    Dim xHeadline_D As String
    Dim xNewsBody_D As String
    Dim xImage_D As String
    Dim xImageType_D As String

    'Weather, 2 SC
    Dim xWeatherZipCode1 As String
    ''' <summary>
    ''' Zip codes are strings, which keeps leading zeros that an Integer would drop: "02134" stays
    ''' five characters.
    ''' </summary>
    Dim xWeatherZipCode2 As String
    Dim xWeatherZipCode3 As String
    Dim xWeatherZipCode4 As String

    ''' <summary>
    ''' One weather type per slot, numbered 1 to 4.
    ''' </summary>
    Dim xWeatherType1 As String
    Dim xWeatherType2 As String
    Dim xWeatherType3 As String
    Dim xWeatherType4 As String

    'SC Clear Weather Current Variables
    Dim xTempF_A As String
    ''' <summary>
    ''' Current conditions per panel: Fahrenheit and Celsius temperatures, weather text, icon,
    ''' humidity, wind speed and wind direction, all as text.
    ''' </summary>
    Dim xTempC_A As String
    Dim xWx_A As String
    Dim xIcon_A As String
    Dim xRelativeHumidity_A As String
    Dim xWindSpeedMPH_A As String
    Dim xWindDirectionEng_A As String

    Dim xTempF_B As String
    Dim xTempC_B As String
    Dim xWx_B As String
    Dim xIcon_B As String
    Dim xRelativeHumidity_B As String
    Dim xWindSpeedMPH_B As String
    Dim xWindDirectionEng_B As String

    Dim xTempF_C As String
    Dim xTempC_C As String
    Dim xWx_C As String
    Dim xIcon_C As String
    Dim xRelativeHumidity_C As String
    Dim xWindSpeedMPH_C As String
    Dim xWindDirectionEng_C As String

    Dim xTempF_D As String
    Dim xTempC_D As String
    Dim xWx_D As String
    Dim xIcon_D As String
    Dim xRelativeHumidity_D As String
    Dim xWindSpeedMPH_D As String
    Dim xWindDirectionEng_D As String

    'SC Clear Short Term Variables
    Dim xDay1_A As String
    ''' <summary>
    ''' Short-term periods 1 to 7 for panel A; each period keeps day, weather text, Fahrenheit
    ''' temperature, time and icon.
    ''' </summary>
    Dim xWx1_A As String
    Dim xTempF1_A As String
    Dim xTime1_A As String
    Dim xIcon1_A As String

    Dim xDay2_A As String
    Dim xWx2_A As String
    Dim xTempF2_A As String
    Dim xTime2_A As String
    Dim xIcon2_A As String

    Dim xDay3_A As String
    Dim xWx3_A As String
    Dim xTempF3_A As String
    Dim xTime3_A As String
    Dim xIcon3_A As String

    Dim xDay4_A As String
    Dim xWx4_A As String
    Dim xTempF4_A As String
    Dim xTime4_A As String
    Dim xIcon4_A As String

    Dim xDay5_A As String
    Dim xWx5_A As String
    Dim xTempF5_A As String
    Dim xTime5_A As String
    Dim xIcon5_A As String

    Dim xDay6_A As String
    Dim xWx6_A As String
    Dim xTempF6_A As String
    Dim xTime6_A As String
    Dim xIcon6_A As String

    Dim xDay7_A As String
    Dim xWx7_A As String
    Dim xTempF7_A As String
    Dim xTime7_A As String
    Dim xIcon7_A As String

    'SC Clear Short Term Variables, aka only work with the next 7 periods
    Dim xTempC1_A As String
    ''' <summary>
    ''' Celsius values per period sit in their own block rather than beside the Fahrenheit field of
    ''' the same period.
    ''' </summary>
    Dim xTempC2_A As String
    Dim xTempC3_A As String
    Dim xTempC4_A As String
    Dim xTempC5_A As String
    Dim xTempC6_A As String
    Dim xTempC7_A As String

    'SC Clear Forecast Variables
    Dim xForecastDay1_A As String
    ''' <summary>
    ''' Seven forecast days for panel A, each with day, weather text, high and low in Fahrenheit,
    ''' and icon.
    ''' </summary>
    Dim xForecastWx1_A As String
    Dim xForecastHiF1_A As String
    Dim xForecastLoF1_A As String
    Dim xForecastIcon1_A As String

    Dim xForecastDay2_A As String
    Dim xForecastWx2_A As String
    Dim xForecastHiF2_A As String
    Dim xForecastLoF2_A As String
    Dim xForecastIcon2_A As String

    Dim xForecastDay3_A As String
    Dim xForecastWx3_A As String
    Dim xForecastHiF3_A As String
    Dim xForecastLoF3_A As String
    Dim xForecastIcon3_A As String

    Dim xForecastDay4_A As String
    Dim xForecastWx4_A As String
    Dim xForecastHiF4_A As String
    Dim xForecastLoF4_A As String
    Dim xForecastIcon4_A As String

    Dim xForecastDay5_A As String
    Dim xForecastWx5_A As String
    Dim xForecastHiF5_A As String
    Dim xForecastLoF5_A As String
    Dim xForecastIcon5_A As String

    Dim xForecastDay6_A As String
    Dim xForecastWx6_A As String
    Dim xForecastHiF6_A As String
    Dim xForecastLoF6_A As String
    Dim xForecastIcon6_A As String

    Dim xForecastDay7_A As String
    Dim xForecastWx7_A As String
    Dim xForecastHiF7_A As String
    Dim xForecastLoF7_A As String
    Dim xForecastIcon7_A As String

    ''' <summary>
    ''' Celsius highs and lows per forecast day, paired Hi then Lo for days 1 to 7.
    ''' </summary>
    Dim xForecastHiC1_A As String
    Dim xForecastLoC1_A As String
    Dim xForecastHiC2_A As String
    Dim xForecastLoC2_A As String
    Dim xForecastHiC3_A As String
    Dim xForecastLoC3_A As String
    Dim xForecastHiC4_A As String
    Dim xForecastLoC4_A As String
    Dim xForecastHiC5_A As String
    Dim xForecastLoC5_A As String
    Dim xForecastHiC6_A As String
    Dim xForecastLoC6_A As String
    Dim xForecastHiC7_A As String
    Dim xForecastLoC7_A As String

    'SC Weather B
    'SC Clear Short Term Variables
    Dim xDay1_B As String
    ''' <summary>
    ''' Panel B repeats panel A's short-term layout field for field.
    ''' </summary>
    Dim xWx1_B As String
    Dim xTempF1_B As String
    Dim xTime1_B As String
    Dim xIcon1_B As String

    Dim xDay2_B As String
    Dim xWx2_B As String
    Dim xTempF2_B As String
    Dim xTime2_B As String
    Dim xIcon2_B As String

    Dim xDay3_B As String
    Dim xWx3_B As String
    Dim xTempF3_B As String
    Dim xTime3_B As String
    Dim xIcon3_B As String

    Dim xDay4_B As String
    Dim xWx4_B As String
    Dim xTempF4_B As String
    Dim xTime4_B As String
    Dim xIcon4_B As String

    Dim xDay5_B As String
    Dim xWx5_B As String
    Dim xTempF5_B As String
    Dim xTime5_B As String
    Dim xIcon5_B As String

    Dim xDay6_B As String
    Dim xWx6_B As String
    Dim xTempF6_B As String
    Dim xTime6_B As String
    Dim xIcon6_B As String

    Dim xDay7_B As String
    Dim xWx7_B As String
    Dim xTempF7_B As String
    Dim xTime7_B As String
    Dim xIcon7_B As String

    'SC Clear Short Term Variables, aka only work with the next 7 periods
    Dim xTempC1_B As String
    Dim xTempC2_B As String
    Dim xTempC3_B As String
    Dim xTempC4_B As String
    Dim xTempC5_B As String
    Dim xTempC6_B As String
    Dim xTempC7_B As String

    'SC Clear Forecast Variables
    Dim xForecastDay1_B As String
    Dim xForecastWx1_B As String
    Dim xForecastHiF1_B As String
    Dim xForecastLoF1_B As String
    Dim xForecastIcon1_B As String

    Dim xForecastDay2_B As String
    Dim xForecastWx2_B As String
    Dim xForecastHiF2_B As String
    Dim xForecastLoF2_B As String
    Dim xForecastIcon2_B As String

    Dim xForecastDay3_B As String
    Dim xForecastWx3_B As String
    Dim xForecastHiF3_B As String
    Dim xForecastLoF3_B As String
    Dim xForecastIcon3_B As String

    Dim xForecastDay4_B As String
    Dim xForecastWx4_B As String
    Dim xForecastHiF4_B As String
    Dim xForecastLoF4_B As String
    Dim xForecastIcon4_B As String

    Dim xForecastDay5_B As String
    Dim xForecastWx5_B As String
    Dim xForecastHiF5_B As String
    Dim xForecastLoF5_B As String
    Dim xForecastIcon5_B As String

    Dim xForecastDay6_B As String
    Dim xForecastWx6_B As String
    Dim xForecastHiF6_B As String
    Dim xForecastLoF6_B As String
    Dim xForecastIcon6_B As String

    Dim xForecastDay7_B As String
    Dim xForecastWx7_B As String
    Dim xForecastHiF7_B As String
    Dim xForecastLoF7_B As String
    Dim xForecastIcon7_B As String

    ''' <summary>
    ''' Panel B's Celsius highs and lows, the same pairs as panel A's.
    ''' </summary>
    Dim xForecastHiC1_B As String
    Dim xForecastLoC1_B As String

    Dim xForecastHiC2_B As String
    Dim xForecastLoC2_B As String
    Dim xForecastHiC3_B As String
    Dim xForecastLoC3_B As String
    Dim xForecastHiC4_B As String
    Dim xForecastLoC4_B As String
    Dim xForecastHiC5_B As String
    Dim xForecastLoC5_B As String
    Dim xForecastHiC6_B As String
    Dim xForecastLoC6_B As String
    Dim xForecastHiC7_B As String
    Dim xForecastLoC7_B As String

    'SC Weather C
    'SC Clear Short Term Variables
    Dim xDay1_C As String
    ''' <summary>
    ''' Panel C repeats the same short-term, Celsius and forecast layout.
    ''' </summary>
    Dim xWx1_C As String
    Dim xTempF1_C As String
    Dim xTime1_C As String
    Dim xIcon1_C As String

    Dim xDay2_C As String
    Dim xWx2_C As String
    Dim xTempF2_C As String
    Dim xTime2_C As String
    Dim xIcon2_C As String

    Dim xDay3_C As String
    Dim xWx3_C As String
    Dim xTempF3_C As String
    Dim xTime3_C As String
    Dim xIcon3_C As String

    Dim xDay4_C As String
    Dim xWx4_C As String
    Dim xTempF4_C As String
    Dim xTime4_C As String
    Dim xIcon4_C As String

    Dim xDay5_C As String
    Dim xWx5_C As String
    Dim xTempF5_C As String
    Dim xTime5_C As String
    Dim xIcon5_C As String

    Dim xDay6_C As String
    Dim xWx6_C As String
    Dim xTempF6_C As String
    Dim xTime6_C As String
    Dim xIcon6_C As String

    Dim xDay7_C As String
    Dim xWx7_C As String
    Dim xTempF7_C As String
    Dim xTime7_C As String
    Dim xIcon7_C As String

    'SC Clear Short Term Variables, aka only work with the next 7 periods
    Dim xTempC1_C As String
    Dim xTempC2_C As String
    Dim xTempC3_C As String
    Dim xTempC4_C As String
    Dim xTempC5_C As String
    Dim xTempC6_C As String
    Dim xTempC7_C As String

    'SC Clear Forecast Variables
    Dim xForecastDay1_C As String
    Dim xForecastWx1_C As String
    Dim xForecastHiF1_C As String
    Dim xForecastLoF1_C As String
    Dim xForecastIcon1_C As String

    Dim xForecastDay2_C As String
    Dim xForecastWx2_C As String
    Dim xForecastHiF2_C As String
    Dim xForecastLoF2_C As String
    Dim xForecastIcon2_C As String

    Dim xForecastDay3_C As String
    Dim xForecastWx3_C As String
    Dim xForecastHiF3_C As String
    Dim xForecastLoF3_C As String
    Dim xForecastIcon3_C As String

    Dim xForecastDay4_C As String
    Dim xForecastWx4_C As String
    Dim xForecastHiF4_C As String
    Dim xForecastLoF4_C As String
    Dim xForecastIcon4_C As String

    Dim xForecastDay5_C As String
    Dim xForecastWx5_C As String
    Dim xForecastHiF5_C As String
    Dim xForecastLoF5_C As String
    Dim xForecastIcon5_C As String

    Dim xForecastDay6_C As String
    Dim xForecastWx6_C As String
    Dim xForecastHiF6_C As String
    Dim xForecastLoF6_C As String
    Dim xForecastIcon6_C As String

    Dim xForecastDay7_C As String
    Dim xForecastWx7_C As String
    Dim xForecastHiF7_C As String
    Dim xForecastLoF7_C As String
    Dim xForecastIcon7_C As String


    Dim xForecastHiC1_C As String
    Dim xForecastLoC1_C As String
    Dim xForecastHiC2_C As String
    Dim xForecastLoC2_C As String
    Dim xForecastHiC3_C As String
    Dim xForecastLoC3_C As String
    Dim xForecastHiC4_C As String
    Dim xForecastLoC4_C As String
    Dim xForecastHiC5_C As String
    Dim xForecastLoC5_C As String
    Dim xForecastHiC6_C As String
    Dim xForecastLoC6_C As String
    Dim xForecastHiC7_C As String
    Dim xForecastLoC7_C As String

    'SC Weather D
    'SC Clear Short Term Variables
    Dim xDay1_D As String
    ''' <summary>
    ''' Panel D repeats the same short-term, Celsius and forecast layout.
    ''' </summary>
    Dim xWx1_D As String
    Dim xTempF1_D As String
    Dim xTime1_D As String
    Dim xIcon1_D As String

    Dim xDay2_D As String
    Dim xWx2_D As String
    Dim xTempF2_D As String
    Dim xTime2_D As String
    Dim xIcon2_D As String

    Dim xDay3_D As String
    Dim xWx3_D As String
    Dim xTempF3_D As String
    Dim xTime3_D As String
    Dim xIcon3_D As String

    Dim xDay4_D As String
    Dim xWx4_D As String
    Dim xTempF4_D As String
    Dim xTime4_D As String
    Dim xIcon4_D As String

    Dim xDay5_D As String
    Dim xWx5_D As String
    Dim xTempF5_D As String
    Dim xTime5_D As String
    Dim xIcon5_D As String

    Dim xDay6_D As String
    Dim xWx6_D As String
    Dim xTempF6_D As String
    Dim xTime6_D As String
    Dim xIcon6_D As String

    Dim xDay7_D As String
    Dim xWx7_D As String
    Dim xTempF7_D As String
    Dim xTime7_D As String
    Dim xIcon7_D As String

    'SC Clear Short Term Variables, aka only work with the next 7 periods
    Dim xTempC1_D As String
    Dim xTempC2_D As String
    Dim xTempC3_D As String
    Dim xTempC4_D As String
    Dim xTempC5_D As String
    Dim xTempC6_D As String
    Dim xTempC7_D As String

    'SC Clear Forecast Variables
    Dim xForecastDay1_D As String
    Dim xForecastWx1_D As String
    Dim xForecastHiF1_D As String
    Dim xForecastLoF1_D As String
    Dim xForecastIcon1_D As String

    Dim xForecastDay2_D As String
    Dim xForecastWx2_D As String
    Dim xForecastHiF2_D As String
    Dim xForecastLoF2_D As String
    Dim xForecastIcon2_D As String

    Dim xForecastDay3_D As String
    Dim xForecastWx3_D As String
    Dim xForecastHiF3_D As String
    Dim xForecastLoF3_D As String
    Dim xForecastIcon3_D As String

    Dim xForecastDay4_D As String
    Dim xForecastWx4_D As String
    Dim xForecastHiF4_D As String
    Dim xForecastLoF4_D As String
    Dim xForecastIcon4_D As String

    Dim xForecastDay5_D As String
    Dim xForecastWx5_D As String
    Dim xForecastHiF5_D As String
    Dim xForecastLoF5_D As String
    Dim xForecastIcon5_D As String

    Dim xForecastDay6_D As String
    Dim xForecastWx6_D As String
    Dim xForecastHiF6_D As String
    Dim xForecastLoF6_D As String
    Dim xForecastIcon6_D As String

    Dim xForecastDay7_D As String
    Dim xForecastWx7_D As String
    Dim xForecastHiF7_D As String
    Dim xForecastLoF7_D As String
    Dim xForecastIcon7_D As String


    Dim xForecastHiC1_D As String
    Dim xForecastLoC1_D As String
    Dim xForecastHiC2_D As String
    Dim xForecastLoC2_D As String
    Dim xForecastHiC3_D As String
    Dim xForecastLoC3_D As String
    Dim xForecastHiC4_D As String
    Dim xForecastLoC4_D As String
    Dim xForecastHiC5_D As String
    Dim xForecastLoC5_D As String
    Dim xForecastHiC6_D As String
    Dim xForecastLoC6_D As String
    Dim xForecastHiC7_D As String
    Dim xForecastLoC7_D As String

    ''' <summary>
    ''' InStr returns a 1-based position and 0 when nothing is found, while String.IndexOf is
    ''' 0-based and returns -1: for "abc" and "c" they give 3 and 2.
    ''' </summary>
    Dim HtmlSource As String
    Dim xInStringPos As Integer

    'XML File Variables
    'SC From RSS.com, LocationData
    Dim xLocationID As Integer
    ''' <summary>
    ''' Location details for the working set; the time-zone value is an Integer, the rest are text.
    ''' </summary>
    Dim xName As String
    Dim xCountry As String
    Dim xTZ As Integer
    Dim xTZname As String


    ''' <summary>
    ''' Astro values for two days, numbered 1 and 2, mostly held as text.
    ''' </summary>
    Dim xAstroPeriodDay1 As String

    Dim xAstroDate1 As String
    Dim xSunrise1 As String
    Dim xSunset1 As String

    Dim xMoonrise1 As String
    Dim xMoonset1 As String

    Dim xMoonIllum1 As String
    ''' <summary>
    ''' Integer, so non-numeric source text fails on conversion into it.
    ''' </summary>
    Dim xMoonAge1 As Integer
    Dim xMoonPhase1 As String
    Dim xMoonIcon1 As String

    Dim xAstroPeriodDay2 As String

    Dim xAstroDate2 As String
    Dim xSunrise2 As String

    Dim xSunset2 As String
    Dim xMoonrise2 As String
    Dim xMoonset2 As String

    Dim xMoonIllum2 As String
    Dim xMoonAge2 As Integer
    Dim xMoonPhase2 As String
    ''' <summary>
    ''' An Integer, unlike xMoonIcon1, which is a String, so the same kind of value goes through
    ''' different conversions for the two days.
    ''' </summary>
    Dim xMoonIcon2 As Integer

    'SC Current Weather Variables
    Dim xWxObStationID As String
    ''' <summary>
    ''' Unsuffixed current-condition values form one shared set holding a single reading at a time,
    ''' with Celsius and Fahrenheit kept side by side.
    ''' </summary>
    Dim xTempC As String
    Dim xTempF As String
    Dim xApparentC As String
    Dim xApparentF As String
    Dim xDewPointC As String
    Dim xDewPointF As String
    Dim xRelativeHumidity As String

    ''' <summary>
    ''' Wind speed is kept in both knots and miles per hour, and direction both raw and as English
    ''' text.
    ''' </summary>
    Dim xWindSpeedKnots As String
    Dim xWindSpeedMPH As String

    Dim xWindDirection As String
    Dim xWindDirectionEng As String

    Dim xWindGustKnots As String
    Dim xWindGustMPH As String
    ''' <summary>
    ''' Pressure in two units, visibility in three forms, all as text.
    ''' </summary>
    Dim xPressureMB As String
    Dim xPressureIN As String
    Dim xWx As String

    Dim xIcon As String
    Dim xVisibility As String
    Dim xVisibilityKM As String
    Dim xVisibilityMI As String

    ''' <summary>
    ''' Integer tops out at 2,147,483,647; converting a larger value into it raises
    ''' OverflowException.
    ''' </summary>
    Dim xReportEpoch As Integer
    Dim xReportDate As String

    'SC Short Term Vars
    Dim xWxShortTermID As String
    ''' <summary>
    ''' Short-term working set has eight numbered periods, each with an Integer interval and an
    ''' Integer epoch plus text values for the rest.
    ''' </summary>
    Dim xSTPeriodinterval1 As Integer
    Dim xEpoch1 As Integer
    Dim xDay1 As String
    Dim xDate1 As String
    Dim xTime1 As String
    Dim xWx1 As String
    Dim xIcon1 As String
    Dim xTempC1 As String
    Dim xTempF1 As String
    ''' <summary>
    ''' Pop and both QPF units are text, one of each per period.
    ''' </summary>
    Dim xPop1 As String
    Dim xQPFmm1 As String
    Dim xQPFin1 As String
    Dim xDewPointC1 As String
    Dim xDewPointF1 As String
    Dim xRelativeHumidity1 As String
    Dim xWindSpeedKnots1 As String
    Dim xWindSpeedMPH1 As String
    Dim xWindDirectionEng1 As String

    Dim xSTPeriodinterval2 As Integer
    Dim xEpoch2 As Integer
    Dim xDay2 As String
    Dim xDate2 As String
    Dim xTime2 As String
    Dim xWx2 As String
    Dim xIcon2 As String
    Dim xTempC2 As String
    Dim xTempF2 As String
    Dim xPop2 As String
    Dim xQPFmm2 As String
    Dim xQPFin2 As String
    Dim xDewPointC2 As String
    Dim xDewPointF2 As String
    Dim xRelativeHumidity2 As String
    Dim xWindSpeedKnots2 As String
    Dim xWindSpeedMPH2 As String
    Dim xWindDirectionEng2 As String

    Dim xSTPeriodinterval3 As Integer
    Dim xEpoch3 As Integer
    Dim xDay3 As String
    Dim xDate3 As String
    Dim xTime3 As String
    Dim xWx3 As String
    Dim xIcon3 As String
    Dim xTempC3 As String
    Dim xTempF3 As String
    Dim xPop3 As String
    Dim xQPFmm3 As String
    Dim xQPFin3 As String
    Dim xDewPointC3 As String
    Dim xDewPointF3 As String
    Dim xRelativeHumidity3 As String
    Dim xWindSpeedKnots3 As String
    Dim xWindSpeedMPH3 As String
    Dim xWindDirectionEng3 As String

    Dim xSTPeriodinterval4 As Integer
    Dim xEpoch4 As Integer
    Dim xDay4 As String
    Dim xDate4 As String
    Dim xTime4 As String
    Dim xWx4 As String
    Dim xIcon4 As String
    Dim xTempC4 As String
    Dim xTempF4 As String
    Dim xPop4 As String
    Dim xQPFmm4 As String
    Dim xQPFin4 As String
    Dim xDewPointC4 As String
    Dim xDewPointF4 As String
    Dim xRelativeHumidity4 As String
    Dim xWindSpeedKnots4 As String
    Dim xWindSpeedMPH4 As String
    Dim xWindDirectionEng4 As String

    Dim xSTPeriodinterval5 As Integer
    Dim xEpoch5 As Integer
    Dim xDay5 As String
    Dim xDate5 As String
    Dim xTime5 As String
    Dim xWx5 As String
    Dim xIcon5 As String
    Dim xTempC5 As String
    Dim xTempF5 As String
    Dim xPop5 As String
    Dim xQPFmm5 As String
    Dim xQPFin5 As String
    Dim xDewPointC5 As String
    Dim xDewPointF5 As String
    Dim xRelativeHumidity5 As String
    Dim xWindSpeedKnots5 As String
    Dim xWindSpeedMPH5 As String
    Dim xWindDirectionEng5 As String

    Dim xSTPeriodinterval6 As Integer
    Dim xEpoch6 As Integer
    Dim xDay6 As String
    Dim xDate6 As String
    Dim xTime6 As String
    Dim xWx6 As String
    Dim xIcon6 As String
    Dim xTempC6 As String
    Dim xTempF6 As String
    Dim xPop6 As String
    Dim xQPFmm6 As String
    Dim xQPFin6 As String
    Dim xDewPointC6 As String
    Dim xDewPointF6 As String
    Dim xRelativeHumidity6 As String
    Dim xWindSpeedKnots6 As String
    Dim xWindSpeedMPH6 As String
    Dim xWindDirectionEng6 As String

    Dim xSTPeriodinterval7 As Integer
    Dim xEpoch7 As Integer
    Dim xDay7 As String
    Dim xDate7 As String
    Dim xTime7 As String
    Dim xWx7 As String
    Dim xIcon7 As String
    Dim xTempC7 As String
    Dim xTempF7 As String
    Dim xPop7 As String
    Dim xQPFmm7 As String
    Dim xQPFin7 As String
    Dim xDewPointC7 As String
    Dim xDewPointF7 As String
    Dim xRelativeHumidity7 As String
    Dim xWindSpeedKnots7 As String
    Dim xWindSpeedMPH7 As String
    Dim xWindDirectionEng7 As String

    ''' <summary>
    ''' Period 8 exists only in this working set; the per-panel short-term copies stop at period 7.
    ''' </summary>
    Dim xSTPeriodinterval8 As Integer
    Dim xEpoch8 As Integer
    Dim xDay8 As String
    Dim xDate8 As String
    Dim xTime8 As String
    Dim xWx8 As String
    Dim xIcon8 As String
    Dim xTempC8 As String
    Dim xTempF8 As String
    Dim xPop8 As String
    Dim xQPFmm8 As String
    Dim xQPFin8 As String
    Dim xDewPointC8 As String
    Dim xDewPointF8 As String
    Dim xRelativeHumidity8 As String
    Dim xWindSpeedKnots8 As String
    Dim xWindSpeedMPH8 As String
    Dim xWindDirectionEng8 As String

    'SC Forecast Vars 
    Dim xWxForecastID As String
    ''' <summary>
    ''' Forecast working set has seven periods, each with an Integer interval and text for day,
    ''' date, weather, icon, highs, lows and Pop.
    ''' </summary>
    Dim xFPeriodinterval1 As Integer
    Dim xForecastDay1 As String
    Dim xForecastDate1 As String
    Dim xForecastWx1 As String
    Dim xForecastIcon1 As String
    Dim xForecastHiF1 As String
    Dim xForecastHiC1 As String
    Dim xForecastLoF1 As String
    Dim xForecastLoC1 As String
    Dim xForecastPop1 As String

    Dim xFPeriodinterval2 As Integer
    Dim xForecastDay2 As String
    Dim xForecastDate2 As String
    Dim xForecastWx2 As String
    Dim xForecastIcon2 As String
    Dim xForecastHiF2 As String
    Dim xForecastHiC2 As String
    Dim xForecastLoF2 As String
    Dim xForecastLoC2 As String
    Dim xForecastPop2 As String

    Dim xFPeriodinterval3 As Integer
    Dim xForecastDay3 As String
    Dim xForecastDate3 As String
    Dim xForecastWx3 As String
    Dim xForecastIcon3 As String
    Dim xForecastHiF3 As String
    Dim xForecastHiC3 As String
    Dim xForecastLoF3 As String
    Dim xForecastLoC3 As String
    Dim xForecastPop3 As String

    Dim xFPeriodinterval4 As Integer
    Dim xForecastDay4 As String
    Dim xForecastDate4 As String
    Dim xForecastWx4 As String
    Dim xForecastIcon4 As String
    Dim xForecastHiF4 As String
    Dim xForecastHiC4 As String
    Dim xForecastLoF4 As String
    Dim xForecastLoC4 As String
    Dim xForecastPop4 As String

    Dim xFPeriodinterval5 As Integer
    Dim xForecastDay5 As String
    Dim xForecastDate5 As String
    Dim xForecastWx5 As String
    Dim xForecastIcon5 As String
    Dim xForecastHiF5 As String
    Dim xForecastHiC5 As String
    Dim xForecastLoF5 As String
    Dim xForecastLoC5 As String
    Dim xForecastPop5 As String

    Dim xFPeriodinterval6 As Integer
    Dim xForecastDay6 As String
    Dim xForecastDate6 As String
    Dim xForecastWx6 As String
    Dim xForecastIcon6 As String
    Dim xForecastHiF6 As String
    Dim xForecastHiC6 As String
    Dim xForecastLoF6 As String
    Dim xForecastLoC6 As String
    Dim xForecastPop6 As String

    Dim xFPeriodinterval7 As Integer
    Dim xForecastDay7 As String
    Dim xForecastDate7 As String
    Dim xForecastWx7 As String
    Dim xForecastIcon7 As String
    Dim xForecastHiF7 As String
    Dim xForecastHiC7 As String
    Dim xForecastLoF7 As String
    Dim xForecastLoC7 As String
    Dim xForecastPop7 As String

    'SC Horoscope Variables
    Dim xHoroscopeType1 As String
    ''' <summary>
    ''' One horoscope type per slot, numbered 1 to 4.
    ''' </summary>
    Dim xHoroscopeType2 As String
    Dim xHoroscopeType3 As String
    Dim xHoroscopeType4 As String

    'SC Horoscope A
    Dim xStarSign_A As String
    ''' <summary>
    ''' Panel A's horoscope: the chosen sign, a date and one text field for each of the twelve
    ''' signs.
    ''' </summary>
    Dim xHoroscopeDate_A As String
    Dim xAries_A As String
    Dim xTaurus_A As String
    Dim xGemini_A As String
    Dim xCancer_A As String
    Dim xLeo_A As String
    Dim xVirgo_A As String
    Dim xLibra_A As String
    Dim xScorpio_A As String
    Dim xSagittarius_A As String
    Dim xCapricorn_A As String
    Dim xAquarius_A As String
    Dim xPisces_A As String

    'SC Horoscope B
    Dim xStarSign_B As String
    ''' <summary>
    ''' Panel B's horoscope, the same thirteen-plus-date layout as panel A.
    ''' </summary>
    Dim xHoroscopeDate_B As String
    Dim xAries_B As String
    Dim xTaurus_B As String
    Dim xGemini_B As String
    Dim xCancer_B As String
    Dim xLeo_B As String
    Dim xVirgo_B As String
    Dim xLibra_B As String
    Dim xScorpio_B As String
    Dim xSagittarius_B As String
    Dim xCapricorn_B As String
    Dim xAquarius_B As String
    Dim xPisces_B As String

    'SC Horoscope C
    Dim xStarSign_C As String
    ''' <summary>
    ''' Panel C's horoscope, same layout.
    ''' </summary>
    Dim xHoroscopeDate_C As String
    Dim xAries_C As String
    Dim xTaurus_C As String
    Dim xGemini_C As String
    Dim xCancer_C As String
    Dim xLeo_C As String
    Dim xVirgo_C As String
    Dim xLibra_C As String
    Dim xScorpio_C As String
    Dim xSagittarius_C As String
    Dim xCapricorn_C As String
    Dim xAquarius_C As String
    Dim xPisces_C As String

    'SC Horoscope D
    Dim xStarSign_D As String
    ''' <summary>
    ''' Panel D's horoscope, same layout.
    ''' </summary>
    Dim xHoroscopeDate_D As String
    Dim xAries_D As String
    Dim xTaurus_D As String
    Dim xGemini_D As String
    Dim xCancer_D As String
    Dim xLeo_D As String
    Dim xVirgo_D As String
    Dim xLibra_D As String
    Dim xScorpio_D As String
    Dim xSagittarius_D As String
    Dim xCapricorn_D As String
    Dim xAquarius_D As String
    Dim xPisces_D As String

    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Dim ShowBannerNow As Boolean

    ''' <summary>
    ''' Banner sources held as text; their lengths and row counts below are separate Integers, so
    ''' they must be refreshed whenever the text changes.
    ''' </summary>
    Dim xRSSNewsFeed As String
    Dim xCustomMessage As String
    Dim xBannerDisplay As String
    ''' <summary>
    ''' All four counts start at 0.
    ''' </summary>
    Dim xBannerLength As Integer
    Dim xCustomMessageRows As Integer
    Dim xRSSFeedRows As Integer
    Dim xCustomMessageLength As Integer
    Dim xRSSFeedLength As Integer

    ''' <summary>
    ''' Cached banner panel size, kept apart from BannerPanel's own Size.
    ''' </summary>
    Dim xBannerPanelW As Integer
    Dim xBannerPanelH As Integer

    ''' <summary>
    ''' Starts at the origin, 0 and 0.
    ''' </summary>
    Dim xlblTextXpos As Integer
    Dim xlblTextYpos As Integer

    ''' <summary>
    ''' Another Font instance with the same IDisposable ownership as xTFont.
    ''' </summary>
    Dim xFont As Drawing.Font
    ''' <summary>
    ''' SizeF holds Single values; CInt and implicit conversion to the Integer width and height
    ''' round half to even, so 120.5 becomes 120 and 121.5 becomes 122.
    ''' </summary>
    Dim xBannerSize As SizeF
    Dim xBannerWidth As Integer
    Dim xBannerHeight As Integer

    ''' <summary>
    ''' Starts at 0.
    ''' </summary>
    Dim xBannerTime As Integer

    ''' <summary>
    ''' Each panel letter has an outer background size and an inner panel size, eight Integers per
    ''' pair of panels, all starting at 0.
    ''' </summary>
    Dim xDisplayPanelA_BG_W As Integer
    Dim xDisplayPanelA_BG_H As Integer

    Dim xDisplayPanelA_W As Integer
    Dim xDisplayPanelA_H As Integer

    Dim xDisplayPanelB_BG_W As Integer
    Dim xDisplayPanelB_BG_H As Integer

    Dim xDisplayPanelB_W As Integer
    Dim xDisplayPanelB_H As Integer

    Dim xDisplayPanelC_BG_W As Integer
    Dim xDisplayPanelC_BG_H As Integer

    Dim xDisplayPanelC_W As Integer
    Dim xDisplayPanelC_H As Integer

    Dim xDisplayPanelD_BG_W As Integer
    Dim xDisplayPanelD_BG_H As Integer

    Dim xDisplayPanelD_W As Integer
    Dim xDisplayPanelD_H As Integer

    ''' <summary>
    ''' Both start at 0.
    ''' </summary>
    Dim xShowPanels As Integer
    Dim xDisplayScreen As Integer

    ''' <summary>
    ''' SetWindowPos flags, combined with Or: &amp;H80 is 128 and hides the window, &amp;H40 is 64
    ''' and shows it.
    ''' </summary>
    Public Const SWP_HIDEWINDOW As Integer = &H80
    Public Const SWP_SHOWWINDOW As Integer = &H40

    ''' <summary>
    ''' Declare procedures inside a class are Shared and Public by default; FindWindowA takes ANSI
    ''' strings, matches top-level windows by class name and title, accepts Nothing for either to
    ''' match any, and returns 0 when no window matches.
    ''' </summary>
    Declare Function FindWindow Lib "user32" Alias _
      "FindWindowA" (ByVal lpClassName As String, _
        ByVal lpWindowName As String) As Integer

    ''' <summary>
    ''' Unless SWP_NOMOVE (&amp;H2) and SWP_NOSIZE (&amp;H1) are also Or'ed into wFlags, x, y, cx
    ''' and cy are applied, so a call with zeros and only SWP_HIDEWINDOW also shrinks the window to
    ''' 0 by 0 at the origin; a zero return means failure.
    ''' </summary>
    Declare Function SetWindowPos Lib "user32" _
        (ByVal hwnd As Integer, _
        ByVal hWndInsertAfter As Integer, ByVal x As Integer, _
        ByVal y As Integer, ByVal cx As Integer, _
        ByVal cy As Integer, ByVal wFlags As Integer) As Integer

    ''' <summary>
    ''' Removes the named URL from the WinINet cache so the next WebBrowser navigation to it fetches
    ''' a fresh copy; it returns 0 when the entry is not in the cache or cannot be removed.
    ''' </summary>
    Declare Function DeleteUrlCacheEntry Lib "wininet.dll" Alias _
   "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Integer

#End Region

End Class
