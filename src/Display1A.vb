Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Components added to this container are disposed when the container is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. WithEvents lets a
    ''' method elsewhere in this partial class attach to a control with a Handles clause, and
    ''' assigning a new control to the field moves those handlers onto it. The media and movie sets
    ''' are not full fours: the media players are numbered 1 to 3 and the movie controls 2 to 4.
    ''' Code that picks one of them by panel number must check that the number exists.
    ''' </summary>
    Friend WithEvents pbShowPlaylistPicture4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' pbDPText and pbDPLogo are single controls, not one per panel. The xpbDPText and xpbDPLogo
    ''' size and position fields share their names, and nothing else links them.
    ''' </summary>
    Friend WithEvents pbDPText As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' With the default SizeMode of Normal, a PictureBox draws its image at the image's own size
    ''' from the top-left corner and clips anything larger. Zoom or StretchImage must be set for the
    ''' image to follow the box's size.
    ''' </summary>
    Friend WithEvents pbDPLogo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' WebBrowser loads pages asynchronously. Navigate returns at once and DocumentCompleted is
    ''' raised later, once for each frame of a framed page, so the document must not be read
    ''' straight after a navigation starts. The control also needs the single-threaded apartment of
    ''' the UI thread.
    ''' </summary>
    Friend WithEvents DisplayBrowser4 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' AxWindowsMediaPlayer wraps an ActiveX control. Its player properties are usable only after
    ''' the control has been created. Reaching them earlier raises InvalidActiveXStateException, so
    ''' setting a media URL before the form has a handle can fail.
    ''' </summary>
    Friend WithEvents AxWindowsMediaPlayer3 As AxWMPLib.AxWindowsMediaPlayer
    ''' <summary>
    ''' Each letter has a plain panel and a _BG panel. Setting Visible to False on a panel hides
    ''' every control inside it, and while the parent is hidden those children's Visible properties
    ''' read False even if they were set True.
    ''' </summary>
    Friend WithEvents DisplayPanelD As System.Windows.Forms.Panel
    ''' <summary>
    ''' This is another ActiveX wrapper with the same rule: its movie properties are unusable until
    ''' the control exists. Creating it throws if the component is not registered on the machine.
    ''' </summary>
    Friend WithEvents AxShockwaveFlash4 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents DisplayPanelD_BG As System.Windows.Forms.Panel
    ''' <summary>
    ''' The A to D panel letters are matched by xPanelA_BGColor to xPanelD_BGColor, which hold their
    ''' colors as text.
    ''' </summary>
    Friend WithEvents DisplayPanelA_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelA As System.Windows.Forms.Panel
    ''' <summary>
    ''' The browsers are numbered 1 to 4 while the panels are lettered A to D. Code that goes from a
    ''' panel to its browser needs an explicit pairing rather than a shared suffix.
    ''' </summary>
    Friend WithEvents DisplayBrowser1 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' Because the player is declared WithEvents, a handler for its PlayStateChange event can be
    ''' attached with Handles AxWindowsMediaPlayer1.PlayStateChange.
    ''' </summary>
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    ''' <summary>
    ''' This picture box has no number suffix, while its siblings are pbShowPlaylistPicture2 to 4.
    ''' Code that builds a control name by appending a panel index must treat the first one
    ''' separately.
    ''' </summary>
    Friend WithEvents pbShowPlaylistPicture As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Windows Forms Timer starts disabled with an Interval of 100 milliseconds. It raises Tick
    ''' only after Start is called or Enabled is set to True. Setting Interval to 0 or less throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents DPLogoPositionTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Timer ticks do not pile up. At most one timer message is pending at a time, so a slow Tick
    ''' handler makes ticks arrive less often instead of queueing a backlog.
    ''' </summary>
    Friend WithEvents DPLogoTimer As System.Windows.Forms.Timer
    Friend WithEvents DisplayPanelC_BG As System.Windows.Forms.Panel
    ''' <summary>
    ''' Disposing a panel disposes every control in its Controls collection, including any browsers
    ''' and players placed inside it.
    ''' </summary>
    Friend WithEvents DisplayPanelC As System.Windows.Forms.Panel
    Friend WithEvents DisplayBrowser3 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' A PictureBox does not dispose its old Image when Image is replaced. Image.FromFile also
    ''' keeps the file locked while the image lives, so whoever loads an image must dispose it to
    ''' free both the memory and the file.
    ''' </summary>
    Friend WithEvents pbShowPlaylistPicture3 As System.Windows.Forms.PictureBox
    Friend WithEvents AxShockwaveFlash3 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' When panels overlap, z-order decides which one is seen. BringToFront puts a panel above its
    ''' siblings in the same parent only.
    ''' </summary>
    Friend WithEvents DisplayPanelB_BG As System.Windows.Forms.Panel
    Friend WithEvents DisplayPanelB As System.Windows.Forms.Panel
    ''' <summary>
    ''' A WebBrowser raises Navigating before each load, and a handler can cancel that load by
    ''' setting e.Cancel to True.
    ''' </summary>
    Friend WithEvents DisplayBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents AxWindowsMediaPlayer2 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents pbShowPlaylistPicture2 As System.Windows.Forms.PictureBox
    Friend WithEvents AxShockwaveFlash2 As AxShockwaveFlashObjects.AxShockwaveFlash
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can touch the controls
    ''' directly. A Tick handler that blocks also freezes every panel and every other timer until it
    ''' returns.
    ''' </summary>
    Friend WithEvents DisplayTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' These timers are independent. Stopping DisplayTimer does not stop DisplayTimer2,
    ''' LiteTextTimer or FreeDemoTimer, so a mode change that must silence the display has to stop
    ''' each timer that was started.
    ''' </summary>
    Friend WithEvents LiteTextTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Stop leaves Interval unchanged. Start after Stop begins a full new interval rather than
    ''' resuming the remaining part of the old one.
    ''' </summary>
    Friend WithEvents FreeDemoTimer As System.Windows.Forms.Timer
    Friend WithEvents DisplayTimer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Setting a Label's Text takes effect at the next paint. A change made inside a long-running
    ''' Tick handler therefore appears only after the handler returns.
    ''' </summary>
    Friend WithEvents lblNoContent As System.Windows.Forms.Label
#End Region

#Region "Windows API"

    ' Turning off Windows popup taskbar
    Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

    ''' <summary>
    ''' Declare statements inside a class are implicitly Shared, so this one and the two beside it
    ''' are called without an instance. FindWindow above returns 0 when no window matches, and it
    ''' treats a Nothing argument as matching any value. Check its result before passing it here as
    ''' hwnd.
    ''' </summary>
    Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, _
        ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, _
        ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer

    ''' <summary>
    ''' The "A" alias selects the ANSI entry point. A Declare without Ansi, Unicode or Auto marshals
    ''' String arguments as ANSI, so the URL is passed as narrow characters. The call removes one
    ''' entry from the WinINet cache, which the WebBrowser controls also read from, so the next
    ''' request for that URL cannot be answered from the removed entry.
    ''' </summary>
    Declare Function DeleteUrlCacheEntry Lib "wininet.dll" Alias "DeleteUrlCacheEntryA" _
(ByVal lpszUrlName As String) As Long

    ''' <summary>
    ''' These are the Win32 SWP_HIDEWINDOW and SWP_SHOWWINDOW values for wFlags, and they combine
    ''' with other SWP flags using Or. Public Const members are shared, so other code reads them as
    ''' Display1A.SWP_HIDEWINDOW.
    ''' </summary>
    Public Const SWP_HIDEWINDOW As Integer = &H80
    Public Const SWP_SHOWWINDOW As Integer = &H40

