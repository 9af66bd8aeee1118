' Holds the designer-managed half of a Windows Forms window that can show up to four content areas
' at once, declaring their embedded controls and flat storage fields for ads, news, weather,
' horoscopes and a scrolling banner. Three control groups (background panel, inner panel, web
' browser, Windows Media Player, picture box and Shockwave Flash) repeat for areas B, C and D.
' Each logical value exists as four separate fields, either unsuffixed or 1, then 2, 3 and 4, or
' _A to _D, so a change to one area's handling has to be repeated in its three siblings. A shared
' weather block (observation, eight short-term periods, seven forecast days, astronomy) sits
' beside smaller per-area copies. No field has an initializer, so every String starts as Nothing,
' every Integer as 0, every Boolean as False and the DateTime as DateTime.MinValue, and the only
' callable member is the DeleteUrlCacheEntry import from wininet.dll.
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Management
Imports ixsaVex.LoginForm

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Together with AxShockwaveFlash1, this is the unsuffixed member of a group repeated below
    ''' with suffix 2 for panel B, 3 for C and 4 for D. Because these fields are Friend WithEvents,
    ''' assigning a new control to one detaches any Handles-clause handlers from the old control and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents pbShowPlaylistPicture As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' An AxHost wrapper around the Shockwave Flash ActiveX control. Like every Ax field here, it
    ''' can only be created where the control's COM class is registered, and its OCX properties
    ''' throw InvalidActiveXStateException if read before the control's handle exists.
    ''' </summary>
    Friend WithEvents AxShockwaveFlash1 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' The _BG panel and the plain panel of each letter come in pairs, matching the
    ''' xDisplayPanelB_BG_W/_H and xDisplayPanelB_W/_H size fields further down, so a layout change
    ''' for area B touches both controls and both size pairs.
    ''' </summary>
    Friend WithEvents DisplayPanelB_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelB As System.Windows.Forms.Panel
    ''' <summary>
    ''' A WebBrowser uses the Internet Explorer engine, which reads and fills the same WinINet cache
    ''' that DeleteUrlCacheEntry clears. Removing a URL's entry before navigating makes the next
    ''' load fetch it again instead of reusing the cached copy.
    ''' </summary>
    Friend WithEvents DisplayBrowser2 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' This player is numbered 2 while its panel is lettered B; 3 pairs with C and 4 with D the
    ''' same way.
    ''' </summary>
    Friend WithEvents AxWindowsMediaPlayer2 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents pbShowPlaylistPicture2 As System.Windows.Forms.PictureBox
    Friend WithEvents AxShockwaveFlash2 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' Area C's group repeats area B's layout exactly: background panel, inner panel, browser,
    ''' media player, picture box and Flash control, each carrying C or 3.
    ''' </summary>
    Friend WithEvents DisplayPanelC_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelC As System.Windows.Forms.Panel
    Friend WithEvents DisplayBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents AxWindowsMediaPlayer3 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents pbShowPlaylistPicture3 As System.Windows.Forms.PictureBox
    Friend WithEvents AxShockwaveFlash3 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' Area D's group is the fourth and last. It uses the same six control types, suffixed D or 4.
    ''' </summary>
    Friend WithEvents DisplayPanelD_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelD As System.Windows.Forms.Panel
    Friend WithEvents DisplayBrowser4 As System.Windows.Forms.WebBrowser
    Friend WithEvents AxWindowsMediaPlayer4 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents pbShowPlaylistPicture4 As System.Windows.Forms.PictureBox
    Friend WithEvents AxShockwaveFlash4 As AxShockwaveFlashObjects.AxShockwaveFlash

    'Notes: www maps weather

    'Note:  Variables usually ending with "_A", "_B", "_C" and "_D" represent 1 of 4 possible content that can show simultaneously. 
    'Initial value for each of the 4 content will begin with the suffix "_then the Letter "A" to the Initial value...

    Private curCulture As System.Globalization.CultureInfo

    ''' <summary>
    ''' Like every String field in this class, this starts as Nothing. VB's = operator treats
    ''' Nothing as equal to an empty string, but calling an instance member such as .Length or .Trim
    ''' on it throws NullReferenceException.
    ''' </summary>
    Private xLocUniqueID As String

    Private xLocationName As String
    Private xAccountType As String
    ''' <summary>
    ''' These three independent flags all start False. Nothing in the declarations ties them
    ''' together, so more than one can be True at the same time unless the code that sets one clears
    ''' the others.
    ''' </summary>
    Private xDisplay_Open As Boolean
    Private xShowRunClose_Open As Boolean
    Private xFreeMessage_Open As Boolean
    ''' <summary>
    ''' Pixel sizes start at 0. Before assignment, xScreenWidth \ 2 is simply 0, but 100 /
    ''' xScreenWidth gives Infinity, because / on Integers produces a Double, and 100 \ xScreenWidth
    ''' throws DivideByZeroException.
    ''' </summary>
    Private xScreenWidth As Integer
    Private xScreenHeight As Integer
    ''' <summary>
    ''' The Lite panel, logo and text each have their own width and height, six Integers in all, and
    ''' each stays 0 until assigned.
    ''' </summary>
    Private xLitePanelW As Integer
    Private xLitePanelH As Integer
    Private xLiteLogoW As Integer
    Private xLiteLogoH As Integer
    Private xLiteTextW As Integer
    Private xLiteTextH As Integer

    Private xShowRunAlert As Boolean
    Private xShowBanner As Boolean
    ''' <summary>
    ''' These two separate Booleans can represent all four combinations, and both start False.
    ''' </summary>
    Private xFreeDemo As Boolean
    Private xLicensed As Boolean
    ''' <summary>
    ''' Feed colors are kept as text, so whatever reads them must convert them to a
    ''' System.Drawing.Color. Color.FromName, for example, does not fail on an unknown name; it
    ''' returns a color whose ARGB components are all zero.
    ''' </summary>
    Private xFeedBGColor As String
    Private xFeedTextColor As String
    Private xFeedFontType As String
    Private xFeedFontStyle As String
    ''' <summary>
    ''' If cast to System.Drawing.FontStyle, this value combines flags: Regular 0, Bold 1, Italic 2,
    ''' Underline 4, Strikeout 8. Bold plus Italic is therefore 3, and 0 means plain text.
    ''' </summary>
    Private xFeedFontStyleInt As Integer
    Private xFeedSpeed As Integer

    ''' <summary>
    ''' This starts as DateTime.MinValue, not Nothing. In VB, the test CurrDateTime = Nothing is
    ''' True in that state because Nothing converts to the type's default value.
    ''' </summary>
    Private CurrDateTime As DateTime
    ''' <summary>
    ''' The day is held as text. DateTime.DayOfWeek.ToString always gives English names such as
    ''' Monday, while curCulture.DateTimeFormat.GetDayName gives the localized name, so any
    ''' comparison must take both sides from the same source.
    ''' </summary>
    Private xDayOfWeek As String

    'Define Function input names passed from the Display IF statements to start this display dll.
    Private xAdSpreadID As Integer
    Private xCampaignID As Integer
    Private xFunctionName As String
    Private xValue As String
    Private xMapPath As String

    'Common Display Variables regardless of content type selected
    Private xAdvertiserTitle As String
    ''' <summary>
    ''' This is the first of four ad slots. The unsuffixed field is slot 1 and 2, 3, 4 follow, the
    ''' same scheme as xURL, xAdType and xMediaType. The language and audio fields, by contrast,
    ''' start their numbering at 1.
    ''' </summary>
    Private xAdFileName As String
    Private xAdFileName2 As String
    Private xAdFileName3 As String
    Private xAdFileName4 As String
    Private xURL As String
    Private xURL2 As String
    Private xURL3 As String
    Private xURL4 As String
    Private xCampaignName As String
    Private xAdName As String
    Private xLanguage1 As String
    Private xLanguage2 As String
    Private xLanguage3 As String
    Private xLanguage4 As String
    ''' <summary>
    ''' Each slot's type is split across an xAdType and an xMediaType field with the same number,
    ''' giving eight fields for the four slots.
    ''' </summary>
    Private xAdType As String
    Private xAdType2 As String
    Private xAdType3 As String
    Private xAdType4 As String
    Private xMediaType As String
    Private xMediaType2 As String
    Private xMediaType3 As String
    Private xMediaType4 As String

    Private xDuration As Integer

    Private xTemplate As String
    ''' <summary>
    ''' Each area, A through D, has one background color string, all Nothing until assigned.
    ''' </summary>
    Private xPanelA_BGColor As String
    Private xPanelB_BGColor As String
    Private xPanelC_BGColor As String
    Private xPanelD_BGColor As String
    Private xDisplayFill As Boolean
    Private xLayout As String
    Private xLayoutBGColor As String
    Private xLayoutBorderThick As Integer
    ''' <summary>
    ''' The unsuffixed business fields here form the first of four parallel sets. Sets 2, 3 and 4
    ''' follow under their own headings and repeat the same members with an N or _N suffix.
    ''' </summary>
    Private xDescription As String
    ''' <summary>
    ''' This is the second description line of the first set, not part of set 2, whose lines are
    ''' xDescription2_1 to xDescription2_3. The same naming trap applies to xAdd2, xDesc2, xPrice2,
    ''' xProduct2 and xImage2.
    ''' </summary>
    Private xDescription2 As String
    Private xDescription3 As String
    Private xBusinessName As String
    Private xAdd1 As String
    Private xAdd2 As String
    Private xCity As String
    Private xState As String
    Private xZip As String
    Private xPhone As String
    Private xFax As String
    Private xEmail As String
    Private xWebsite As String
    Private xLogo As String
    Private xGraphic As String
    Private xPageTitle As String
    ''' <summary>
    ''' Ten numbered rows of description, price, product and image form a table of up to ten
    ''' entries, where row n uses xDescN, xPriceN, xProductN and xImageN. Adding an eleventh row
    ''' would mean four new fields in each of the four sets, 16 in all.
    ''' </summary>
    Private xDesc1 As String
    Private xDesc2 As String
    Private xDesc3 As String
    Private xDesc4 As String
    Private xDesc5 As String
    Private xDesc6 As String
    Private xDesc7 As String
    Private xDesc8 As String
    Private xDesc9 As String
    Private xDesc10 As String
    ''' <summary>
    ''' Prices are strings, so they keep whatever formatting they were given. If parsed,
    ''' Decimal.Parse reads "1,50" as 1.5 under a culture with comma decimals but as 150 under
    ''' en-US, where the comma is a thousands separator, so parse with curCulture deliberately.
    ''' </summary>
    Private xPrice1 As String
    Private xPrice2 As String
    Private xPrice3 As String
    Private xPrice4 As String
    Private xPrice5 As String
    Private xPrice6 As String
    Private xPrice7 As String
    Private xPrice8 As String
    Private xPrice9 As String
    Private xPrice10 As String
    Private xProduct1 As String
    Private xProduct2 As String
    Private xProduct3 As String
    Private xProduct4 As String
    Private xProduct5 As String
    Private xProduct6 As String
    Private xProduct7 As String
    Private xProduct8 As String
    Private xProduct9 As String
    Private xProduct10 As String
    Private xImage1 As String
    Private xImage2 As String
    Private xImage3 As String
    Private xImage4 As String
    Private xImage5 As String
    Private xImage6 As String
    Private xImage7 As String
    Private xImage8 As String
    Private xImage9 As String
    Private xImage10 As String

    'Duplicate variables for+ Screen A
    Private xDescription2_1 As String
    Private xDescription2_2 As String
    Private xDescription2_3 As String
    ''' <summary>
    ''' Set 2 mirrors the first set field for field, except that its address and description lines
    ''' take an _N sub-index (xAdd2_1, xDescription2_1) where the first set uses a plain number.
    ''' </summary>
    Private xBusinessName2 As String
    Private xAdd2_1 As String
    Private xAdd2_2 As String
    Private xCity2 As String
    Private xState2 As String
    Private xZip2 As String
    Private xPhone2 As String
    Private xFax2 As String
    Private xEmail2 As String
    Private xWebsite2 As String
    Private xLogo2 As String
    Private xGraphic2 As String
    Private xPageTitle2 As String
    ''' <summary>
    ''' In set 2, row n is xDesc2_n, xPrice2_n, xProduct2_n and xImage2_n, for n from 1 to 10.
    ''' </summary>
    Private xDesc2_1 As String
    Private xDesc2_2 As String
    Private xDesc2_3 As String
    Private xDesc2_4 As String
    Private xDesc2_5 As String
    Private xDesc2_6 As String
    Private xDesc2_7 As String
    Private xDesc2_8 As String
    Private xDesc2_9 As String
    Private xDesc2_10 As String
    Private xPrice2_1 As String
    Private xPrice2_2 As String
    Private xPrice2_3 As String
    Private xPrice2_4 As String
    Private xPrice2_5 As String
    Private xPrice2_6 As String
    Private xPrice2_7 As String
    Private xPrice2_8 As String
    Private xPrice2_9 As String
    Private xPrice2_10 As String
    Private xProduct2_1 As String
    Private xProduct2_2 As String
    Private xProduct2_3 As String
    Private xProduct2_4 As String
    Private xProduct2_5 As String
    Private xProduct2_6 As String
    Private xProduct2_7 As String
    Private xProduct2_8 As String
    Private xProduct2_9 As String
    Private xProduct2_10 As String
    Private xImage2_1 As String
    Private xImage2_2 As String
    Private xImage2_3 As String
    Private xImage2_4 As String
    Private xImage2_5 As String
    Private xImage2_6 As String
    Private xImage2_7 As String
    Private xImage2_8 As String
    Private xImage2_9 As String
    Private xImage2_10 As String

    'Duplicate variables for+ Screen B
    Private xDescription3_1 As String
    Private xDescription3_2 As String
    Private xDescription3_3 As String
    ''' <summary>
    ''' Set 3 follows set 2's pattern with 3 in place of 2; for example, row 7's price is xPrice3_7.
    ''' </summary>
    Private xBusinessName3 As String
    Private xAdd3_1 As String
    Private xAdd3_2 As String
    Private xCity3 As String
    Private xState3 As String
    Private xZip3 As String
    Private xPhone3 As String
    Private xFax3 As String
    Private xEmail3 As String
    Private xWebsite3 As String
    Private xLogo3 As String
    Private xGraphic3 As String
    Private xPageTitle3 As String
    Private xDesc3_1 As String
    Private xDesc3_2 As String
    Private xDesc3_3 As String
    Private xDesc3_4 As String
    Private xDesc3_5 As String
    Private xDesc3_6 As String
    Private xDesc3_7 As String
    Private xDesc3_8 As String
    Private xDesc3_9 As String
    Private xDesc3_10 As String
    Private xPrice3_1 As String
    Private xPrice3_2 As String
    Private xPrice3_3 As String
    Private xPrice3_4 As String
    Private xPrice3_5 As String
    Private xPrice3_6 As String
    Private xPrice3_7 As String
    Private xPrice3_8 As String
    Private xPrice3_9 As String
    Private xPrice3_10 As String
    Private xProduct3_1 As String
    Private xProduct3_2 As String
    Private xProduct3_3 As String
    Private xProduct3_4 As String
    Private xProduct3_5 As String
    Private xProduct3_6 As String
    Private xProduct3_7 As String
    Private xProduct3_8 As String
    Private xProduct3_9 As String
    Private xProduct3_10 As String
    Private xImage3_1 As String
    Private xImage3_2 As String
    Private xImage3_3 As String
    Private xImage3_4 As String
    Private xImage3_5 As String
    Private xImage3_6 As String
    Private xImage3_7 As String
    Private xImage3_8 As String
    Private xImage3_9 As String
    Private xImage3_10 As String

    'Duplicate variables for+ Screen C
    Private xDescription4_1 As String
    Private xDescription4_2 As String
    Private xDescription4_3 As String
    ''' <summary>
    ''' Set 4 is the last copy, with the same members suffixed 4 or 4_N.
    ''' </summary>
    Private xBusinessName4 As String
    Private xAdd4_1 As String
    Private xAdd4_2 As String
    Private xCity4 As String
    Private xState4 As String
    Private xZip4 As String
    Private xPhone4 As String
    Private xFax4 As String
    Private xEmail4 As String
    Private xWebsite4 As String
    Private xLogo4 As String
    Private xGraphic4 As String
    Private xPageTitle4 As String
    Private xDesc4_1 As String
    Private xDesc4_2 As String
    Private xDesc4_3 As String
    Private xDesc4_4 As String
    Private xDesc4_5 As String
    Private xDesc4_6 As String
    Private xDesc4_7 As String
    Private xDesc4_8 As String
    Private xDesc4_9 As String
    Private xDesc4_10 As String
    Private xPrice4_1 As String
    Private xPrice4_2 As String
    Private xPrice4_3 As String
    Private xPrice4_4 As String
    Private xPrice4_5 As String
    Private xPrice4_6 As String
    Private xPrice4_7 As String
    Private xPrice4_8 As String
    Private xPrice4_9 As String
    Private xPrice4_10 As String
    Private xProduct4_1 As String
    Private xProduct4_2 As String
    Private xProduct4_3 As String
    Private xProduct4_4 As String
    Private xProduct4_5 As String
    Private xProduct4_6 As String
    Private xProduct4_7 As String
    Private xProduct4_8 As String
    Private xProduct4_9 As String
    Private xProduct4_10 As String
    Private xImage4_1 As String
    Private xImage4_2 As String
    Private xImage4_3 As String
    Private xImage4_4 As String
    Private xImage4_5 As String
    Private xImage4_6 As String
    Private xImage4_7 As String
    Private xImage4_8 As String
    Private xImage4_9 As String
    Private xImage4_10 As String

    ''' <summary>
    ''' Audio is numbered 1 to 4 like the languages, unlike the ad file and URL fields, whose first
    ''' slot has no number.
    ''' </summary>
    Private xAudio1 As String
    Private xAudio2 As String
    Private xAudio3 As String
    Private xAudio4 As String

    'Screen A News variables
    Private xNewsCategory1 As String
    Private xNewsCategory2 As String
    Private xNewsCategory3 As String
    Private xNewsCategory4 As String
    Private xNewsWithImage1 As Boolean
    Private xNewsWithImage2 As Boolean
    Private xNewsWithImage3 As Boolean
    Private xNewsWithImage4 As Boolean
    ''' <summary>
    ''' One index is shared by all four news slots rather than one per slot. As an Integer it starts
    ''' at 0, which ListControl.SelectedIndex treats as the first item, whereas -1 means no
    ''' selection.
    ''' </summary>
    Private xNewsCategorySelectedIndex As Integer
    Private xNewsTitle As String
    ''' <summary>
    ''' Each area's news is four strings: headline, body, image and image type, repeated for _A to
    ''' _D.
    ''' </summary>
    Private xHeadline_A As String
    Private xNewsBody_A As String
    Private xImage_A As String
    Private xImageType_A As String
    'Screen B News variables
    Private xHeadline_B As String
    Private xNewsBody_B As String
    Private xImage_B As String
    Private xImageType_B As String
    'Screen C News variables
    Private xHeadline_C As String
    Private xNewsBody_C As String
    Private xImage_C As String
    Private xImageType_C As String
    'Screen D News variables
    Private xHeadline_D As String
    Private xNewsBody_D As String
    Private xImage_D As String
    Private xImageType_D As String

    'Weather ZipCode variables
    Private xWeatherZipCode1 As String
    ''' <summary>
    ''' Zip codes stay strings, which keeps leading zeros; parsed as an Integer, 02134 would become
    ''' 2134.
    ''' </summary>
    Private xWeatherZipCode2 As String
    Private xWeatherZipCode3 As String
    Private xWeatherZipCode4 As String
    ''' <summary>
    ''' The weather types are numbered 1 to 4 in step with the zip codes, while the weather values
    ''' below are lettered _A to _D, matched by position (1 to _A, 2 to _B, and so on).
    ''' </summary>
    Private xWeatherType1 As String
    Private xWeatherType2 As String
    Private xWeatherType3 As String
    Private xWeatherType4 As String
    'Weather Variables
    'Screen Variables for+ xTempF_A
    'Weather Observation  A variables
    Private xTempF_A As String
    ''' <summary>
    ''' Fahrenheit and Celsius are stored as separate strings, and neither is computed from the
    ''' other here. Converting by hand is C = (F - 32) * 5 / 9, so 68 °F gives 20 °C.
    ''' </summary>
    Private xTempC_A As String
    Private xWx_A As String
    Private xIcon_A As String
    Private xRelativeHumidity_A As String
    ''' <summary>
    ''' Each area keeps seven observation fields: °F, °C, weather text, icon, humidity, wind speed
    ''' in mph and wind direction. The shared observation block further down holds many more, such
    ''' as pressure and visibility, that have no per-area copy.
    ''' </summary>
    Private xWindSpeedMPH_A As String
    Private xWindDirectionEng_A As String

    'Weather Observation  B variables
    Private xTempF_B As String
    Private xTempC_B As String
    Private xWx_B As String
    Private xIcon_B As String
    Private xRelativeHumidity_B As String
    Private xWindSpeedMPH_B As String
    Private xWindDirectionEng_B As String

    'Weather Observation  C variables
    Private xTempF_C As String
    Private xTempC_C As String
    Private xWx_C As String
    Private xIcon_C As String
    Private xRelativeHumidity_C As String
    Private xWindSpeedMPH_C As String
    Private xWindDirectionEng_C As String

    'Weather Observation  D variables
    Private xTempF_D As String
    Private xTempC_D As String
    Private xWx_D As String
    Private xIcon_D As String
    Private xRelativeHumidity_D As String
    Private xWindSpeedMPH_D As String
    Private xWindDirectionEng_D As String

    'Weather Short Term  A variables
    Private xDay1_A As String
    ''' <summary>
    ''' For area A, short-term period n uses xDayn_A, xWxn_A, xTempFn_A, xTimen_A and xIconn_A, with
    ''' n from 1 to 7. The matching Celsius values sit in a separate run, xTempC1_A to xTempC7_A.
    ''' </summary>
    Private xWx1_A As String
    Private xTempF1_A As String
    Private xTime1_A As String
    Private xIcon1_A As String
    Private xDay2_A As String
    Private xWx2_A As String
    Private xTempF2_A As String
    Private xTime2_A As String
    Private xIcon2_A As String
    Private xDay3_A As String
    Private xWx3_A As String
    Private xTempF3_A As String
    Private xTime3_A As String
    Private xIcon3_A As String
    Private xDay4_A As String
    Private xWx4_A As String
    Private xTempF4_A As String
    Private xTime4_A As String
    Private xIcon4_A As String
    Private xDay5_A As String
    Private xWx5_A As String
    Private xTempF5_A As String
    Private xTime5_A As String
    Private xIcon5_A As String
    Private xDay6_A As String
    Private xWx6_A As String
    Private xTempF6_A As String
    Private xTime6_A As String
    Private xIcon6_A As String
    Private xDay7_A As String
    Private xWx7_A As String
    Private xTempF7_A As String
    Private xTime7_A As String
    Private xIcon7_A As String

    Private xTempC1_A As String
    Private xTempC2_A As String
    Private xTempC3_A As String
    Private xTempC4_A As String
    Private xTempC5_A As String
    Private xTempC6_A As String
    Private xTempC7_A As String

    'Weather forecast A variables
    Private xForecastDay1_A As String
    ''' <summary>
    ''' Area A has seven forecast days, each with day, weather text, °F high, °F low and icon, and
    ''' the °C highs and lows follow as a separate run. Unlike the shared forecast block, these
    ''' per-area copies have no chance-of-precipitation field.
    ''' </summary>
    Private xForecastWx1_A As String
    Private xForecastHiF1_A As String
    Private xForecastLoF1_A As String
    Private xForecastIcon1_A As String
    Private xForecastDay2_A As String
    Private xForecastWx2_A As String
    Private xForecastHiF2_A As String
    Private xForecastLoF2_A As String
    Private xForecastIcon2_A As String
    Private xForecastDay3_A As String
    Private xForecastWx3_A As String
    Private xForecastHiF3_A As String
    Private xForecastLoF3_A As String
    Private xForecastIcon3_A As String
    Private xForecastDay4_A As String
    Private xForecastWx4_A As String
    Private xForecastHiF4_A As String
    Private xForecastLoF4_A As String
    Private xForecastIcon4_A As String
    Private xForecastDay5_A As String
    Private xForecastWx5_A As String
    Private xForecastHiF5_A As String
    Private xForecastLoF5_A As String
    Private xForecastIcon5_A As String
    Private xForecastDay6_A As String
    Private xForecastWx6_A As String
    Private xForecastHiF6_A As String
    Private xForecastLoF6_A As String
    Private xForecastIcon6_A As String
    Private xForecastDay7_A As String
    Private xForecastWx7_A As String
    Private xForecastHiF7_A As String
    Private xForecastLoF7_A As String
    Private xForecastIcon7_A As String

    ''' <summary>
    ''' The °C highs and lows interleave by day (HiC1, LoC1, HiC2, and so on), so day 3's low is the
    ''' sixth field of this run.
    ''' </summary>
    Private xForecastHiC1_A As String
    Private xForecastLoC1_A As String
    Private xForecastHiC2_A As String
    Private xForecastLoC2_A As String
    Private xForecastHiC3_A As String
    Private xForecastLoC3_A As String
    Private xForecastHiC4_A As String
    Private xForecastLoC4_A As String
    Private xForecastHiC5_A As String
    Private xForecastLoC5_A As String
    Private xForecastHiC6_A As String
    Private xForecastLoC6_A As String
    Private xForecastHiC7_A As String
    Private xForecastLoC7_A As String

    'Weather Short Term B variables
    Private xDay1_B As String
    ''' <summary>
    ''' Area B's short-term slots repeat area A's layout exactly: seven periods of five fields plus
    ''' seven Celsius values, 42 fields in all.
    ''' </summary>
    Private xWx1_B As String
    Private xTempF1_B As String
    Private xTime1_B As String
    Private xIcon1_B As String
    Private xDay2_B As String
    Private xWx2_B As String
    Private xTempF2_B As String
    Private xTime2_B As String
    Private xIcon2_B As String
    Private xDay3_B As String
    Private xWx3_B As String
    Private xTempF3_B As String
    Private xTime3_B As String
    Private xIcon3_B As String
    Private xDay4_B As String
    Private xWx4_B As String
    Private xTempF4_B As String
    Private xTime4_B As String
    Private xIcon4_B As String
    Private xDay5_B As String
    Private xWx5_B As String
    Private xTempF5_B As String
    Private xTime5_B As String
    Private xIcon5_B As String
    Private xDay6_B As String
    Private xWx6_B As String
    Private xTempF6_B As String
    Private xTime6_B As String
    Private xIcon6_B As String
    Private xDay7_B As String
    Private xWx7_B As String
    Private xTempF7_B As String
    Private xTime7_B As String
    Private xIcon7_B As String

    Private xTempC1_B As String
    Private xTempC2_B As String
    Private xTempC3_B As String
    Private xTempC4_B As String
    Private xTempC5_B As String
    Private xTempC6_B As String
    Private xTempC7_B As String

    'Weather forecast B variables
    Private xForecastDay1_B As String
    ''' <summary>
    ''' Area B's forecast holds seven days of five fields plus 14 Celsius highs and lows, 49 fields
    ''' in all.
    ''' </summary>
    Private xForecastWx1_B As String
    Private xForecastHiF1_B As String
    Private xForecastLoF1_B As String
    Private xForecastIcon1_B As String
    Private xForecastDay2_B As String
    Private xForecastWx2_B As String
    Private xForecastHiF2_B As String
    Private xForecastLoF2_B As String
    Private xForecastIcon2_B As String
    Private xForecastDay3_B As String
    Private xForecastWx3_B As String
    Private xForecastHiF3_B As String
    Private xForecastLoF3_B As String
    Private xForecastIcon3_B As String
    Private xForecastDay4_B As String
    Private xForecastWx4_B As String
    Private xForecastHiF4_B As String
    Private xForecastLoF4_B As String
    Private xForecastIcon4_B As String
    Private xForecastDay5_B As String
    Private xForecastWx5_B As String
    Private xForecastHiF5_B As String
    Private xForecastLoF5_B As String
    Private xForecastIcon5_B As String
    Private xForecastDay6_B As String
    Private xForecastWx6_B As String
    Private xForecastHiF6_B As String
    Private xForecastLoF6_B As String
    Private xForecastIcon6_B As String
    Private xForecastDay7_B As String
    Private xForecastWx7_B As String
    Private xForecastHiF7_B As String
    Private xForecastLoF7_B As String
    Private xForecastIcon7_B As String

    Private xForecastHiC1_B As String
    Private xForecastLoC1_B As String
    Private xForecastHiC2_B As String
    Private xForecastLoC2_B As String
    Private xForecastHiC3_B As String
    Private xForecastLoC3_B As String
    Private xForecastHiC4_B As String
    Private xForecastLoC4_B As String
    Private xForecastHiC5_B As String
    Private xForecastLoC5_B As String
    Private xForecastHiC6_B As String
    Private xForecastLoC6_B As String
    Private xForecastHiC7_B As String
    Private xForecastLoC7_B As String

    'Weather Short Term C variables
    Private xDay1_C As String
    ''' <summary>
    ''' Area C's short-term slots use the same 42-field layout, suffixed _C.
    ''' </summary>
    Private xWx1_C As String
    Private xTempF1_C As String
    Private xTime1_C As String
    Private xIcon1_C As String
    Private xDay2_C As String
    Private xWx2_C As String
    Private xTempF2_C As String
    Private xTime2_C As String
    Private xIcon2_C As String
    Private xDay3_C As String
    Private xWx3_C As String
    Private xTempF3_C As String
    Private xTime3_C As String
    Private xIcon3_C As String
    Private xDay4_C As String
    Private xWx4_C As String
    Private xTempF4_C As String
    Private xTime4_C As String
    Private xIcon4_C As String
    Private xDay5_C As String
    Private xWx5_C As String
    Private xTempF5_C As String
    Private xTime5_C As String
    Private xIcon5_C As String
    Private xDay6_C As String
    Private xWx6_C As String
    Private xTempF6_C As String
    Private xTime6_C As String
    Private xIcon6_C As String
    Private xDay7_C As String
    Private xWx7_C As String
    Private xTempF7_C As String
    Private xTime7_C As String
    Private xIcon7_C As String

    Private xTempC1_C As String
    Private xTempC2_C As String
    Private xTempC3_C As String
    Private xTempC4_C As String
    Private xTempC5_C As String
    Private xTempC6_C As String
    Private xTempC7_C As String

    'Weather forecast C variables
    Private xForecastDay1_C As String
    ''' <summary>
    ''' Area C's forecast uses the same 49-field layout, suffixed _C.
    ''' </summary>
    Private xForecastWx1_C As String
    Private xForecastHiF1_C As String
    Private xForecastLoF1_C As String
    Private xForecastIcon1_C As String
    Private xForecastDay2_C As String
    Private xForecastWx2_C As String
    Private xForecastHiF2_C As String
    Private xForecastLoF2_C As String
    Private xForecastIcon2_C As String
    Private xForecastDay3_C As String
    Private xForecastWx3_C As String
    Private xForecastHiF3_C As String
    Private xForecastLoF3_C As String
    Private xForecastIcon3_C As String
    Private xForecastDay4_C As String
    Private xForecastWx4_C As String
    Private xForecastHiF4_C As String
    Private xForecastLoF4_C As String
    Private xForecastIcon4_C As String
    Private xForecastDay5_C As String
    Private xForecastWx5_C As String
    Private xForecastHiF5_C As String
    Private xForecastLoF5_C As String
    Private xForecastIcon5_C As String
    Private xForecastDay6_C As String
    Private xForecastWx6_C As String
    Private xForecastHiF6_C As String
    Private xForecastLoF6_C As String
    Private xForecastIcon6_C As String
    Private xForecastDay7_C As String
    Private xForecastWx7_C As String
    Private xForecastHiF7_C As String
    Private xForecastLoF7_C As String
    Private xForecastIcon7_C As String

    Private xForecastHiC1_C As String
    Private xForecastLoC1_C As String
    Private xForecastHiC2_C As String
    Private xForecastLoC2_C As String
    Private xForecastHiC3_C As String
    Private xForecastLoC3_C As String
    Private xForecastHiC4_C As String
    Private xForecastLoC4_C As String
    Private xForecastHiC5_C As String
    Private xForecastLoC5_C As String
    Private xForecastHiC6_C As String
    Private xForecastLoC6_C As String
    Private xForecastHiC7_C As String
    Private xForecastLoC7_C As String

    'Weather Short Term D variables
    Private xDay1_D As String
    ''' <summary>
    ''' Area D's short-term slots use the same 42-field layout, suffixed _D.
    ''' </summary>
    Private xWx1_D As String
    Private xTempF1_D As String
    Private xTime1_D As String
    Private xIcon1_D As String
    Private xDay2_D As String
    Private xWx2_D As String
    Private xTempF2_D As String
    Private xTime2_D As String
    Private xIcon2_D As String
    Private xDay3_D As String
    Private xWx3_D As String
    Private xTempF3_D As String
    Private xTime3_D As String
    Private xIcon3_D As String
    Private xDay4_D As String
    Private xWx4_D As String
    Private xTempF4_D As String
    Private xTime4_D As String
    Private xIcon4_D As String
    Private xDay5_D As String
    Private xWx5_D As String
    Private xTempF5_D As String
    Private xTime5_D As String
    Private xIcon5_D As String
    Private xDay6_D As String
    Private xWx6_D As String
    Private xTempF6_D As String
    Private xTime6_D As String
    Private xIcon6_D As String
    Private xDay7_D As String
    Private xWx7_D As String
    Private xTempF7_D As String
    Private xTime7_D As String
    Private xIcon7_D As String

    Private xTempC1_D As String
    Private xTempC2_D As String
    Private xTempC3_D As String
    Private xTempC4_D As String
    Private xTempC5_D As String
    Private xTempC6_D As String
    Private xTempC7_D As String

    'Weather forecast D variables
    Private xForecastDay1_D As String
    ''' <summary>
    ''' Area D's forecast uses the same 49-field layout, suffixed _D.
    ''' </summary>
    Private xForecastWx1_D As String
    Private xForecastHiF1_D As String
    Private xForecastLoF1_D As String
    Private xForecastIcon1_D As String
    Private xForecastDay2_D As String
    Private xForecastWx2_D As String
    Private xForecastHiF2_D As String
    Private xForecastLoF2_D As String
    Private xForecastIcon2_D As String
    Private xForecastDay3_D As String
    Private xForecastWx3_D As String
    Private xForecastHiF3_D As String
    Private xForecastLoF3_D As String
    Private xForecastIcon3_D As String
    Private xForecastDay4_D As String
    Private xForecastWx4_D As String
    Private xForecastHiF4_D As String
    Private xForecastLoF4_D As String
    Private xForecastIcon4_D As String
    Private xForecastDay5_D As String
    Private xForecastWx5_D As String
    Private xForecastHiF5_D As String
    Private xForecastLoF5_D As String
    Private xForecastIcon5_D As String
    Private xForecastDay6_D As String
    Private xForecastWx6_D As String
    Private xForecastHiF6_D As String
    Private xForecastLoF6_D As String
    Private xForecastIcon6_D As String
    Private xForecastDay7_D As String
    Private xForecastWx7_D As String
    Private xForecastHiF7_D As String
    Private xForecastLoF7_D As String
    Private xForecastIcon7_D As String

    Private xForecastHiC1_D As String
    Private xForecastLoC1_D As String
    Private xForecastHiC2_D As String
    Private xForecastLoC2_D As String
    Private xForecastHiC3_D As String
    Private xForecastLoC3_D As String
    Private xForecastHiC4_D As String
    Private xForecastLoC4_D As String
    Private xForecastHiC5_D As String
    Private xForecastLoC5_D As String
    Private xForecastHiC6_D As String
    Private xForecastLoC6_D As String
    Private xForecastHiC7_D As String
    Private xForecastLoC7_D As String

    ''' <summary>
    ''' This single field holds one block of text at a time, so storing a second one overwrites the
    ''' first. Any position kept in xInStringPos is only meaningful against the text currently held.
    ''' </summary>
    Private HtmlSource As String
    ''' <summary>
    ''' What a stored position means depends on the search that produced it. VB's InStr returns a
    ''' 1-based position and 0 when nothing is found, while String.IndexOf returns a 0-based
    ''' position and -1 when nothing is found, so the two cannot be mixed.
    ''' </summary>
    Private xInStringPos As Integer

    ''' <summary>
    ''' The location fields describe a single place shared by all four areas: there is one xName,
    ''' one xCountry and one time-zone pair, not one per letter.
    ''' </summary>
    Private xLocationID As Integer
    Private xName As String
    Private xCountry As String
    Private xTZ As Integer
    Private xTZname As String

    ''' <summary>
    ''' There are two astronomy records, 1 and 2, each with sun and moon times, moon illumination,
    ''' age, phase and icon, with the times kept as text.
    ''' </summary>
    Private xAstroPeriodDay1 As String
    Private xAstroDate1 As String
    Private xSunrise1 As String
    Private xSunset1 As String
    Private xMoonrise1 As String
    Private xMoonset1 As String
    Private xMoonIllum1 As String
    ''' <summary>
    ''' This is an Integer, so a fractional value such as 14.8 assigned through CInt becomes 15.
    ''' </summary>
    Private xMoonAge1 As Integer
    Private xMoonPhase1 As String
    Private xMoonIcon1 As String

    Private xAstroPeriodDay2 As String
    Private xAstroDate2 As String
    Private xSunrise2 As String
    Private xSunset2 As String
    Private xMoonrise2 As String
    Private xMoonset2 As String
    Private xMoonIllum2 As String
    Private xMoonAge2 As Integer
    Private xMoonPhase2 As String
    Private xMoonIcon2 As Integer

    ''' <summary>
    ''' The shared observation block stores most measurements in two units as separate strings: °C
    ''' and °F, knots and mph, millibars and inches, kilometres and miles.
    ''' </summary>
    Private xWxObStationID As String
    Private xTempC As String
    Private xTempF As String
    Private xApparentC As String
    Private xApparentF As String
    Private xDewPointC As String
    Private xDewPointF As String
    Private xRelativeHumidity As String
    ''' <summary>
    ''' One knot is about 1.151 mph, so 10 knots corresponds to roughly 11.5 mph. If one unit is
    ''' ever filled from the other, the two fields stay consistent only when the same factor and
    ''' rounding are used.
    ''' </summary>
    Private xWindSpeedKnots As String
    Private xWindSpeedMPH As String
    Private xWindDirection As String
    Private xWindDirectionEng As String
    Private xWindGustKnots As String
    Private xWindGustMPH As String
    ''' <summary>
    ''' One inch of mercury is about 33.86 millibars, so 30.00 in corresponds to roughly 1015.9 mb.
    ''' </summary>
    Private xPressureMB As String
    Private xPressureIN As String
    Private xWx As String
    Private xIcon As String
    Private xVisibility As String
    Private xVisibilityKM As String
    Private xVisibilityMI As String
    ''' <summary>
    ''' As an Integer, this holds values only up to 2,147,483,647. Converting a larger number into
    ''' it with CInt throws OverflowException.
    ''' </summary>
    Private xReportEpoch As Integer
    Private xReportDate As String

    ''' <summary>
    ''' Eight short-term periods follow, one more than the seven each per-area copy (_A to _D)
    ''' holds. All of period n's fields end in n.
    ''' </summary>
    Private xWxShortTermID As String
    Private xSTPeriodinterval1 As Integer
    Private xEpoch1 As Integer
    Private xDay1 As String
    Private xDate1 As String
    Private xTime1 As String
    Private xWx1 As String
    Private xIcon1 As String
    Private xTempC1 As String
    Private xTempF1 As String
    ''' <summary>
    ''' Chance of precipitation and the precipitation amounts in millimetres and inches appear only
    ''' in this shared block. 25.4 mm equals 1 inch.
    ''' </summary>
    Private xPop1 As String
    Private xQPFmm1 As String
    Private xQPFin1 As String
    Private xDewPointC1 As String
    Private xDewPointF1 As String
    Private xRelativeHumidity1 As String
    Private xWindSpeedKnots1 As String
    Private xWindSpeedMPH1 As String
    Private xWindDirectionEng1 As String

    Private xSTPeriodinterval2 As Integer
    Private xEpoch2 As Integer
    Private xDay2 As String
    Private xDate2 As String
    Private xTime2 As String
    Private xWx2 As String
    Private xIcon2 As String
    Private xTempC2 As String
    Private xTempF2 As String
    Private xPop2 As String
    Private xQPFmm2 As String
    Private xQPFin2 As String
    Private xDewPointC2 As String
    Private xDewPointF2 As String
    Private xRelativeHumidity2 As String
    Private xWindSpeedKnots2 As String
    Private xWindSpeedMPH2 As String
    Private xWindDirectionEng2 As String

    Private xSTPeriodinterval3 As Integer
    Private xEpoch3 As Integer
    Private xDay3 As String
    Private xDate3 As String
    Private xTime3 As String
    Private xWx3 As String
    Private xIcon3 As String
    Private xTempC3 As String
    Private xTempF3 As String
    Private xPop3 As String
    Private xQPFmm3 As String
    Private xQPFin3 As String
    Private xDewPointC3 As String
    Private xDewPointF3 As String
    Private xRelativeHumidity3 As String
    Private xWindSpeedKnots3 As String
    Private xWindSpeedMPH3 As String
    Private xWindDirectionEng3 As String

    Private xSTPeriodinterval4 As Integer
    Private xEpoch4 As Integer
    Private xDay4 As String
    Private xDate4 As String
    Private xTime4 As String
    Private xWx4 As String
    Private xIcon4 As String
    Private xTempC4 As String
    Private xTempF4 As String
    Private xPop4 As String
    Private xQPFmm4 As String
    Private xQPFin4 As String
    Private xDewPointC4 As String
    Private xDewPointF4 As String
    Private xRelativeHumidity4 As String
    Private xWindSpeedKnots4 As String
    Private xWindSpeedMPH4 As String
    Private xWindDirectionEng4 As String

    Private xSTPeriodinterval5 As Integer
    Private xEpoch5 As Integer
    Private xDay5 As String
    Private xDate5 As String
    Private xTime5 As String
    Private xWx5 As String
    Private xIcon5 As String
    Private xTempC5 As String
    Private xTempF5 As String
    Private xPop5 As String
    Private xQPFmm5 As String
    Private xQPFin5 As String
    Private xDewPointC5 As String
    Private xDewPointF5 As String
    Private xRelativeHumidity5 As String
    Private xWindSpeedKnots5 As String
    Private xWindSpeedMPH5 As String
    Private xWindDirectionEng5 As String

    Private xSTPeriodinterval6 As Integer
    Private xEpoch6 As Integer
    Private xDay6 As String
    Private xDate6 As String
    Private xTime6 As String
    Private xWx6 As String
    Private xIcon6 As String
    Private xTempC6 As String
    Private xTempF6 As String
    Private xPop6 As String
    Private xQPFmm6 As String
    Private xQPFin6 As String
    Private xDewPointC6 As String
    Private xDewPointF6 As String
    Private xRelativeHumidity6 As String
    Private xWindSpeedKnots6 As String
    Private xWindSpeedMPH6 As String
    Private xWindDirectionEng6 As String

    Private xSTPeriodinterval7 As Integer
    Private xEpoch7 As Integer
    Private xDay7 As String
    Private xDate7 As String
    Private xTime7 As String
    Private xWx7 As String
    Private xIcon7 As String
    Private xTempC7 As String
    Private xTempF7 As String
    Private xPop7 As String
    Private xQPFmm7 As String
    Private xQPFin7 As String
    Private xDewPointC7 As String
    Private xDewPointF7 As String
    Private xRelativeHumidity7 As String
    Private xWindSpeedKnots7 As String
    Private xWindSpeedMPH7 As String
    Private xWindDirectionEng7 As String

    ''' <summary>
    ''' The eighth period has no per-area counterpart, since each _A to _D copy has room for periods
    ''' 1 to 7 only.
    ''' </summary>
    Private xSTPeriodinterval8 As Integer
    Private xEpoch8 As Integer
    Private xDay8 As String
    Private xDate8 As String
    Private xTime8 As String
    Private xWx8 As String
    Private xIcon8 As String
    Private xTempC8 As String
    Private xTempF8 As String
    Private xPop8 As String
    Private xQPFmm8 As String
    Private xQPFin8 As String
    Private xDewPointC8 As String
    Private xDewPointF8 As String
    Private xRelativeHumidity8 As String
    Private xWindSpeedKnots8 As String
    Private xWindSpeedMPH8 As String
    Private xWindDirectionEng8 As String

    'Daily 7-day variables

    Private xWxForecastID As String
    ''' <summary>
    ''' There are seven daily forecast records, each with a period interval, day, date, weather
    ''' text, icon, high and low in both units, and chance of precipitation.
    ''' </summary>
    Private xFPeriodinterval1 As Integer
    Private xForecastDay1 As String
    Private xForecastDate1 As String
    Private xForecastWx1 As String
    Private xForecastIcon1 As String
    Private xForecastHiF1 As String
    Private xForecastHiC1 As String
    Private xForecastLoF1 As String
    Private xForecastLoC1 As String
    Private xForecastPop1 As String

    Private xFPeriodinterval2 As Integer
    Private xForecastDay2 As String
    Private xForecastDate2 As String
    Private xForecastWx2 As String
    Private xForecastIcon2 As String
    Private xForecastHiF2 As String
    Private xForecastHiC2 As String
    Private xForecastLoF2 As String
    Private xForecastLoC2 As String
    Private xForecastPop2 As String

    Private xFPeriodinterval3 As Integer
    Private xForecastDay3 As String
    Private xForecastDate3 As String
    Private xForecastWx3 As String
    Private xForecastIcon3 As String
    Private xForecastHiF3 As String
    Private xForecastHiC3 As String
    Private xForecastLoF3 As String
    Private xForecastLoC3 As String
    Private xForecastPop3 As String

    Private xFPeriodinterval4 As Integer
    Private xForecastDay4 As String
    Private xForecastDate4 As String
    Private xForecastWx4 As String
    Private xForecastIcon4 As String
    Private xForecastHiF4 As String
    Private xForecastHiC4 As String
    Private xForecastLoF4 As String
    Private xForecastLoC4 As String
    Private xForecastPop4 As String

    Private xFPeriodinterval5 As Integer
    Private xForecastDay5 As String
    Private xForecastDate5 As String
    Private xForecastWx5 As String
    Private xForecastIcon5 As String
    Private xForecastHiF5 As String
    Private xForecastHiC5 As String
    Private xForecastLoF5 As String
    Private xForecastLoC5 As String
    Private xForecastPop5 As String

    Private xFPeriodinterval6 As Integer
    Private xForecastDay6 As String
    Private xForecastDate6 As String
    Private xForecastWx6 As String
    Private xForecastIcon6 As String
    Private xForecastHiF6 As String
    Private xForecastHiC6 As String
    Private xForecastLoF6 As String
    Private xForecastLoC6 As String
    Private xForecastPop6 As String

    Private xFPeriodinterval7 As Integer
    Private xForecastDay7 As String
    Private xForecastDate7 As String
    Private xForecastWx7 As String
    Private xForecastIcon7 As String
    Private xForecastHiF7 As String
    Private xForecastHiC7 As String
    Private xForecastLoF7 As String
    Private xForecastLoC7 As String
    Private xForecastPop7 As String

    'Horoscope variables

    'Horoscope Type variables
    Private xHoroscopeType1 As String
    ''' <summary>
    ''' The horoscope types are numbered 1 to 4 and match the _A to _D sign sets below by position,
    ''' as the weather types do.
    ''' </summary>
    Private xHoroscopeType2 As String
    Private xHoroscopeType3 As String
    Private xHoroscopeType4 As String

    'Horoscope Star Sign A variables
    Private xStarSign_A As String
    ''' <summary>
    ''' Each area keeps all twelve sign texts plus one selected sign and a date, 14 strings in all.
    ''' Because the signs are separate named fields rather than an array, getting a sign's text
    ''' means mapping xStarSign_A to one of the twelve fields by hand.
    ''' </summary>
    Private xHoroscopeDate_A As String
    Private xAries_A As String
    Private xTaurus_A As String
    Private xGemini_A As String
    Private xCancer_A As String
    Private xLeo_A As String
    Private xVirgo_A As String
    Private xLibra_A As String
    Private xScorpio_A As String
    Private xSagittarius_A As String
    Private xCapricorn_A As String
    Private xAquarius_A As String
    Private xPisces_A As String

    'Horoscope Star Sign B variables
    Private xStarSign_B As String
    ''' <summary>
    ''' Area B's set repeats area A's 14 strings, suffixed _B.
    ''' </summary>
    Private xHoroscopeDate_B As String
    Private xAries_B As String
    Private xTaurus_B As String
    Private xGemini_B As String
    Private xCancer_B As String
    Private xLeo_B As String
    Private xVirgo_B As String
    Private xLibra_B As String
    Private xScorpio_B As String
    Private xSagittarius_B As String
    Private xCapricorn_B As String
    Private xAquarius_B As String
    Private xPisces_B As String

    'Horoscope Star Sign C variables
    Private xStarSign_C As String
    ''' <summary>
    ''' Area C's set repeats the same 14 strings, suffixed _C.
    ''' </summary>
    Private xHoroscopeDate_C As String
    Private xAries_C As String
    Private xTaurus_C As String
    Private xGemini_C As String
    Private xCancer_C As String
    Private xLeo_C As String
    Private xVirgo_C As String
    Private xLibra_C As String
    Private xScorpio_C As String
    Private xSagittarius_C As String
    Private xCapricorn_C As String
    Private xAquarius_C As String
    Private xPisces_C As String

    'Horoscope Star Sign D variables
    Private xStarSign_D As String
    ''' <summary>
    ''' Area D's set repeats the same 14 strings, suffixed _D.
    ''' </summary>
    Private xHoroscopeDate_D As String
    Private xAries_D As String
    Private xTaurus_D As String
    Private xGemini_D As String
    Private xCancer_D As String
    Private xLeo_D As String
    Private xVirgo_D As String
    Private xLibra_D As String
    Private xScorpio_D As String
    Private xSagittarius_D As String
    Private xCapricorn_D As String
    Private xAquarius_D As String
    Private xPisces_D As String

    ''' <summary>
    ''' The banner state consists of one flag, two text sources (the RSS feed and the custom
    ''' message), and row and length counts for each source, all of which start at 0.
    ''' </summary>
    Private ShowBannerNow As Boolean
    Private xRSSNewsFeed As String
    Private xCustomMessage As String
    Private xBannerDisplay As String
    Private xBannerLength As Integer
    Private xCustomMessageRows As Integer
    Private xRSSFeedRows As Integer
    Private xCustomMessageLength As Integer
    Private xRSSFeedLength As Integer

    Private xBannerPanelW As Integer
    Private xBannerPanelH As Integer

    ''' <summary>
    ''' Control locations accept negative coordinates, so these positions may go below 0 without
    ''' WinForms raising an error.
    ''' </summary>
    Private xlblTextXpos As Integer
    Private xlblTextYpos As Integer

    ''' <summary>
    ''' A Font holds a GDI handle and implements IDisposable. If this field is replaced without
    ''' disposing the old Font, releasing the old handle is left to the finalizer.
    ''' </summary>
    Private xFont As Font
    ''' <summary>
    ''' Measured text sizes are Single values. CInt rounds halves to even, so 120.5 becomes 120 and
    ''' 121.5 becomes 122, while Math.Ceiling gives 121 and 122.
    ''' </summary>
    Private xBannerSize As SizeF
    Private xBannerWidth As Integer
    Private xBannerHeight As Integer
    Private xBannerTime As Integer

    ''' <summary>
    ''' Each of the four areas has two size pairs, one for its background panel and one for its
    ''' content panel, 16 Integers in all, each 0 until assigned.
    ''' </summary>
    Private xDisplayPanelA_BG_W As Integer
    Private xDisplayPanelA_BG_H As Integer

    Private xDisplayPanelA_W As Integer
    Private xDisplayPanelA_H As Integer

    Private xDisplayPanelB_BG_W As Integer
    Private xDisplayPanelB_BG_H As Integer

    Private xDisplayPanelB_W As Integer
    Private xDisplayPanelB_H As Integer

    Private xDisplayPanelC_BG_W As Integer
    Private xDisplayPanelC_BG_H As Integer

    Private xDisplayPanelC_W As Integer
    Private xDisplayPanelC_H As Integer

    Private xDisplayPanelD_BG_W As Integer
    Private xDisplayPanelD_BG_H As Integer

    Private xDisplayPanelD_W As Integer
    Private xDisplayPanelD_H As Integer

    ''' <summary>
    ''' This Integer starts at 0, and nothing in its declaration limits it to 1 to 4, so any range
    ''' check has to happen wherever it is set.
    ''' </summary>
    Private xShowPanels As Integer

    Private xDisplayScreen As Integer
    ''' <summary>
    ''' This is kept apart from xCampaignID, so the playlist's campaign and the campaign passed in
    ''' can hold different values.
    ''' </summary>
    Private xPlaylistCampaignID As Integer

    ''' <summary>
    ''' These two independent flags both start False, so a False value cannot tell "neither" apart
    ''' from "not yet set", and both can be True at once.
    ''' </summary>
    Private IsContent As Boolean
    Private IsPlaylist As Boolean

    Public Declare Function DeleteUrlCacheEntry Lib "wininet.dll" Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Integer

End Class
