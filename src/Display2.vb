Option Explicit On

Imports System.Runtime.InteropServices
Imports System.io
Imports System.Threading
Imports System.Xml.XPath
Imports System.Management
Imports System.Globalization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Display2
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Declare inside a class is implicitly Shared. A Declare with no Ansi, Unicode or Auto
    ''' modifier marshals strings as ANSI, which matches the "A" entry point named in the Alias.
    ''' Switching to the "W" entry point would need the Unicode modifier as well.
    ''' </summary>
    Declare Function DeleteUrlCacheEntry Lib "wininet.dll" _
        Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Integer

    ''' <summary>
    ''' These are Windows Forms timers, so every tick runs on the UI thread. Their handlers can
    ''' touch controls directly, but a slow handler holds up painting and delays every other timer
    ''' declared here.
    ''' </summary>
    Friend WithEvents LiteTextTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' As a WithEvents field, DisplayTimer is treated by VB as a property. Assigning a new Timer
    ''' detaches any Handles-clause handlers from the old instance and attaches them to the new one,
    ''' and setting it to Nothing leaves no handler wired. Friend access lets other code in the same
    ''' assembly reach it.
    ''' </summary>
    Friend WithEvents DisplayTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' A new System.Windows.Forms.Timer starts with Enabled False and Interval 100 ms, so
    ''' FreeDemoTimer ticks only after code starts it. Setting Interval below 1 throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents FreeDemoTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' A Panel's Width and Height are Integer pixels, so a fractional SizeF such as xBannerSize at
    ''' the end of the class must be rounded before it can size this panel. VB rounds halves to
    ''' even, so CInt(120.5) gives 120 and CInt(121.5) gives 122.
    ''' </summary>
    Friend WithEvents BannerPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' The display controls are declared in four groups, D first and A last. Each group has a _BG
    ''' panel, an inner panel, a browser, a media player, a picture box and a Flash control. By this
    ''' grouping the digit suffixes 4 down to 1 line up with the letters D down to A.
    ''' </summary>
    Friend WithEvents DisplayPanelD_BG As System.Windows.Forms.Panel
    ''' <summary>
    ''' DisplayPanelD is the second member of the D group. Code that picks controls by group has to
    ''' pair the letter D, used by both panel names, with the digit 4, used by the browser, player,
    ''' picture and Flash names below.
    ''' </summary>
    Friend WithEvents DisplayPanelD As System.Windows.Forms.Panel
    ''' <summary>
    ''' WebBrowser and the Ax* wrappers host COM/ActiveX controls, which need the single-threaded
    ''' apartment. Create and call them only from the UI thread.
    ''' </summary>
    Friend WithEvents DisplayBrowser4 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' AxHost wrappers such as this one expose the player's properties only once the underlying
    ''' ActiveX control has been created. Reading or setting them earlier throws
    ''' InvalidActiveXStateException, so configuration has to wait until the form's handle exists.
    ''' </summary>
    Friend WithEvents AxWindowsMediaPlayer4 As AxWMPLib.AxWindowsMediaPlayer
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the one it replaces, so the code that
    ''' swaps images must dispose the old one. An image loaded with Image.FromFile also keeps its
    ''' file locked until it is disposed.
    ''' </summary>
    Friend WithEvents pbShowPlaylistPicture4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The wrapper needs its ActiveX component registered on the machine. If the component is
    ''' absent, creating the control fails with a COMException for an unregistered class, and that
    ''' aborts creation of the whole form.
    ''' </summary>
    Friend WithEvents AxShockwaveFlash4 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' The C group starts here and mirrors the D group field for field, using the digit 3. A change
    ''' to how one group's controls are wired has to be matched in the other three for the groups to
    ''' keep behaving alike.
    ''' </summary>
    Friend WithEvents DisplayPanelC_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelC As System.Windows.Forms.Panel
    ''' <summary>
    ''' WebBrowser loads pages through the WinINet cache, the same cache that DeleteUrlCacheEntry at
    ''' the top of the class acts on. Removing a URL's entry there before navigating makes the next
    ''' load fetch a fresh copy instead of the cached one.
    ''' </summary>
    Friend WithEvents DisplayBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents AxWindowsMediaPlayer3 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents pbShowPlaylistPicture3 As System.Windows.Forms.PictureBox
    Friend WithEvents AxShockwaveFlash3 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' The B group uses the digit 2 and follows the same six-control pattern as C and D.
    ''' </summary>
    Friend WithEvents DisplayPanelB_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelB As System.Windows.Forms.Panel
    Friend WithEvents DisplayBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents AxWindowsMediaPlayer2 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents pbShowPlaylistPicture2 As System.Windows.Forms.PictureBox
    Friend WithEvents AxShockwaveFlash2 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' The A group comes last even though it holds the lowest digit. Its browser, media player and
    ''' Flash control still carry the suffix 1.
    ''' </summary>
    Friend WithEvents DisplayPanelA_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelA As System.Windows.Forms.Panel
    Friend WithEvents DisplayBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    ''' <summary>
    ''' Panel A's picture box has no digit suffix, unlike its siblings 2 to 4. A name built as
    ''' "pbShowPlaylistPicture" &amp; n will not match this control when n = 1.
    ''' </summary>
    Friend WithEvents pbShowPlaylistPicture As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' AxShockwaveFlash1 keeps the digit 1, so a name built as "AxShockwaveFlash" &amp; n resolves
    ''' for every n from 1 to 4, unlike the picture box name above.
    ''' </summary>
    Friend WithEvents AxShockwaveFlash1 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents lblNoContent As System.Windows.Forms.Label
    ''' <summary>
    ''' When two controls overlap in the same parent, the one earlier in the parent's Controls
    ''' collection is drawn on top. BringToFront moves a control to that position, which decides
    ''' whether pbDPLogo shows over a display panel or under it.
    ''' </summary>
    Friend WithEvents pbDPLogo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Label Size and Location take Integer pixel pairs, so the Integer xTimeLabelSize and
    ''' xTimeLabelLoc fields can be passed as New Size(x, y) and New Point(x, y) without conversion.
    ''' </summary>
    Friend WithEvents lblTime As System.Windows.Forms.Label
    ''' <summary>
    ''' DPLogoTimer and DPLogoPositionTimer are separate timers, each with its own Interval and
    ''' Enabled state. Stopping one leaves the other running.
    ''' </summary>
    Friend WithEvents DPLogoTimer As System.Windows.Forms.Timer
    Friend WithEvents DPLogoPositionTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' A Forms timer is not aligned to clock boundaries: its first tick comes one Interval after
    ''' Start. Any display it refreshes can therefore lag a real minute change by up to one
    ''' Interval.
    ''' </summary>
    Friend WithEvents TimeTimer As System.Windows.Forms.Timer
    Friend WithEvents pbDPText As System.Windows.Forms.PictureBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms timer ticks are coarse, on the order of tens of milliseconds, and they queue
    ''' behind other UI messages. A scroll step tied to each tick therefore moves unevenly whenever
    ''' the UI thread is busy.
    ''' </summary>
    Friend WithEvents BannerScrollTimer As System.Windows.Forms.Timer
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' String fields in this class start as Nothing. VB's = and &lt;&gt; treat Nothing as equal to
    ''' "", but reading Length or calling Trim on a field that was never assigned throws
    ''' NullReferenceException.
    ''' </summary>
    Private xAccountType As String