#End Region

#Region "Language Variables"

    ''' <summary>
    ''' This is Nothing until assigned. A Nothing IFormatProvider passed to a formatting call falls
    ''' back to the current thread culture.
    ''' </summary>
    Dim curCulture As System.Globalization.CultureInfo

#End Region


#Region "Attributes"

    ''' <summary>
    ''' A class-level Dim declares a private instance field, so every open Display1A keeps its own
    ''' copy. Until assigned, Strings are Nothing, numbers are 0 and Booleans are False.
    ''' </summary>
    Dim xJustLoaded As Boolean

    ''' <summary>
    ''' These String fields start as Nothing. VB's = operator treats Nothing and "" as equal, but
    ''' calling a member such as Length, Trim or Substring on Nothing throws NullReferenceException.
    ''' Test with String.IsNullOrEmpty before using such a member.
    ''' </summary>
    Dim xLocUniqueID As String
    Dim xLocationName As String
    Dim xAccountType As String
    ''' <summary>
    ''' This is an Integer code that starts at 0, so an unassigned value cannot be told apart from a
    ''' deliberate 0.
    ''' </summary>
    Dim xTransitionType As Integer
    ''' <summary>
    ''' All three _Open flags start False. Nothing here resets them when a form closes, so the code
    ''' that sets one must also clear it.
    ''' </summary>
    Dim xDisplay_Open As Boolean
    Dim xShowRunClose_Open As Boolean
    Dim xFreeMessage_Open As Boolean

    ''' <summary>
    ''' With Option Strict Off, xScreenWidth / 2 is Double division, and the result is rounded to
    ''' even when assigned back to an Integer. For example, 1921 / 2 gives 960.5, which is stored as
    ''' 960, while 1923 / 2 gives 961.5, stored as 962. Use \ for truncating division. Dividing by a
    ''' size that is still 0 gives NaN or Infinity with /, and assigning that to an Integer throws
    ''' OverflowException; with \ it throws DivideByZeroException.
    ''' </summary>
    Dim xScreenWidth As Integer
    Dim xScreenHeight As Integer

    ''' <summary>
    ''' The Lite fields are width and height pairs for a panel, a logo and a text area, and all
    ''' start at 0. A control given a width or height of 0 shows nothing on screen, yet its Visible
    ''' property stays True.
    ''' </summary>
    Dim xLitePanelW As Integer
    Dim xLitePanelH As Integer
    Dim xLiteLogoW As Integer
    Dim xLiteLogoH As Integer
    Dim xLiteTextW As Integer
    Dim xLiteTextH As Integer

    ''' <summary>
    ''' These four flags start False. If the code that sets xLicensed and xFreeDemo never runs, both
    ''' stay False together.
    ''' </summary>
    Dim xShowRunAlert As Boolean
    Dim xShowBanner As Boolean
    Dim xFreeDemo As Boolean
    Dim xLicensed As Boolean

    ''' <summary>
    ''' A DateTime field starts at DateTime.MinValue, not at the current time. A real value, for
    ''' example from DateTime.Now, must be stored before it is compared or formatted.
    ''' </summary>
    Dim CurrDateTime As DateTime
    ''' <summary>
    ''' Day and time are kept as text, so comparing them orders characters, not times. For example,
    ''' "9:00" compares greater than "10:00" because "9" follows "1". Convert to DateTime or
    ''' TimeSpan before any before-or-after test.
    ''' </summary>
    Dim xDayOfWeek As String
    Dim xCurrentTime As String
    Dim xShowTime As Boolean

    ''' <summary>
    ''' The logo has two position sets: xpbDPLogoX and xpbDPLogoY here, and xpbDPLogoLocX and
    ''' xpbDPLogoLocY below. They are separate fields, so writing one pair leaves the other
    ''' unchanged.
    ''' </summary>
    Dim xpbDPLogoHeight As Integer
    Dim xpbDPLogoWidth As Integer
    Dim xpbDPLogoX As Integer
    Dim xpbDPLogoY As Integer

    ''' <summary>
    ''' Sizes and positions are Integers, matching Control.Width, Height, Left and Top, which take
    ''' whole pixels. Computed Double values are rounded on assignment in the same way as the
    ''' screen-size example.
    ''' </summary>
    Dim xpbDPTextHeight As Integer
    Dim xpbDPTextWidth As Integer
    Dim xpbDPTextX As Integer
    Dim xpbDPTextY As Integer

    ''' <summary>
    ''' This is a third size and position set for the logo, apart from the two picture-box sets.
    ''' Each set is read and written only under its own names.
    ''' </summary>
    Dim xlblDPLogoHeight As Integer
    Dim xlblDPLogoWidth As Integer
    Dim xlblDPLogoX As Integer
    Dim xlblDPLogoY As Integer

    ''' <summary>
    ''' This is a Double, while System.Drawing.Font takes its size as a Single, and Option Strict
    ''' Off lets that narrowing happen silently. A size of 0 or less, which includes this field's
    ''' starting value, makes the Font constructor throw ArgumentException.
    ''' </summary>
    Dim xDPLogoFontHeight As Double

    ''' <summary>
    ''' A location pair becomes a Point with New Point(xpbDPLogoLocX, xpbDPLogoLocY). Both start at
    ''' 0, which is the top-left corner of the container.
    ''' </summary>
    Dim xpbDPLogoLocX As Integer
    Dim xpbDPLogoLocY As Integer

    Dim xpbDPTextLocX As Integer
    Dim xpbDPTextLocY As Integer

    Dim xlblDPLogoLocX As Integer
    Dim xlblDPLogoLocY As Integer

    ''' <summary>
    ''' A Long is 64 bits in VB.NET. Storing it into an Integer narrows silently under Option Strict
    ''' Off and throws OverflowException for any value above 2,147,483,647.
    ''' </summary>
    Dim xDPLogoMinuteNow As Long
    ''' <summary>
    ''' The position is text, so comparing it with a fixed word using = is case-sensitive unless
    ''' Option Compare Text is in effect.
    ''' </summary>
    Dim xDPLogoPosition As String
    Dim xDPTextisA As Boolean

#End Region

#Region "TV Attributes"

    ''' <summary>
    ''' The IDs are Integers that start at 0. Under Option Strict Off, an implicit conversion from
    ''' text that is not a number throws InvalidCastException.
    ''' </summary>
    Dim xAdSpreadID As Integer
    Dim xCampaignID As Integer
    Dim xFunctionName As String
    Dim xValue As String
    Dim xMapPath As String

    Dim xAdvertiserTitle As String
    ''' <summary>
    ''' Per-panel ad values come in fours: the first has no suffix and the others end in 2, 3 and 4.
    ''' The same holds for xURL, xLanguage, xAdType and xMediaType, while the news, weather and
    ''' horoscope text fields are lettered _A to _D.
    ''' </summary>
    Dim xAdFileName As String
    Dim xAdFileName2 As String
    Dim xAdFileName3 As String
    Dim xAdFileName4 As String

    Dim xURL As String
    Dim xURL2 As String
    Dim xURL3 As String
    Dim xURL4 As String

    Dim xCampaignName As String
    Dim xAdName As String

    ''' <summary>
    ''' The language fields break the pattern of their neighbours. They run from xLanguage1 to
    ''' xLanguage4, so the first panel's language carries a 1, while its file name, URL, ad type and
    ''' media type carry no suffix.
    ''' </summary>
    Dim xLanguage1 As String
    Dim xLanguage2 As String
    Dim xLanguage3 As String
    Dim xLanguage4 As String

    Dim xAdType As String
    Dim xAdType2 As String
    Dim xAdType3 As String
    Dim xAdType4 As String

    Dim xMediaType As String
    Dim xMediaType2 As String
    Dim xMediaType3 As String
    Dim xMediaType4 As String

    ''' <summary>
    ''' The duration is an Integer that starts at 0. If it is ever used as a Timer.Interval, it must
    ''' first be checked to be above 0. Interval counts milliseconds, so a value in seconds needs
    ''' multiplying by 1000, for example 15 becoming 15000.
    ''' </summary>
    Dim xDuration As Integer
    Dim xTemplate As String
    ''' <summary>
    ''' Background colors are kept as text. Each must be turned into a Color, for example with
    ''' ColorTranslator.FromHtml, before it can be assigned to a panel's BackColor.
    ''' </summary>
    Dim xPanelA_BGColor As String
    Dim xPanelB_BGColor As String
    Dim xPanelC_BGColor As String
    Dim xPanelD_BGColor As String
    Dim xDisplayFill As Boolean

    Dim xLayout As String
    Dim xLayoutBGColor As String
    Dim xLayoutBorderThick As Integer

    ''' <summary>
    ''' xDescription, xDescription2 and xDescription3 are the first set's three descriptions. The
    ''' second set's descriptions are xDescription2_1 to xDescription2_3, so xDescription2 and
    ''' xDescription2_1 belong to different sets.
    ''' </summary>
    Dim xDescription As String
    Dim xDescription2 As String
    Dim xDescription3 As String


    ''' <summary>
    ''' These are the first listing's fields. The sets below repeat them either with an infix
    ''' (xAdd2_1, xDesc3_5) or with a plain suffix (xCity2, xPhone4), so search for both forms when
    ''' changing one.
    ''' </summary>
    Dim xBusinessName As String
    ''' <summary>
    ''' xAdd1 and xAdd2 are this listing's two address lines. The second listing uses xAdd2_1 and
    ''' xAdd2_2, so xAdd2 is not the second listing's address.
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
    ''' There are ten item slots, matched across xDesc, xPrice, xProduct and xImage by the trailing
    ''' number. No eleventh slot exists, so any further items have no field to hold them.
    ''' </summary>
    Dim xDesc1 As String
    ''' <summary>
    ''' xDesc2 is item 2 of the first listing, while xDesc2_1 is item 1 of the second listing. The
    ''' same holds for xPrice2, xProduct2 and xImage2.
    ''' </summary>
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
    ''' Prices are kept as String, so they are displayed exactly as given. With Option Strict Off,
    ''' an implicit numeric conversion of non-numeric text compiles but throws InvalidCastException
    ''' at run time.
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

    ''' <summary>
    ''' An item is spread over four fields with the same number: xDesc, xPrice, xProduct and xImage.
    ''' Changing how items are stored touches 4 fields times 10 items times 4 listings, which is 160
    ''' fields in all.
    ''' </summary>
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

    Dim xDescription2_1 As String
    Dim xDescription2_2 As String
    Dim xDescription2_3 As String

    ''' <summary>
    ''' The second listing mirrors the first. It has thirteen contact and page fields, from
    ''' xBusinessName2 to xPageTitle2, followed by ten of each item field.
    ''' </summary>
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

    ''' <summary>
    ''' Audio runs from xAudio1 to xAudio4, so the first one carries a 1, like xLanguage1 and
    ''' xNewsCategory1.
    ''' </summary>
    Dim xAudio1 As String
    Dim xAudio2 As String
    Dim xAudio3 As String
    Dim xAudio4 As String

    Dim xNewsCategory1 As String
    Dim xNewsCategory2 As String
    Dim xNewsCategory3 As String
    Dim xNewsCategory4 As String

    ''' <summary>
    ''' These Booleans start False, so a flag that was never set cannot be told apart from one
    ''' deliberately set False.
    ''' </summary>
    Dim xNewsWithImage1 As Boolean
    Dim xNewsWithImage2 As Boolean
    Dim xNewsWithImage3 As Boolean
    Dim xNewsWithImage4 As Boolean

    ''' <summary>
    ''' This is a single index, not one per panel. It starts at 0, which in a Windows Forms list
    ''' means the first item; no selection there is -1, so 0 here does not mean that nothing was
    ''' chosen.
    ''' </summary>
    Dim xNewsCategorySelectedIndex As Integer

    ''' <summary>
    ''' There is one news title for all panels, while headline, body, image and image type are kept
    ''' separately for each lettered panel.
    ''' </summary>
    Dim xNewsTitle As String
    Dim xHeadline_A As String
    Dim xNewsBody_A As String
    Dim xImage_A As String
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

    ''' <summary>
    ''' Postal codes are kept as text, which preserves leading zeros. A code beginning with 0, such
    ''' as 0123, would lose that zero if converted to a number and back.
    ''' </summary>
    Dim xWeatherZipCode1 As String
    Dim xWeatherZipCode2 As String
    Dim xWeatherZipCode3 As String
    Dim xWeatherZipCode4 As String

    ''' <summary>
    ''' Weather settings are numbered 1 to 4, while the weather values are lettered _A to _D. Any
    ''' code that joins a panel's settings to its data must cross between the two naming schemes.
    ''' </summary>
    Dim xWeatherType1 As String
    Dim xWeatherType2 As String
    Dim xWeatherType3 As String
    Dim xWeatherType4 As String

    ' CurrentConditions
    Dim xTempF_A As String
    ''' <summary>
    ''' Each panel's current conditions keep only temperature, conditions, icon, humidity, wind
    ''' speed in mph and wind direction. Dew point, pressure and visibility from the
    ''' wxCurrentObservation fields have no per-panel slot.
    ''' </summary>
    Dim xTempC_A As String
    Dim xWx_A As String
    Dim xIcon_A As String
    Dim xRelativeHumidity_A As String
    Dim xWindSpeedMPH_A As String
    Dim xWindDirectionEng_A As String

    ''' <summary>
    ''' Panel B's current conditions mirror panel A's seven fields. Both temperature scales are
    ''' separate strings, so writing one scale never updates the other.
    ''' </summary>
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
    ' ShortTermForecast
    Dim xDay1_A As String
    ''' <summary>
    ''' Each panel holds seven short-term periods, while the wxShortTermForecast region holds eight
    ''' (xDay1 to xDay8). The eighth period has no per-panel slot.
    ''' </summary>
    Dim xWx1_A As String
    ''' <summary>
    ''' Each short-term period takes five fields per panel, repeating in the order Day, Wx, TempF,
    ''' Time and Icon. Its Celsius value is kept apart in the block that follows.
    ''' </summary>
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

    ''' <summary>
    ''' The seven Celsius fields line up with the periods by number, so xTempC3_A goes with
    ''' xTempF3_A and xDay3_A.
    ''' </summary>
    Dim xTempC1_A As String
    Dim xTempC2_A As String
    Dim xTempC3_A As String
    Dim xTempC4_A As String
    Dim xTempC5_A As String
    Dim xTempC6_A As String
    Dim xTempC7_A As String

    ' Forecast
    Dim xForecastDay1_A As String
    ''' <summary>
    ''' The per-panel seven-day forecast has no date and no precipitation-chance field, unlike
    ''' xForecastDate1 and xForecastPop1 in the weekly region.
    ''' </summary>
    Dim xForecastWx1_A As String
    ''' <summary>
    ''' Each forecast day has five fields: Day, Wx, HiF, LoF and Icon. The matching Celsius high and
    ''' low sit in the next block, paired by number, such as xForecastHiC1_A and xForecastLoC1_A.
    ''' </summary>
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

    ''' <summary>
    ''' Panels B, C and D repeat the panel A weather fields one for one. A field added for one panel
    ''' needs a matching field for the other three.
    ''' </summary>
    Dim xDay1_B As String
    ''' <summary>
    ''' Each panel holds 98 weather fields: 7 for current conditions, 35 short-term fields plus 7 in
    ''' Celsius, and 35 forecast fields plus 14 in Celsius. The four panels hold 392 between them.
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

    Dim xTempC1_B As String
    Dim xTempC2_B As String
    Dim xTempC3_B As String
    Dim xTempC4_B As String
    Dim xTempC5_B As String
    Dim xTempC6_B As String
    Dim xTempC7_B As String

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

    Dim xDay1_C As String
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

    Dim xTempC1_C As String
    Dim xTempC2_C As String
    Dim xTempC3_C As String
    Dim xTempC4_C As String
    Dim xTempC5_C As String
    Dim xTempC6_C As String
    Dim xTempC7_C As String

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

    Dim xDay1_D As String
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

    Dim xTempC1_D As String
    Dim xTempC2_D As String
    Dim xTempC3_D As String
    Dim xTempC4_D As String
    Dim xTempC5_D As String
    Dim xTempC6_D As String
    Dim xTempC7_D As String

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


#End Region

#Region "wxAstronomy Attributes"

    ''' <summary>
    ''' This is a single String. Assigning new text replaces everything it held, so any search over
    ''' the old text must finish before the field is reassigned.
    ''' </summary>
    Dim HtmlSource As String

    ''' <summary>
    ''' This one position is shared by every search in the instance and keeps its last value between
    ''' uses. Each search should set it before reading it.
    ''' </summary>
    Dim xInStringPos As Integer

    Dim xLocationID As Integer
    Dim xName As String
    Dim xCountry As String
    Dim xTZ As Integer
    Dim xTZname As String

    ''' <summary>
    ''' Astronomy data comes in two numbered days of ten fields each, running from xAstroPeriodDay
    ''' to xMoonIcon.
    ''' </summary>
    Dim xAstroPeriodDay1 As String
    Dim xAstroDate1 As String
    Dim xSunrise1 As String
    Dim xSunset1 As String
    Dim xMoonrise1 As String
    Dim xMoonset1 As String
    Dim xMoonIllum1 As String
    ''' <summary>
    ''' Moon age is an Integer. Under Option Strict Off, text with a fraction is rounded to even
    ''' when assigned, so "12.5" is stored as 12 and "13.5" as 14.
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
    Dim xMoonIcon2 As Integer


