' Holds the form's instance state and handles its construction and disposal. Every field gets its
' default through an initializer. VB runs those initializers inside New before
' InitializeComponent, so designer setup already sees these values. The fields are instance
' members of this partial class, so any member of the class can read or change them without
' passing them around. Dispose releases the designer's component container and then always hands
' control to the base Form.
Imports System.Math
Imports System.Globalization

Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim curCulture As CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' Most Boolean flags start False. xFreeMessage_Open and xShowRunAlert start True, so any test
    ''' of them before the first assignment sees True.
    ''' </summary>
    Dim xJustLoaded As Boolean = False
    Dim xLocUniqueID As String = ""
    Dim xLocationName As String = ""
    Dim xTransitionType As Integer = 0
    Dim xDisplay_Open As Boolean = False
    Dim xShowRunClose_Open As Boolean = False
    Dim xFreeMessage_Open As Boolean = True
    Dim xShowRunAlert As Boolean = True
    Dim xShowBanner As Boolean = False
    Dim xFreeDemo As Boolean = False
    Dim xLicensed As Boolean = False

    ''' <summary>
    ''' Now is read once, when the form instance is created. CurrDateTime therefore holds the
    ''' construction time and stays fixed until something assigns it again.
    ''' </summary>
    Dim CurrDateTime As Date = Now

    Dim xShowTime As Boolean = False
    Dim xAdSpreadID As Integer = 0
    Dim xCampaignID As Integer = 0
    ''' <summary>
    ''' Application.StartupPath is evaluated when the form is constructed. It gives the folder of
    ''' the running executable, not the current working directory.
    ''' </summary>
    Dim xMapPath As String = Application.StartupPath
    Dim xAdvertiserTitle As String = ""
    Dim xAdFileName As String = ""
    Dim xAdFileName2 As String = ""
    Dim xAdFileName3 As String = ""
    Dim xAdFileName4 As String = ""
    Dim xCampaignName As String = ""
    Dim xAdName As String = ""
    Dim xAdType As String = ""
    Dim xAdType2 As String = ""
    Dim xAdType3 As String = ""
    Dim xAdType4 As String = ""
    Dim xMediaType As String = ""
    Dim xMediaType2 As String = ""
    Dim xMediaType3 As String = ""
    Dim xMediaType4 As String = ""
    ''' <summary>
    ''' xDuration (30) and xLayoutBorderThick (10) are the only Integer fields here with non-zero
    ''' defaults. Every other Integer field starts at 0.
    ''' </summary>
    Dim xDuration As Integer = 30
    Dim xTemplate As String = ""
    Dim xPanelA_BGColor As String = ""
    Dim xPanelB_BGColor As String = ""
    Dim xPanelC_BGColor As String = ""
    Dim xPanelD_BGColor As String = ""
    Dim xDisplayFill As Boolean = False
    Dim xLayout As String = ""
    Dim xLayoutBorderThick As Integer = 10
    Dim xDescription As String = ""
    Dim xDescription2 As String = ""
    Dim xDescription3 As String = ""
    Dim xBusinessName As String = ""
    Dim xAdd1 As String = ""
    Dim xAdd2 As String = ""
    Dim xCity As String = ""
    Dim xState As String = ""
    Dim xZip As String = ""
    Dim xPhone As String = ""
    Dim xFax As String = ""
    Dim xEmail As String = ""
    Dim xWebsite As String = ""
    Dim xLogo As String = ""
    Dim xGraphic As String = ""
    Dim xPageTitle As String = ""
    Dim xDesc1 As String = ""
    Dim xDesc2 As String = ""
    Dim xDesc3 As String = ""
    Dim xDesc4 As String = ""
    Dim xDesc5 As String = ""
    Dim xDesc6 As String = ""
    Dim xDesc7 As String = ""
    Dim xDesc8 As String = ""
    Dim xDesc9 As String = ""
    Dim xDesc10 As String = ""
    Dim xPrice1 As String = ""
    Dim xPrice2 As String = ""
    Dim xPrice3 As String = ""
    Dim xPrice4 As String = ""
    Dim xPrice5 As String = ""
    Dim xPrice6 As String = ""
    Dim xPrice7 As String = ""
    Dim xPrice8 As String = ""
    Dim xPrice9 As String = ""
    Dim xPrice10 As String = ""
    Dim xProduct1 As String = ""
    Dim xProduct2 As String = ""
    Dim xProduct3 As String = ""
    Dim xProduct4 As String = ""
    Dim xProduct5 As String = ""
    Dim xProduct6 As String = ""
    Dim xProduct7 As String = ""
    Dim xProduct8 As String = ""
    Dim xProduct9 As String = ""
    Dim xProduct10 As String = ""
    Dim xImage1 As String = ""
    Dim xImage2 As String = ""
    Dim xImage3 As String = ""
    Dim xImage4 As String = ""
    Dim xImage5 As String = ""
    Dim xImage6 As String = ""
    Dim xImage7 As String = ""
    Dim xImage8 As String = ""
    Dim xImage9 As String = ""
    Dim xImage10 As String = ""

    ''' <summary>
    ''' This block repeats the earlier business, address, description, price, product and image
    ''' fields as a second set, each name carrying a 2. Watch the similar names: xAdd2 and xDesc2
    ''' belong to the first set, while xAdd2_1, xAdd2_2 and xDesc2_1 through xDesc2_10 belong to
    ''' this one.
    ''' </summary>
    Dim xDescription2_1 As String = ""
    Dim xDescription2_2 As String = ""
    Dim xDescription2_3 As String = ""
    Dim xBusinessName2 As String = ""
    Dim xAdd2_1 As String = ""
    Dim xAdd2_2 As String = ""
    Dim xCity2 As String = ""
    Dim xState2 As String = ""
    Dim xZip2 As String = ""
    Dim xPhone2 As String = ""
    Dim xFax2 As String = ""
    Dim xEmail2 As String = ""
    Dim xWebsite2 As String = ""
    Dim xLogo2 As String = ""
    Dim xGraphic2 As String = ""
    Dim xPageTitle2 As String = ""
    Dim xDesc2_1 As String = ""
    Dim xDesc2_2 As String = ""
    Dim xDesc2_3 As String = ""
    Dim xDesc2_4 As String = ""
    Dim xDesc2_5 As String = ""
    Dim xDesc2_6 As String = ""
    Dim xDesc2_7 As String = ""
    Dim xDesc2_8 As String = ""
    Dim xDesc2_9 As String = ""
    Dim xDesc2_10 As String = ""
    Dim xPrice2_1 As String = ""
    Dim xPrice2_2 As String = ""
    Dim xPrice2_3 As String = ""
    Dim xPrice2_4 As String = ""
    Dim xPrice2_5 As String = ""
    Dim xPrice2_6 As String = ""
    Dim xPrice2_7 As String = ""
    Dim xPrice2_8 As String = ""
    Dim xPrice2_9 As String = ""
    Dim xPrice2_10 As String = ""
    Dim xProduct2_1 As String = ""
    Dim xProduct2_2 As String = ""
    Dim xProduct2_3 As String = ""
    Dim xProduct2_4 As String = ""
    Dim xProduct2_5 As String = ""
    Dim xProduct2_6 As String = ""
    Dim xProduct2_7 As String = ""
    Dim xProduct2_8 As String = ""
    Dim xProduct2_9 As String = ""
    Dim xProduct2_10 As String = ""
    Dim xImage2_1 As String = ""
    Dim xImage2_2 As String = ""
    Dim xImage2_3 As String = ""
    Dim xImage2_4 As String = ""
    Dim xImage2_5 As String = ""
    Dim xImage2_6 As String = ""
    Dim xImage2_7 As String = ""
    Dim xImage2_8 As String = ""
    Dim xImage2_9 As String = ""
    Dim xImage2_10 As String = ""
    ''' <summary>
    ''' Apart from xMapPath, xNewsTitle is the only String field that starts non-empty. Code reading
    ''' it before any assignment gets "News" rather than an empty string.
    ''' </summary>
    Dim xNewsTitle As String = "News"
    Dim xWeatherZipCode1 As String = ""
    Dim xWeatherZipCode2 As String = ""
    Dim xWeatherZipCode3 As String = ""
    Dim xWeatherZipCode4 As String = ""
    Dim HtmlSource As String = ""
    Dim xInStringPos As Integer = 0
    Dim ShowBannerNow As Boolean = False
    Dim xRSSNewsFeed As String = ""
    Dim xCustomMessage As String = ""
    Dim xBannerDisplay As String = ""
    Dim xBannerLength As Integer = 0
    Dim xCustomMessageRows As Integer = 0
    Dim xRSSFeedRows As Integer = 0
    Dim xCustomMessageLength As Integer = 0
    Dim xRSSFeedLength As Integer = 0
    ''' <summary>
    ''' Each of panels A through D has two size pairs: a BG width and height, and a plain width and
    ''' height. All sixteen values start at zero until assigned.
    ''' </summary>
    Dim xDisplayPanelA_BG_W As Integer = 0
    Dim xDisplayPanelA_BG_H As Integer = 0
    Dim xDisplayPanelA_W As Integer = 0
    Dim xDisplayPanelA_H As Integer = 0
    Dim xDisplayPanelB_BG_W As Integer = 0
    Dim xDisplayPanelB_BG_H As Integer = 0
    Dim xDisplayPanelB_W As Integer = 0
    Dim xDisplayPanelB_H As Integer = 0
    Dim xDisplayPanelC_BG_W As Integer = 0
    Dim xDisplayPanelC_BG_H As Integer = 0
    Dim xDisplayPanelC_W As Integer = 0
    Dim xDisplayPanelC_H As Integer = 0
    Dim xDisplayPanelD_BG_W As Integer = 0
    Dim xDisplayPanelD_BG_H As Integer = 0
    Dim xDisplayPanelD_W As Integer = 0
    Dim xDisplayPanelD_H As Integer = 0
    Dim xShowPanels As Integer = 0
    Dim xDisplayScreen As Integer = 0

    ''' <summary>
    ''' The field initializers above run inside this constructor, after the base Form constructor
    ''' and before InitializeComponent. As a result, designer-created controls are built with every
    ''' field already at its default.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws. This way the base Form still releases its own resources.
        Try
            ' A False value for disposing means the call came from finalization, where other
            ' managed objects must not be touched, so the container is disposed only on an
            ' explicit Dispose. The Nothing check skips the call when no container was ever
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