#Region "Declaration Styles"

    ''' <summary>
    ''' The choice of division operator matters for these sizes. 1366 \ 4 gives 341, while 1366 / 4
    ''' gives the Double 341.5, and CInt of that rounds half to even, giving 342. Using one operator
    ''' throughout keeps adjacent panels from leaving a one-pixel gap or overlap.
    ''' </summary>
    Private xScreenWidth As Integer
    Private xScreenHeight As Integer
    ''' <summary>
    ''' Each Lite pair is an independent width and height, and all six start at 0. Changing one pair
    ''' does not carry over to the others, and a zero size leaves its element with no visible area.
    ''' </summary>
    Private xLitePanelW As Integer
    Private xLitePanelH As Integer
    Private xLiteLogoW As Integer
    Private xLiteLogoH As Integer
    Private xLiteTextW As Integer
    Private xLiteTextH As Integer



#End Region


#Region "Declare Time/Date"
    ''' <summary>
    ''' Colors are kept as text and need converting before use. ColorTranslator.FromHtml("#FF0000")
    ''' gives red and also accepts known color names. Color.FromName with an unknown name does not
    ''' throw; it returns a color whose components are all zero, so a misspelt name renders as
    ''' transparent black.
    ''' </summary>
    Private xFeedBGColor As String
    Private xFeedTextColor As String
   
    ''' <summary>
    ''' If xFeedFontStyle is turned into a FontStyle with [Enum].Parse, a comma list such as "Bold,
    ''' Italic" yields the combined flags, and an unrecognised name throws ArgumentException. A Font
    ''' built from a family name that is not installed falls back to a default family instead of
    ''' failing.
    ''' </summary>
    Private xFeedFontType As String
    Private xFeedFontStyle As String

    ''' <summary>
    ''' DateTime.DayOfWeek.ToString gives the English enum name, such as "Monday", whatever the
    ''' culture. ToString("dddd") follows CurrentCulture instead, so the two differ on a non-English
    ''' system.
    ''' </summary>
    Private xDayOfWeek As String
    ''' <summary>
    ''' A Font holds a GDI handle. Whoever replaces this field is responsible for disposing the
    ''' instance it held before.
    ''' </summary>
    Private xTFont As System.Drawing.Font
    ''' <summary>
    ''' For 9:05 PM under en-US, ToString("h:mm tt") gives "9:05 PM", "hh" gives "09" and "tt" gives
    ''' "PM". In a culture with no AM/PM designators, "tt" yields an empty string, so a value taken
    ''' from it for xAMPM would be blank.
    ''' </summary>
    Private xCurrentTime As String
    ''' <summary>
    ''' Style, size, position and font are all plain text, so any numeric use needs a parse.
    ''' Double.Parse("12.5") under de-DE gives 125, because the dot is read as a group separator
    ''' there; parsing with CultureInfo.InvariantCulture keeps the result at 12.5.
    ''' </summary>
    Private xTimeStyle As String
    Private xTimeSize As String
    Private xTimePosition As String
    Private xTimeFont As String
    Private xTimeBackColor As String
    Private xTimeTextColor As String
    Private xHourText As String
    Private xMinText As String
    Private xAMPM As String
    ''' <summary>
    ''' The Font constructor takes a Single size, so this Double is narrowed when it is passed. A
    ''' size that is zero, negative or infinite makes the constructor throw ArgumentException.
    ''' </summary>
    Private xTimeFontHeight As Double
    Private xTimeLabelSizeX As Integer
    Private xTimeLabelSizeY As Integer
    ''' <summary>
    ''' A control's Location is measured from its parent's client area, so (0, 0) is the parent's
    ''' top-left corner, not the screen's.
    ''' </summary>
    Private xTimeLabelLocX As Integer
    Private xTimeLabelLocY As Integer
    ''' <summary>
    ''' These are PictureBox dimensions in pixels. With SizeMode Zoom an image keeps its aspect
    ''' ratio inside the box and leaves empty bands; with StretchImage it is distorted to fill the
    ''' box exactly.
    ''' </summary>
    Private xpbDPLogoHeight As Integer
    Private xpbDPLogoWidth As Integer
    Private xpbDPLogoX As Integer
    Private xpbDPLogoY As Integer
    Private xpbDPTextHeight As Integer
    Private xpbDPTextWidth As Integer
    Private xpbDPTextX As Integer
    Private xpbDPTextY As Integer
    ''' <summary>
    ''' Integer fields start at 0. A control sized from them before they are assigned has no area
    ''' and cannot be seen, even though its Visible property is True.
    ''' </summary>
    Private xlblDPLogoHeight As Integer
    Private xlblDPLogoWidth As Integer
    Private xlblDPLogoX As Integer
    Private xlblDPLogoY As Integer
    Private xDPLogoFontHeight As Double
    ''' <summary>
    ''' The LocX/LocY pairs are a second set of coordinates beside the X/Y fields above. Both sets
    ''' are plain Integers that start at 0, and nothing in these declarations ties one set to the
    ''' other.
    ''' </summary>
    Private xpbDPLogoLocX As Integer
    Private xpbDPLogoLocY As Integer
    Private xpbDPTextLocX As Integer
    Private xpbDPTextLocY As Integer
    Private xlblDPLogoLocX As Integer
    Private xlblDPLogoLocY As Integer
    ''' <summary>
    ''' Declared Long, while DateTime.Minute returns an Integer from 0 to 59, so storing that value
    ''' widens it without loss. The minute wraps from 59 to 0 on the hour, so a comparison that
    ''' expects the current minute to exceed the stored one fails once each hour.
    ''' </summary>
    Private xDPLogoMinuteNow As Long
    ''' <summary>
    ''' The position is kept as text. Under the default Option Compare Binary, Select Case and =
    ''' compare case-sensitively, so "Top" and "top" do not match.
    ''' </summary>
    Private xDPLogoPosition As String
    ''' <summary>
    ''' A Boolean that reads False until code sets it.
    ''' </summary>
    Private xDPTextisA As Boolean