#End Region

#Region "wxCurrentObservation Attributes"

    'Declaration of attributes
    Dim xWxObStationID As String
    ''' <summary>
    ''' This region holds twenty-three observation fields, all but xReportEpoch as text. The
    ''' per-panel current-condition sets have counterparts for only seven of these names: TempF,
    ''' TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH and WindDirectionEng.
    ''' </summary>
    Dim xTempC As String
    Dim xTempF As String
    Dim xApparentC As String
    Dim xApparentF As String
    Dim xDewPointC As String
    Dim xDewPointF As String
    Dim xRelativeHumidity As String
    Dim xWindSpeedKnots As String
    Dim xWindSpeedMPH As String
    ''' <summary>
    ''' There are two direction fields here. The per-panel sets are named only after
    ''' xWindDirectionEng, not xWindDirection.
    ''' </summary>
    Dim xWindDirection As String
    Dim xWindDirectionEng As String
    Dim xWindGustKnots As String
    Dim xWindGustMPH As String
    Dim xPressureMB As String
    Dim xPressureIN As String
    Dim xWx As String
    Dim xIcon As String
    Dim xVisibility As String
    Dim xVisibilityKM As String
    Dim xVisibilityMI As String
    ''' <summary>
    ''' An Integer holds at most 2,147,483,647. Assigning a larger number, or text that is not a
    ''' number, throws.
    ''' </summary>
    Dim xReportEpoch As Integer
    Dim xReportDate As String

#End Region

#Region "wxShortTermForecast Attributes"

    Dim xWxShortTermID As String

    ''' <summary>
    ''' There are eight numbered periods, each with the same eighteen fields from xSTPeriodinterval
    ''' to xWindDirectionEng.
    ''' </summary>
    Dim xSTPeriodinterval1 As Integer
    Dim xEpoch1 As Integer
    ''' <summary>
    ''' Names such as xDay1 and xTempF1 are this region's own period values. They are distinct from
    ''' xDay1_A and xTempF1_A, which belong to panel A.
    ''' </summary>
    Dim xDay1 As String
    Dim xDate1 As String
    Dim xTime1 As String
    Dim xWx1 As String
    Dim xIcon1 As String
    Dim xTempC1 As String
    Dim xTempF1 As String
    ''' <summary>
    ''' Of the eighteen fields in each period, only Day, Wx, TempF, Time, Icon and TempC have
    ''' per-panel counterparts by name.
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

