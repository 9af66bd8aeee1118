' Prepares the display form when it loads. It hides every content control in the four panels, then
' reads the Location row for LocationID '2' from SQL Server to get the screen name, id, account
' type and target monitor, and clears that location's AdSpread Displayed flags. It sizes the form
' to the chosen monitor and reads licence, feed and clock settings, putting defaults in place of
' NULLs. It then starts demo handling or closes the program, marks the monitor on, and chooses
' banner, clock and logo before calling ShowDisplay. ShowTime and ShowixsaVexLogo read the x
' fields filled here, so they depend on this order. Each stage has its own Try, so a failure is
' logged through Main.UpdateStatusLog and the next stage runs with whatever values were already
' set.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Management
Imports System.Threading
Imports System.io
Imports System.Xml.Serialization
Imports System.Drawing.Text
Imports EACompression
Imports EACompression.Zip
Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    Private Sub Display_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'clear old content
            AxShockwaveFlash1.Hide()
            ' Hides the picture box, media player and browser of all four panels, along with the
            ' Flash controls, so nothing stays on screen until ShowDisplay chooses what to show.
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
            lblNoContent.Visible = False

        Catch ex As Exception
            ' A failure here is only logged; loading goes on to the database stages.
            xFunctionName = "Display_Load1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        Try
            Dim cn As SqlConnection
            Dim cnString As String
            'get screen
            'create and open a database connection
            cnString = My.Settings.ixsaVexConnectionString
            cn = New SqlConnection(cnString)
            Dim daSelectScreen As String
            ' Only one location row is read; if it is missing, Rows(0) throws and the catch leaves
            ' all four fields at their earlier values.
            daSelectScreen = "SELECT LocationName, LocUniqueID, AccountType, DisplayScreen FROM Location WHERE LocationID = '2'"
            Dim da As SqlDataAdapter = New SqlDataAdapter(daSelectScreen, cn)
            Dim ds As DataSet = New DataSet
            ' Fill opens and closes the still-closed connection by itself, so no explicit Open is
            ' needed before it.
            da.Fill(ds, "daDisplayScreen")
            ' A NULL name falls back to "Screen A" and a NULL unique id to an empty string, which
            ' the AdSpread update below then uses as its filter.
            If IsDBNull(ds.Tables("daDisplayScreen").Rows(0).Item("LocationName")) Then
                xLocationName = "Screen A"
            Else
                xLocationName = ds.Tables("daDisplayScreen").Rows(0).Item("LocationName")
            End If
            If IsDBNull(ds.Tables("daDisplayScreen").Rows(0).Item("LocUniqueID")) Then
                xLocUniqueID = ""
            Else
                xLocUniqueID = ds.Tables("daDisplayScreen").Rows(0).Item("LocUniqueID")
            End If
            ' AccountType and DisplayScreen are assigned as stored, with no NULL fallback;
            ' DisplayScreen is used below as an index into Screen.AllScreens.
            xAccountType = ds.Tables("daDisplayScreen").Rows(0).Item("AccountType")
            xDisplayScreen = ds.Tables("daDisplayScreen").Rows(0).Item("DisplayScreen")
            ds.Clear()
            ds.Dispose()
            cn.Close()
        Catch ex As Exception
            xFunctionName = "Error: Get_DisplayScreen"
            xValue = "Exception: " + ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        'remove display from local dbase on startup
        Try
            Dim cnString As String
            Dim cn As SqlConnection
            cnString = My.Settings.ixsaVexConnectionString
            cn = New SqlConnection(cnString)
            Dim cmdString As String
            ' Resets the Displayed flag on every AdSpread row of this location. The value is
            ' passed as a parameter, so it is not spliced into the SQL text.
            cmdString = "UPDATE AdSpread SET Displayed = 0 WHERE LocUniqueID = @LocUniqueID"
            Console.WriteLine(cmdString)
            Dim cmd As New SqlCommand(cmdString)
            cmd.Parameters.AddWithValue("@LocUniqueID", xLocUniqueID)
            cmd.Connection = cn
            ' Unlike Fill, ExecuteNonQuery needs the connection opened explicitly.
            cn.Open()
            cmd.ExecuteNonQuery()
            cmd.Connection.Close()
            cn.Close()
        Catch myException As Exception
            Console.WriteLine(myException.Message)
            xFunctionName = "DSP_Display_U"
            xValue = "Error: " + myException.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        'make the form topmost window
        'get screen
        Try
            Dim AllScreens As Screen() = Screen.AllScreens
            Dim UpperBound As Integer = AllScreens.GetUpperBound(0)
            ' GetUpperBound(0) is the monitor count minus one. With one monitor it is 0, which
            ' forces index 0 whatever the database says. With two monitors and DisplayScreen 1 the
            ' form covers the second one. An index past the last monitor throws, which skips the
            ' rest of this block, including the licence check.
            If UpperBound = 0 Then xDisplayScreen = 0
            Dim CurrentScreen As Screen = Screen.AllScreens(xDisplayScreen)
            Dim PointX As Integer = CurrentScreen.Bounds.X
            Dim PointY As Integer = CurrentScreen.Bounds.Y
            xScreenWidth = CurrentScreen.Bounds.Width
            xScreenHeight = CurrentScreen.Bounds.Height
            ' TopMost keeps the form above other windows on that monitor.
            Me.TopMost = True
            ' xScreenWidth and xScreenHeight set just above drive the clock and logo layout, so
            ' this must run before ShowTime and ShowixsaVexLogo.
            Me.Bounds = CurrentScreen.Bounds

            'enable timer for when screen turns off
            Dim cn As SqlConnection
            Dim cnString As String
            'keep screen on
            'create and open a database connection
            cnString = My.Settings.ixsaVexConnectionString
            cn = New SqlConnection(cnString)
            'check if active subscriber in locations end user table
            Dim daCloseTimer As String
            ' Reads the same row again for licence, feed and clock settings; each nullable column
            ' gets a default below, so a partly filled row still works.
            daCloseTimer = "SELECT Licensed, FreeDemo, ShowRunAlert, ShowBanner, FeedBGColor, FeedTextColor, FeedFontType, FeedFontStyle, FeedFontSize, FeedSpeed, ShowTime, TimeStyle, TimeSize, TimePosition, TimeFont, TimeBackColor, TimeTextColor FROM Location WHERE LocationID = '2'"
            Dim da As SqlDataAdapter = New SqlDataAdapter(daCloseTimer, cn)
            Dim ds As DataSet = New DataSet
            da.Fill(ds, "daCloseTimer")
            ' Licensed and FreeDemo have no NULL fallback and drive the demo and close decisions
            ' below.
            xLicensed = ds.Tables("daCloseTimer").Rows(0).Item("Licensed")
            xFreeDemo = ds.Tables("daCloseTimer").Rows(0).Item("FreeDemo")

            ' NULL defaults for the alert and feed: run alert on, banner off, black background,
            ' white text, Arial Narrow Bold, size "M", speed 30.
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("ShowRunAlert")) Then
                xShowRunAlert = True
            Else
                xShowRunAlert = ds.Tables("daCloseTimer").Rows(0).Item("ShowRunAlert")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("ShowBanner")) Then
                xShowBanner = False
            Else
                xShowBanner = ds.Tables("daCloseTimer").Rows(0).Item("ShowBanner")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("FeedBGColor")) Then
                xFeedBGColor = "#000000"
            Else
                xFeedBGColor = ds.Tables("daCloseTimer").Rows(0).Item("FeedBGColor")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("FeedTextColor")) Then
                xFeedTextColor = "#FFFFFF"
            Else
                xFeedTextColor = ds.Tables("daCloseTimer").Rows(0).Item("FeedTextColor")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("FeedFontType")) Then
                xFeedFontType = "Arial Narrow"
            Else
                xFeedFontType = ds.Tables("daCloseTimer").Rows(0).Item("FeedFontType")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("FeedFontStyle")) Then
                xFeedFontStyle = "Bold"
            Else
                xFeedFontStyle = ds.Tables("daCloseTimer").Rows(0).Item("FeedFontStyle")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("FeedFontSize")) Then
                xFeedFontSize = "M"
            Else
                xFeedFontSize = ds.Tables("daCloseTimer").Rows(0).Item("FeedFontSize")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("FeedSpeed")) Then
                xFeedSpeed = 30
            Else
                xFeedSpeed = ds.Tables("daCloseTimer").Rows(0).Item("FeedSpeed")
            End If
            ' NULL defaults for the clock: hidden, "12H" style, size "M", top-right, Arial, white
            ' text on black.
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("ShowTime")) Then
                xShowTime = False
            Else
                xShowTime = ds.Tables("daCloseTimer").Rows(0).Item("ShowTime")
            End If

            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("TimeStyle")) Then
                xTimeStyle = "12H"
            Else
                xTimeStyle = ds.Tables("daCloseTimer").Rows(0).Item("TimeStyle")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("TimeSize")) Then
                xTimeSize = "M"
            Else
                xTimeSize = ds.Tables("daCloseTimer").Rows(0).Item("TimeSize")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("TimePosition")) Then
                xTimePosition = "TR"
            Else
                xTimePosition = ds.Tables("daCloseTimer").Rows(0).Item("TimePosition")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("TimeFont")) Then
                xTimeFont = "Arial"
            Else
                xTimeFont = ds.Tables("daCloseTimer").Rows(0).Item("TimeFont")
            End If

            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("TimeBackColor")) Then
                xTimeBackColor = "#000000"
            Else
                xTimeBackColor = ds.Tables("daCloseTimer").Rows(0).Item("TimeBackColor")
            End If
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0).Item("TimeTextColor")) Then
                xTimeTextColor = "#FFFFFF"
            Else
                xTimeTextColor = ds.Tables("daCloseTimer").Rows(0).Item("TimeTextColor")
            End If

            ds.Clear()
            ds.Dispose()
            cn.Close()

            ''''''''start FreeDemoTimer
            If xFreeDemo Then
                ' 1800000 ms is 30 minutes; the timer is started while the demo message is shown.
                FreeDemoTimer.Interval = 1800000
                FreeDemoTimer.Enabled = True
                DemoDisplayMessage.Show()
            End If
            ''''''''if licensed is false then close the program
            If Not (xLicensed) And Not (xFreeDemo) Then
                Main.ShowApplicationClosing()
                Exit Sub
            End If

            'set screen state to on on startup or after shutdown
            Dim cn2 As SqlConnection
            Dim cnString2 As String
            cnString2 = My.Settings.ixsaVexConnectionString
            cn2 = New SqlConnection(cnString2)
            Dim cmdString2 As String
            ' MonitorState = 1 records this location's screen as on at startup.
            cmdString2 = "UPDATE Location SET MonitorState = 1 WHERE LocationID = '2'"
            Console.WriteLine(cmdString2)
            Dim cmd2 As New SqlCommand(cmdString2)
            cmd2.Connection = cn2
            cn2.Open()
            cmd2.ExecuteNonQuery()
            cmd2.Connection.Close()
            cn2.Close()
            ' Switches Main from its screen check timer to its on/off timer.
            Main.ScreenOnOffTimer.Enabled = True
            Main.ScreenCheckTimer.Enabled = False
            'turn off cursor display after 1 second
            Main.TurnOFFCursorTimer.Interval = 1000
            Main.TurnOFFCursorTimer.Enabled = True

        Catch ex As Exception
            xFunctionName = "Display_Load2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        'update display
        Try
            ' A banner needs the ShowBanner setting read above and an R3, R2 or MP account, as
            ' DisplayBanner2 does.
            If xShowBanner And (xAccountType = "R3" Or xAccountType = "R2" Or xAccountType = "MP") Then
                ' Overwriting xShowBanner means any later reader sees the combined account and
                ' setting test, not the raw database value.
                xShowBanner = True
            Else
                xShowBanner = False
            End If

            If (xShowBanner = True) Then DisplayBanner()

            ' The clock is shown only for R3 or MP accounts with ShowTime set. R2 and every other
            ' account get the label hidden and disabled.
            If (xAccountType = "R3" And xShowTime = True) Or (xAccountType = "MP" And xShowTime = True) Then
                ShowTime()
            Else
                lblTime.Visible = False
                lblTime.Enabled = False
            End If
            ' Only R2 accounts get the logo. For the rest both logo timers are stopped and both
            ' picture boxes hidden, so the logo never starts alternating.
            If xAccountType = "R2" Then
                ShowixsaVexLogo()
            Else
                DPLogoTimer.Enabled = False
                DPLogoPositionTimer.Enabled = False
                pbDPLogo.Enabled = False
                pbDPLogo.Visible = False
                pbDPText.Enabled = False
                pbDPText.Visible = False
            End If

            ' Runs after the overlays are set up; an exception in the banner, clock or logo step
            ' skips it, since they share this Try.
            ShowDisplay()

        Catch ex As Exception
            xFunctionName = "Display_Load3"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Sizes, places, colours and fills lblTime from the clock settings and the current time, using
    ''' xScreenWidth and xScreenHeight set during load.
    ''' </summary>
    Private Sub ShowTime()
        Try
            'Determine font size and label size
            If xTimeSize = "S" Then
                xTimeFontHeight = (xScreenHeight * 0.1) * 0.25
            End If
            If xTimeSize = "M" Then
                xTimeFontHeight = (xScreenHeight * 0.1) * 0.33
            End If
            If xTimeSize = "L" Then
                xTimeFontHeight = (xScreenHeight * 0.1) * 0.5
            End If
            'determine label size
            If xTimeStyle = "12H" Then
                ' Width allows for the longer "12:05 PM" text against "17:05". At 35.64 this gives
                ' 249.48 for 12H or 178.2 for 24H, with a height of 62.37.
                xTimeLabelSizeX = xTimeFontHeight * 7
            Else
                xTimeLabelSizeX = xTimeFontHeight * 5
            End If
            xTimeLabelSizeY = xTimeFontHeight * 1.75
            'set font size and style and apply to label
            xTFont = New Font(xTimeFont, xTimeFontHeight, FontStyle.Bold, GraphicsUnit.Point)
            lblTime.Font = xTFont
            lblTime.Size = New Size(xTimeLabelSizeX, xTimeLabelSizeY)

            'locate label on screen
            If xTimePosition = "TL" Then
                xTimeLabelLocX = 25
                xTimeLabelLocY = 25
            End If
            If xTimePosition = "TR" Then
                xTimeLabelLocX = xScreenWidth - 25 - (lblTime.Width * 1.05)
                xTimeLabelLocY = 25
            End If
            If xTimePosition = "BL" Then
                xTimeLabelLocX = 25
                xTimeLabelLocY = xScreenHeight - 25 - (lblTime.Height * 1.25)
            End If
            If xTimePosition = "BR" Then
                xTimeLabelLocX = xScreenWidth - 25 - (lblTime.Width * 1.05)
                xTimeLabelLocY = xScreenHeight - 25 - (lblTime.Height * 1.25)
            End If
            lblTime.Location = New Point(xTimeLabelLocX, xTimeLabelLocY)
            'set background and text color
            lblTime.BackColor = System.Drawing.ColorTranslator.FromHtml(xTimeBackColor)
            lblTime.ForeColor = System.Drawing.ColorTranslator.FromHtml(xTimeTextColor)

            'convert time to appropriate 12H or 24H format
            xHour = Now.Hour
            xMin = Now.Minute
            ' Hours 12–23 become PM and lose 12, so 13:07 gives "1:07 PM". Hours 0 and 12 both end
            ' at 0, which becomes "12" below: 0:30 gives "12:30 AM" and 12:00 gives "12:00 PM".
            If xHour > 11 Then
                xAMPM = "PM"
                xHour = xHour - 12
            Else
                xAMPM = "AM"
            End If
            xHourText = xHour.ToString
            If xMin < 10 Then
                xMinText = "0" & xMin.ToString
            Else
                xMinText = xMin.ToString
            End If
            If xMin = 0 Then xMinText = "00"
            If xHour = 0 Then xHourText = "12"

            If xTimeStyle = "12H" Then
                xCurrentTime = xHourText & ":" & xMinText & " " & xAMPM
            Else
                ' The 24-hour text reads Now.Hour again because xHour was shifted above. The hour
                ' is not zero-padded, so 9:05 gives "9:05".
                xCurrentTime = Now.Hour.ToString & ":" & xMinText
            End If

            'show time on display
            lblTime.BringToFront()
            ' Control.Contains is true when lblTime is a descendant of that panel, so the label is
            ' raised to the front of the panel holding it.
            If DisplayPanelA.Contains(lblTime) Then
                lblTime.BringToFront()
            End If
            If DisplayPanelB.Contains(lblTime) Then
                lblTime.BringToFront()
            End If
            If DisplayPanelC.Contains(lblTime) Then
                lblTime.BringToFront()
            End If
            If DisplayPanelD.Contains(lblTime) Then
                lblTime.BringToFront()
            End If
            lblTime.Text = xCurrentTime
        Catch ex As Exception
            xFunctionName = "ShowTime"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the logo and its text image, sizes both from screen height and places them by the
    ''' current minute. On a 1080-high screen the logo is 1080/12 = 90 high and 90 × 3.13 = 281.7
    ''' wide, and the text box is 45 high with the same width.
    ''' </summary>
    Private Sub ShowixsaVexLogo()
        'start timers, enable pictureboxes and make visible
        'starts out at top left then goes to top right, alternates every minute
        DPLogoTimer.Enabled = True
        DPLogoPositionTimer.Enabled = True
        pbDPLogo.Enabled = True
        pbDPLogo.Visible = True
        pbDPText.Enabled = True
        pbDPText.Visible = True
        Try

            'determine height and width of picturebox
            xpbDPLogoHeight = xScreenHeight / 12
            xpbDPLogoWidth = xpbDPLogoHeight * 3.13
            xpbDPTextHeight = xpbDPLogoHeight / 2
            xpbDPTextWidth = xpbDPLogoWidth
            'set pb size and location
            pbDPLogo.Height = xpbDPLogoHeight
            pbDPLogo.Width = xpbDPLogoWidth
            pbDPText.Height = xpbDPTextHeight
            pbDPText.Width = xpbDPTextWidth
            xDPLogoMinuteNow = Now.Minute
            ' Even minutes choose top-left and odd minutes top-right. The text sits under the logo
            ' with a 5% gap: 25 + 90 × 1.05 = 119.5.
            If xDPLogoMinuteNow Mod 2 = 0 Then
                xDPLogoPosition = "TL"
                xpbDPLogoLocX = 25
                xpbDPLogoLocY = 25
                xpbDPTextLocX = 25
                xpbDPTextLocY = 25 + (xpbDPLogoHeight * 1.05)

            Else
                xDPLogoPosition = "TR"
                ' Right alignment uses the logo width for both boxes, which works because the text
                ' box was given the same width.
                xpbDPLogoLocX = xScreenWidth - 25 - pbDPLogo.Width
                xpbDPLogoLocY = 25
                xpbDPTextLocX = xScreenWidth - 25 - pbDPLogo.Width
                xpbDPTextLocY = 25 + (xpbDPLogoHeight * 1.05)

            End If
            pbDPLogo.Location = New Point(xpbDPLogoLocX, xpbDPLogoLocY)
            pbDPText.Location = New Point(xpbDPTextLocX, xpbDPTextLocY)

            ' Raises both boxes within whichever of the four panels holds the logo, keeping the
            ' text box above it.
            If DisplayPanelA.Contains(pbDPLogo) Then
                pbDPLogo.BringToFront()
                pbDPText.BringToFront()
            End If
            If DisplayPanelB.Contains(pbDPLogo) Then
                pbDPLogo.BringToFront()
                pbDPText.BringToFront()
            End If
            If DisplayPanelC.Contains(pbDPLogo) Then
                pbDPLogo.BringToFront()
                pbDPText.BringToFront()
            End If
            If DisplayPanelD.Contains(pbDPLogo) Then
                pbDPLogo.BringToFront()
                pbDPText.BringToFront()
            End If
            ' xDPTextisA is set to match the "A" text image just assigned.
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_A
            xDPTextisA = True

        Catch ex As Exception
            xFunctionName = "ShowixsaVexLogo"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