#End Region

#Region "Playlist Declarations"

    ''' <summary>
    ''' The name and value are both untyped Strings. Any number carried in xValue needs an explicit
    ''' parse, with the culture caveat noted for the time fields.
    ''' </summary>
    Private xFunctionName As String
    Private xValue As String
    ''' <summary>
    ''' If one of these URLs is passed to DeleteUrlCacheEntry, characters outside the ANSI code page
    ''' are replaced during marshaling, and the name may then not match the cached entry. A return
    ''' of 0 means nothing was removed. Because a VB Declare records the last Win32 error,
    ''' Marshal.GetLastWin32Error gives the reason.
    ''' </summary>
    Private xURL As String
    ''' <summary>
    ''' xURL2 to xURL4 follow the unsuffixed xURL. Slot n is "xURL" &amp; n for n from 2 to 4, but
    ''' slot 1 has no digit, the same break seen on the panel A picture box.
    ''' </summary>
    Private xURL2 As String
    Private xURL3 As String
    Private xURL4 As String
    ''' <summary>
    ''' Unlike xURL and xAdFileName, the language slots are numbered from 1, so xLanguage1 is the
    ''' first slot, not a second one.
    ''' </summary>
    Private xLanguage1 As String
    ''' <summary>
    ''' If a language string is passed to CultureInfo.GetCultureInfo, the name match ignores case,
    ''' and an unknown name throws CultureNotFoundException.
    ''' </summary>
    Private xLanguage2 As String
    Private xLanguage3 As String
    Private xLanguage4 As String
    ''' <summary>
    ''' A single background color for the layout, stored as text like the feed colors and converted
    ''' under the same rules.
    ''' </summary>
    Private xLayoutBGColor As String

    'LAYOUT 2

    'LAYOUT 3
    Private xDescription3_1 As String
    ''' <summary>
    ''' In these fields the 3 is the layout number, and the digit after the underscore numbers the
    ''' item, so xDescription3_2 is the second description of layout 3. In the weather fields
    ''' further down, a digit before the underscore instead counts periods.
    ''' </summary>
    Private xDescription3_2 As String
    Private xDescription3_3 As String
    Private xBusinessName3 As String

    ''' <summary>
    ''' The address parts are separate Strings. Joining them with &amp; treats Nothing as empty, so
    ''' an unset xAdd3_2 adds nothing instead of throwing, though any separator placed around it
    ''' still appears.
    ''' </summary>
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

    ''' <summary>
    ''' The Desc, Price, Product and Image sets each run 1 to 10 and line up by the digit after the
    ''' underscore. Inserting or removing an item means shifting all four sets together.
    ''' </summary>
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

    ''' <summary>
    ''' Prices are text. Parsing them depends on culture: Decimal.Parse("2.50",
    ''' CultureInfo.InvariantCulture) gives 2.5, while under de-DE the dot is a group separator and
    ''' the same call gives 250.
    ''' </summary>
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

    ''' <summary>
    ''' The image fields are Strings, not Image objects. Loading one into a PictureBox happens where
    ''' it is used, and the disposal rule noted for the playlist pictures applies there.
    ''' </summary>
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


    'LAYOUT 4
    Private xDescription4_1 As String
    Private xDescription4_2 As String
    Private xDescription4_3 As String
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

    ''' <summary>
    ''' As in layout 3, the ten products, prices, descriptions and images here line up by the digit
    ''' after the underscore.
    ''' </summary>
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
    ''' Audio slots are numbered from 1 to 4, like xLanguage1 to xLanguage4, rather than using the
    ''' unsuffixed-first pattern above.
    ''' </summary>
    Private xAudio1 As String
    Private xAudio2 As String
    Private xAudio3 As String
    Private xAudio4 As String


    'LAYOUT 5 - NEWS
    Private xNewsCategory1 As String
    ''' <summary>
    ''' There are four category strings, one per slot, each paired with an xNewsWithImage Boolean
    ''' that starts False.
    ''' </summary>
    Private xNewsCategory2 As String
    Private xNewsCategory3 As String
    Private xNewsCategory4 As String
    Private xNewsWithImage1 As Boolean
    Private xNewsWithImage2 As Boolean
    Private xNewsWithImage3 As Boolean
    Private xNewsWithImage4 As Boolean
    ''' <summary>
    ''' An Integer that starts at 0. ComboBox and ListBox use -1 for no selection and 0 for the
    ''' first item, so if this mirrors such an index, the starting value cannot be told apart from
    ''' the first item being chosen.
    ''' </summary>
    Private xNewsCategorySelectedIndex As Integer

    'PanelA News Variables
    Private xHeadline_A As String
    ''' <summary>
    ''' The news fields are lettered A to D like the panels, while the panels' controls carry the
    ''' digits 1 to 4. Code that moves between the two must convert letter to digit.
    ''' </summary>
    Private xNewsBody_A As String
    Private xImage_A As String
    Private xImageType_A As String


    'PanelB News Variables
    Private xHeadline_B As String
    Private xNewsBody_B As String
    Private xImage_B As String
    Private xImageType_B As String


    'PanelC News Variables
    Private xHeadline_C As String
    Private xNewsBody_C As String
    Private xImage_C As String
    Private xImageType_C As String


    'PanelD News Variables
    Private xHeadline_D As String
    Private xNewsBody_D As String
    Private xImage_D As String
    Private xImageType_D As String


    'LAYOUT 6 - Weather
    Private xWeatherType1 As String
    ''' <summary>
    ''' The four weather types are numbered 1 to 4, but the per-panel weather data below is lettered
    ''' A to D. Matching them requires the same letter-to-digit conversion as the panel controls.
    ''' </summary>
    Private xWeatherType2 As String
    Private xWeatherType3 As String
    Private xWeatherType4 As String

    'PanelA Current Variables
    Private xTempF_A As String
    ''' <summary>
    ''' The current temperature is stored in both units as text, so neither is recalculated from the
    ''' other. For reference, C = (F - 32) * 5 / 9, so an F value of 68 pairs with a C value of 20.
    ''' </summary>
    Private xTempC_A As String
    Private xWx_A As String
    Private xIcon_A As String
    Private xRelativeHumidity_A As String
    ''' <summary>
    ''' At panel level only the MPH wind speed and the Eng direction are kept. The un-lettered set
    ''' further down also has knots, gusts and a second direction string.
    ''' </summary>
    Private xWindSpeedMPH_A As String
    Private xWindDirectionEng_A As String

    'PanelB Current Variables
    Private xTempF_B As String
    Private xTempC_B As String
    Private xWx_B As String
    Private xIcon_B As String
    Private xRelativeHumidity_B As String
    Private xWindSpeedMPH_B As String
    Private xWindDirectionEng_B As String

    'PanelC Current Variables
    Private xTempF_C As String
    Private xTempC_C As String
    Private xWx_C As String
    Private xIcon_C As String
    Private xRelativeHumidity_C As String
    Private xWindSpeedMPH_C As String
    Private xWindDirectionEng_C As String

    'PanelD Current Variables
    Private xTempF_D As String
    Private xTempC_D As String
    Private xWx_D As String
    Private xIcon_D As String
    Private xRelativeHumidity_D As String
    Private xWindSpeedMPH_D As String
    Private xWindDirectionEng_D As String

    'PanelA ShortTerm Variables
    Private xDay1_A As String
    ''' <summary>
    ''' Each short-term slot has five Strings. Seven slots give 35 fields per panel before the
    ''' Celsius block that follows slot 7.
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

    ''' <summary>
    ''' Celsius values sit in their own block rather than beside the Fahrenheit fields. The digit
    ''' still matches the slot, so xTempC3_A goes with xTempF3_A.
    ''' </summary>
    Private xTempC1_A As String
    Private xTempC2_A As String
    Private xTempC3_A As String
    Private xTempC4_A As String
    Private xTempC5_A As String
    Private xTempC6_A As String
    Private xTempC7_A As String

    'PanelA Forecast Variables
    Private xForecastDay1_A As String
    ''' <summary>
    ''' Each forecast slot has a day, Wx, high and low in F, and an icon: 35 fields over seven
    ''' slots. The C highs and lows follow as a separate block after slot 7.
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
    ''' This C block alternates Hi and Lo for each slot, unlike the short-term C block, which has
    ''' one value per slot. xForecastLoC4_A is therefore the eighth field of the block.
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


    'PanelB ShortTerm Variables
    Private xDay1_B As String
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

    ''' <summary>
    ''' As in panel A, the C temperatures for B's seven short-term slots sit apart from the F values
    ''' they match by digit.
    ''' </summary>
    Private xTempC1_B As String
    Private xTempC2_B As String
    Private xTempC3_B As String
    Private xTempC4_B As String
    Private xTempC5_B As String
    Private xTempC6_B As String
    Private xTempC7_B As String

    'PanelB Forecast Variables
    Private xForecastDay1_B As String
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

    ''' <summary>
    ''' The Hi and Lo pairs interleave per slot here as well, so this block holds fourteen fields.
    ''' </summary>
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


    'PanelC ShortTerm Variables
    Private xDay1_C As String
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

    'PanelC Forecast Variables
    Private xForecastDay1_C As String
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

    'PanelD ShortTerm Variables
    Private xDay1_D As String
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

    'PanelD Forecast Variables
    Private xForecastDay1_D As String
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

    ''' <summary>
    ''' With this last paired block, each lettered panel holds 91 period fields in addition to its
    ''' seven current-condition fields.
    ''' </summary>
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
    ''' From here to the horoscope region is a single, un-lettered set of weather fields, not
    ''' repeated per panel. Only part of it has lettered per-panel counterparts above.
    ''' </summary>
    Private xLocationID As Integer
    ''' <summary>
    ''' The name and country are single, un-lettered Strings, so loading a second location
    ''' overwrites the first.
    ''' </summary>
    Private xName As String
    Private xCountry As String
    ''' <summary>
    ''' An Integer, so it cannot keep a fractional offset. If it holds hours, 5.5 cannot be stored:
    ''' CInt(5.5) gives 6 and CInt(4.5) gives 4, since VB rounds halves to even.
    ''' </summary>
    Private xTZ As Integer
    Private xTZname As String
    ''' <summary>
    ''' The astronomy data is held for two days with the same field pattern. The day-2 set starts at
    ''' xAstroPeriodDay2.
    ''' </summary>
    Private xAstroPeriodDay1 As String
    Private xAstroDate1 As String
    Private xSunrise1 As String
    Private xSunset1 As String
    Private xMoonrise1 As String
    Private xMoonset1 As String
    Private xMoonIllum1 As String
    ''' <summary>
    ''' Moon age is an Integer, while the other astronomy values are kept as strings.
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
    ''' <summary>
    ''' xMoonIcon2 is an Integer, while xMoonIcon1 is a String. Code that treats the two days alike
    ''' has to convert between the types.
    ''' </summary>
    Private xMoonIcon2 As Integer
    ''' <summary>
    ''' The station ID is a String, while xLocationID above is an Integer, so the two kinds of
    ''' identifier are handled differently.
    ''' </summary>
    Private xWxObStationID As String
    ''' <summary>
    ''' The un-lettered reading keeps both units, plus apparent temperature and dew point, none of
    ''' which the per-panel current fields have.
    ''' </summary>
    Private xTempC As String
    Private xTempF As String
    Private xApparentC As String
    Private xApparentF As String
    Private xDewPointC As String
    Private xDewPointF As String
    Private xRelativeHumidity As String
    Private xWindSpeedKnots As String
    Private xWindSpeedMPH As String
    ''' <summary>
    ''' xWindDirection and xWindDirectionEng are separate Strings with no link between them. The
    ''' lettered panels keep only the Eng form.
    ''' </summary>
    Private xWindDirection As String
    Private xWindDirectionEng As String
    Private xWindGustKnots As String
    Private xWindGustMPH As String
    Private xPressureMB As String
    Private xPressureIN As String
    Private xWx As String
    Private xIcon As String
    Private xVisibility As String
    ''' <summary>
    ''' Visibility is stored three times: xVisibility plus KM and MI variants. Each is set
    ''' independently, so an update has to set all three.
    ''' </summary>
    Private xVisibilityKM As String
    Private xVisibilityMI As String
    ''' <summary>
    ''' xReportEpoch is an Integer, so it holds values only up to 2,147,483,647.
    ''' </summary>
    Private xReportEpoch As Integer
    ''' <summary>
    ''' The report date is kept as text beside the Integer epoch. The two are separate fields, and
    ''' nothing here derives one from the other.
    ''' </summary>
    Private xReportDate As String

    Private xWxShortTermID As String

    ''' <summary>
    ''' The un-lettered set has eight short-term periods, one more than the seven per-panel slots
    ''' (xDay1_A to xDay7_A). Period 8 therefore has no lettered counterpart.
    ''' </summary>
    Private xSTPeriodinterval1 As Integer
    ''' <summary>
    ''' xEpoch1 to xEpoch8 are Integers, like xReportEpoch, with the same upper bound.
    ''' xSTPeriodinterval1 is an Integer that starts at 0.
    ''' </summary>
    Private xEpoch1 As Integer
    Private xDay1 As String
    Private xDate1 As String
    Private xTime1 As String
    Private xWx1 As String
    Private xIcon1 As String
    Private xTempC1 As String
    Private xTempF1 As String
    ''' <summary>
    ''' Precipitation chance, rain amounts, dew point, humidity and wind for each period exist only
    ''' in this un-lettered set. The per-panel short-term slots keep just day, condition,
    ''' temperature, time and icon.
    ''' </summary>
    Private xPop1 As String
    ''' <summary>
    ''' The two QPF strings sit side by side, and neither is derived from the other here, so an
    ''' update has to set both.
    ''' </summary>
    Private xQPFmm1 As String
    Private xQPFin1 As String
    Private xDewPointC1 As String
    Private xDewPointF1 As String
    Private xRelativeHumidity1 As String
    Private xWindSpeedKnots1 As String
    Private xWindSpeedMPH1 As String
    Private xWindDirectionEng1 As String
    ''' <summary>
    ''' Periods 2 to 8 repeat period 1's eighteen fields in the same order, with the digit changed.
    ''' </summary>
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
    ''' With period 8, the un-lettered short-term set reaches 8 × 18 = 144 fields.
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

    ''' <summary>
    ''' The forecast ID is a String, like xWxShortTermID.
    ''' </summary>
    Private xWxForecastID As String

    ''' <summary>
    ''' The forecast has seven periods, which matches the seven per-panel forecast days.
    ''' xForecastDate and xForecastPop exist only here and have no lettered counterpart.
    ''' </summary>
    Private xFPeriodinterval1 As Integer
    ''' <summary>
    ''' In this set the C values sit inside each period, ordered HiF, HiC, LoF, LoC. In the lettered
    ''' panels they are grouped after slot 7 instead, so copying between the two has to remap
    ''' positions.
    ''' </summary>
    Private xForecastDay1 As String
    Private xForecastDate1 As String
    Private xForecastWx1 As String
    Private xForecastIcon1 As String
    Private xForecastHiF1 As String
    Private xForecastHiC1 As String
    Private xForecastLoF1 As String
    Private xForecastLoC1 As String
    Private xForecastPop1 As String
    ''' <summary>
    ''' Each forecast period has ten fields, so the seven periods hold 70.
    ''' </summary>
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

    'LAYOUT 7 Horoscope
    Private xHoroscopeType1 As String
    ''' <summary>
    ''' The horoscope types are numbered 1 to 4, while the horoscope data below is lettered A to D.
    ''' </summary>
    Private xHoroscopeType2 As String
    Private xHoroscopeType3 As String
    Private xHoroscopeType4 As String

    'PanelA Horoscope
    Private xStarSign_A As String
    ''' <summary>
    ''' Each panel has a star sign and a date plus one String per zodiac sign: 14 fields per panel
    ''' and 56 across A to D.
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

    'PanelB Horoscope
    Private xStarSign_B As String
    ''' <summary>
    ''' Panel B repeats panel A's fourteen fields in the same order.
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

    'PanelC Horoscope
    Private xStarSign_C As String
    ''' <summary>
    ''' Panel C repeats the same fourteen fields with _C.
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

    'PanelD Horoscope
    Private xStarSign_D As String
    ''' <summary>
    ''' Panel D repeats the same fourteen fields with _D.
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
    ''' <summary>
    ''' The horoscope fields end here. All fields declared in this class are Private and per
    ''' instance, so two Display2 forms keep separate copies of them.
    ''' </summary>
    Private xPisces_D As String
#End Region

#Region "Banner / Alerts / Feed Variables"
    ''' <summary>
    ''' Like xTFont, this Font holds a GDI handle. Whoever replaces the field is responsible for
    ''' disposing the previous instance.
    ''' </summary>
    Private xFont As System.Drawing.Font
    ''' <summary>
    ''' SizeF holds fractional sizes. The Integer fields xBannerWidth and xBannerHeight cannot keep
    ''' the fraction, so any copy from this field rounds or truncates.
    ''' </summary>
    Private xBannerSize As System.Drawing.SizeF
#End Region

End Class
