' Prepares a full-screen display window for location 2 when it loads and undoes its system-wide
' effects when it closes. Loading hides the taskbar and every content control on the four display
' panels. It then reads the location's settings from SQL Server into shared x-prefixed variables,
' clears stale ad flags, places the form on the configured monitor, checks licensing, marks the
' monitor as on and sets up the logo and bottom banner. Order matters: xLocUniqueID from the first
' query feeds the ad reset, and xShowBanner from the second query is filtered by xAccountType in
' the last block. Closing shows the taskbar again and hands shutdown to Main.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If restoring the taskbar fails, the error is logged under D2A_STB and the remaining shutdown
    ''' steps still run.
    ''' </summary>
    Private Sub Display_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Show taskbar
        Try
            Dim hWnd As Integer
            hWnd = FindWindow("Shell_traywnd", "")
            SetWindowPos(hWnd, 0, 0, 0, 0, 0, SWP_SHOWWINDOW)
        Catch ex As Exception
            xFunctionName = "D2A_STB"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The cursor timer is set to 100 ms and started before Main.CloseAll runs, so it is
        ' already enabled when teardown begins.
        Main.TurnONCursorTimer.Interval = 100
        Main.TurnONCursorTimer.Enabled = True

        Main.CloseAll()

        Main.TSB_RunDisplay.ForeColor = Color.DimGray
        Cursor.Show()
    End Sub

    ''' <summary>
    ''' Each stage has its own Try block, so a failure in one stage is logged and the next stage
    ''' still runs. The exception is the licence check, which can end the handler early.
    ''' </summary>
    Private Sub Display_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Hide taskbar
        Try
            Dim hWnd As Integer
            hWnd = FindWindow("Shell_traywnd", "")
            ' This is the counterpart of the SWP_SHOWWINDOW call in Display_FormClosed, which
            ' shows the taskbar window again when the form closes.
            SetWindowPos(hWnd, 0, 0, 0, 0, 0, SWP_HIDEWINDOW)
        Catch ex As Exception
            xFunctionName = "D2A_HTB"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Every panel's Flash, picture, media player and browser control starts hidden, along with
        ' the panel backgrounds, logo, text and no-content label. If one control throws, the rest
        ' of this block is skipped but loading continues.
        Try
            AxShockwaveFlash1.Hide()
            pbShowPlaylistPicture.Hide()
            AxWindowsMediaPlayer1.Hide()
            DisplayBrowser1.Hide()

            AxShockwaveFlash2.Hide()
            pbShowPlaylistPicture2.Hide()
            AxWindowsMediaPlayer2.Hide()
            DisplayBrowser2.Hide()

            AxShockwaveFlash3.Hide()
            pbShowPlaylistPicture3.Hide()
            AxWindowsMediaPlayer3.Hide()
            DisplayBrowser3.Hide()

            AxShockwaveFlash4.Hide()
            pbShowPlaylistPicture4.Hide()
            AxWindowsMediaPlayer4.Hide()
            DisplayBrowser4.Hide()

            AxShockwaveFlash1.Visible = False
            pbShowPlaylistPicture.Visible = False
            AxWindowsMediaPlayer1.Visible = False
            DisplayBrowser1.Visible = False

            AxShockwaveFlash2.Visible = False
            pbShowPlaylistPicture2.Visible = False
            AxWindowsMediaPlayer2.Visible = False
            DisplayBrowser2.Visible = False

            AxShockwaveFlash3.Visible = False
            pbShowPlaylistPicture3.Visible = False
            AxWindowsMediaPlayer3.Visible = False
            DisplayBrowser3.Visible = False

            AxShockwaveFlash4.Visible = False
            pbShowPlaylistPicture4.Visible = False
            AxWindowsMediaPlayer4.Visible = False
            DisplayBrowser4.Visible = False

            DisplayPanelA_BG.Visible = False
            DisplayPanelB_BG.Visible = False
            DisplayPanelC_BG.Visible = False
            DisplayPanelD_BG.Visible = False

            pbDPLogo.Visible = False
            pbDPText.Visible = False
            lblNoContent.Visible = False
        Catch ex As Exception
            xFunctionName = "Display_Load1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        'Display Screen Number: Get_DisplayScreen
        Try
            ' This read assumes location 2 has a row. If it has none, Rows(0) throws, the error is
            ' logged, and the shared variables keep whatever values they already had.
            Dim xConnectionString As String = My.Settings.ixsaVexConnectionString

            Dim xConnection As New SqlClient.SqlConnection(xConnectionString)

            Dim xSQL As String = "SELECT LocationName, LocUniqueID, AccountType, DisplayScreen, TransitionType FROM Location WHERE LocationID = '2'"
            Dim da As New SqlDataAdapter(xSQL, xConnection)

            Dim ds As New DataSet
            da.Fill(ds, "daDisplayScreen")

            ' Null columns get defaults: LocationName becomes "Screen A", LocUniqueID becomes an
            ' empty string and TransitionType becomes 0. AccountType and DisplayScreen have no
            ' null check.
            If IsDBNull(ds.Tables("daDisplayScreen").Rows(0)("LocationName")) Then
                xLocationName = "Screen A"
            Else
                xLocationName = ds.Tables("daDisplayScreen").Rows(0)("LocationName")
            End If

            If IsDBNull(ds.Tables("daDisplayScreen").Rows(0)("LocUniqueID")) Then
                xLocUniqueID = ""
            Else
                xLocUniqueID = ds.Tables("daDisplayScreen").Rows(0)("LocUniqueID")
            End If

            xAccountType = ds.Tables("daDisplayScreen").Rows(0)("AccountType")
            xDisplayScreen = ds.Tables("daDisplayScreen").Rows(0)("DisplayScreen")
            If IsDBNull(ds.Tables("daDisplayScreen").Rows(0)("TransitionType")) Then
                xTransitionType = 0
            Else
                xTransitionType = ds.Tables("daDisplayScreen").Rows(0)("TransitionType")
            End If

            ds.Clear()
            ds.Dispose()

            xConnection.Close()

        Catch ex As Exception
            xFunctionName = "Error: Get_DisplayScreen"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        'Reset any ads to Displayed=False that previous crashed
        Try
            ' Every AdSpread row for this location gets Displayed cleared, keyed by the
            ' xLocUniqueID read just above. The value is passed as a parameter, not built into the
            ' SQL text.
            Dim xConnectionString As String = My.Settings.ixsaVexConnectionString
            Dim xConnection As New SqlClient.SqlConnection(xConnectionString)
            Dim xUpdateString As String = "UPDATE AdSpread SET Displayed = 0 WHERE LocUniqueID = @LocUniqueID"
            Console.WriteLine(xUpdateString)
            Dim xUpdate As New SqlClient.SqlCommand(xUpdateString)
            xUpdate.Parameters.AddWithValue("@LocUniqueID", xLocUniqueID)
            xUpdate.Connection = xConnection
            xConnection.Open()
            ' The inner Finally closes the connection even when ExecuteNonQuery throws. The outer
            ' Catch then logs the error as DSP2A_Display_U.
            Try
                xUpdate.ExecuteNonQuery()
                xUpdate.Connection.Close()
            Finally
                xConnection.Close()
            End Try
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2A_Display_U"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        'If multiple screens, move to the appropriate screen; if only one screen, display screen is set to Primary Screen
        'Get the number of displays
        Dim aScreens() As Screen
        aScreens = Screen.AllScreens
        ' GetUpperBound returns the highest index, not the count. With two monitors it is 1, so a
        ' DisplayScreen of 1 is kept and a DisplayScreen of 2 falls back to 0.
        Dim nNumberScreens As Integer = aScreens.GetUpperBound(0)

        'If only 1 display, then change xDisplayScreen to Primary Screen = 0
        If nNumberScreens = 0 OrElse xDisplayScreen > nNumberScreens Then
            xDisplayScreen = 0
        End If

        Dim xScreen As Screen
        ' The range check above keeps this index within AllScreens.
        xScreen = Screen.AllScreens(xDisplayScreen)
        Dim xLeft As Integer = xScreen.Bounds.X
        Dim xTop As Integer = xScreen.Bounds.Y
        xScreenWidth = xScreen.Bounds.Width
        xScreenHeight = xScreen.Bounds.Height

        'Set position and size of form
        TopMost = True
        ' The form covers the chosen monitor's full bounds and stays above other windows. Its
        ' screen width and height are also stored for the banner resize below.
        Location = New System.Drawing.Point(xLeft, xTop)
        Size = New System.Drawing.Size(xScreenWidth, xScreenHeight)

        'Get Close Timer Frequency: Get_CloseTimer; DPLogo Position and Visible; ShowBanner(s) - Log Update Date
        Try
            Dim xConnectionString As String = My.Settings.ixsaVexConnectionString

            Dim xConnection As New SqlClient.SqlConnection(xConnectionString)

            ' This is a second read of the same location row, for licence and display flags.
            Dim xSQL As String = "SELECT Licensed, FreeDemo, ShowRunAlert, ShowBanner, ShowTime FROM Location WHERE LocationID = '2'"
            Dim da As New SqlDataAdapter(xSQL, xConnection)
            Dim ds As New DataSet
            da.Fill(ds, "daCloseTimer")

            'Check licensing
            xLicensed = ds.Tables("daCloseTimer").Rows(0)("Licensed")
            xFreeDemo = ds.Tables("daCloseTimer").Rows(0)("FreeDemo")

            'xShowRunAlert
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0)("ShowRunAlert")) Then
                ' Null defaults here are: ShowRunAlert True, ShowBanner False, ShowTime False.
                ' Licensed and FreeDemo are assigned without a null check.
                xShowRunAlert = True
            Else
                xShowRunAlert = ds.Tables("daCloseTimer").Rows(0)("ShowRunAlert")
            End If

            'xShowBanner
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0)("ShowBanner")) Then
                xShowBanner = False
            Else
                xShowBanner = ds.Tables("daCloseTimer").Rows(0)("ShowBanner")
            End If

            'xShowTime
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0)("ShowTime")) Then
                xShowTime = False
            Else
                xShowTime = ds.Tables("daCloseTimer").Rows(0)("ShowTime")
            End If

            ds.Clear()
            ds.Dispose()

            xConnection.Close()

            'Show DP Logo: Based on AccountType/Range  
            If xFreeDemo Then
                ' The interval is 1800000 ms, which is 30 minutes; the demo message is shown right
                ' away.
                FreeDemoTimer.Interval = 1800000
                FreeDemoTimer.Enabled = True
                DemoDisplayMessage.Show()
            End If

            'If account not active and not free demo, then shutdown
            If xLicensed = False And xFreeDemo = False Then
                Main.ShowApplicationClosing()
                Exit Sub
            End If

            'Update Location so that MonitorState = True/On
            Dim axConnectionString As String = My.Settings.ixsaVexConnectionString
            Dim axConnection As New SqlClient.SqlConnection(axConnectionString)
            ' This marks the location's monitor as on. It runs only after the licence check
            ' passes.
            Dim xUpdateString As String = "UPDATE Location SET MonitorState = 1 WHERE LocationID = '2'"
            Console.WriteLine(xUpdateString)
            Dim xUpdate As New SqlClient.SqlCommand(xUpdateString)
            xUpdate.Connection = axConnection
            axConnection.Open()
            Try
                xUpdate.ExecuteNonQuery()
                xUpdate.Connection.Close()
            Finally
                axConnection.Close()
            End Try

            ' ScreenOnOffTimer is turned on and ScreenCheckTimer off. The cursor-off timer fires
            ' after 1000 ms.
            Main.ScreenOnOffTimer.Enabled = True
            Main.ScreenCheckTimer.Enabled = False
            Main.TurnOFFCursorTimer.Interval = 1000
            Main.TurnOFFCursorTimer.Enabled = True

        Catch ex As Exception
            xFunctionName = "Display_Load2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        'Display and set up the Logo/Text, Time, and BottomBanner
        Try
            'Get ShowBanner Setting
            If xShowBanner And (xAccountType = "R3" Or xAccountType = "R2" Or xAccountType = "MP") Then
                xShowBanner = True
            Else
                xShowBanner = False
            End If

            'Show DP Logo in side display if min Range
            If xAccountType = "R2" Then
                ' Only R2 accounts show the logo. For all others, both logo timers are stopped and
                ' the logo and text images are disabled and hidden.
                ShowixsaVexLogo()
            Else
                DPLogoTimer.Enabled = False
                DPLogoPositionTimer.Enabled = False
                pbDPLogo.Enabled = False
                pbDPLogo.Visible = False
                pbDPText.Enabled = False
                pbDPText.Visible = False
            End If

            ' The form starts fully transparent. xJustLoaded is set and DisplayTimer2 is started
            ' at 50 ms right after this.
            Me.Opacity = 0
            xJustLoaded = True


            DisplayTimer2.Interval = 50
            DisplayTimer2.Enabled = True

            'Set Time and Bottom Banner Text/Color
            ShowBanner()

            'Show Bottom Banner if required
            If xShowBanner = True And ShowBannerNow = True Then

                ' This runs only when xShowBanner and ShowBannerNow are both True; ShowBannerNow
                ' is read after the ShowBanner call. The form then shrinks to 90% of the screen
                ' height, leaving the bottom strip for the banner. For example, 1080 × 0.9 = 972
                ' pixels.
                DisplayBanner2.Show()
                DisplayBanner2.Visible = True
                Me.Size = New System.Drawing.Size(xScreenWidth, Math.Round(xScreenHeight * 0.9))

            End If
        Catch ex As Exception
            ' Failures while setting up the logo, timer or banner are logged as Display_Load3.
            xFunctionName = "Display_Load3"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub


End Class