#End Region

#Region "wxWeeklyForecast/AccuWeather Attributes"

    Dim xWxForecastID As String

    ''' <summary>
    ''' There are seven numbered periods here, each with ten fields including a date and a Pop
    ''' value.
    ''' </summary>
    Dim xFPeriodinterval1 As Integer
    ''' <summary>
    ''' These unlettered names belong to this region alone. Every field except xFPeriodinterval,
    ''' xForecastDate and xForecastPop has _A to _D counterparts. The field order differs from the
    ''' per-panel sets, so copy by name, not by position.
    ''' </summary>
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

#End Region

#Region "Horoscope Attributes"

    ''' <summary>
    ''' The horoscope types are numbered 1 to 4 like the other per-panel settings, while the
    ''' horoscope text below is lettered _A to _D.
    ''' </summary>
    Dim xHoroscopeType1 As String
    Dim xHoroscopeType2 As String
    Dim xHoroscopeType3 As String
    Dim xHoroscopeType4 As String

    ''' <summary>
    ''' Each panel has one field per sign, twelve in all, plus the chosen sign and a date.
    ''' </summary>
    Dim xStarSign_A As String
    ''' <summary>
    ''' With one field per sign, choosing a panel's text by its xStarSign_A value needs a branch for
    ''' each of the twelve signs. A new sign-dependent value needs a field in all four panels.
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

    Dim xStarSign_B As String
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

    Dim xStarSign_C As String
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

    Dim xStarSign_D As String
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

#End Region

#Region "Banner Display Attributes"

    ''' <summary>
    ''' ShowBannerNow and xShowBanner are separate Booleans, both False at the start, and setting
    ''' one does not change the other.
    ''' </summary>
    Dim ShowBannerNow As Boolean
    ''' <summary>
    ''' The feed and custom-message text are single strings, apart from their row counts and lengths
    ''' below. Nothing keeps those counts and lengths in step with the text automatically.
    ''' </summary>
    Dim xRSSNewsFeed As String
    Dim xCustomMessage As String
    Dim xBannerDisplay As String
    Dim xBannerLength As Integer
    ''' <summary>
    ''' The row counts and lengths start at 0. A zero must be handled before any of them is used as
    ''' a divisor or a loop bound.
    ''' </summary>
    Dim xCustomMessageRows As Integer
    Dim xRSSFeedRows As Integer
    Dim xCustomMessageLength As Integer
    Dim xRSSFeedLength As Integer

#End Region

#Region "Display Window Attributes"

    ''' <summary>
    ''' Each letter has a _BG size and a plain size, matching the two panels declared per letter
    ''' (DisplayPanelA_BG and DisplayPanelA).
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

#End Region

    ''' <summary>
    ''' This is a plain Integer that starts at 0. It is separate from every panel's Visible
    ''' property, so changing it alone shows or hides nothing.
    ''' </summary>
    Dim xShowPanels As Integer
    Dim xDisplayScreen As Integer

End Class
