' Shows a full-width scrolling text banner along the bottom tenth of one monitor. Its text and
' styling come from the Location, CustomMessage and NewsItem tables of a SQL Server database for
' LocationID 1. Loading picks the monitor and uses the account type to decide whether to start.
' DisplayBanner then reads the colours, font and speed, calls ShowBanner to build and measure the
' text, and places the form and label. BannerScrollTimer moves the label left on each tick and
' rebuilds the text whenever it has fully left the screen; while the ShowBanner flag is off, it
' polls the database instead. Fields carry state between these steps, so ShowBanner needs the
' screen size and font settings to be set first.
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Public Class DisplayBanner1
    Dim curCulture As System.Globalization.CultureInfo = _
                  System.Threading.Thread.CurrentThread.CurrentCulture
    Dim xLocUniqueID As String = ""
    Dim xLocationName As String = ""
    ''' <summary>
    ''' Read from Location in the load handler, and only R3, R2 and MP turn the banner on. If that
    ''' read fails, it stays Nothing and the banner stays off.
    ''' </summary>
    Dim xAccountType As String
    Dim xScreenWidth, xScreenHeight As Integer
    ''' <summary>
    ''' Holds the account-type decision during load, then the Location.ShowBanner column as re-read
    ''' by DisplayBanner and the timer, with DBNull counted as False. While True the timer scrolls;
    ''' otherwise it polls that column.
    ''' </summary>
    Dim xShowBanner As Boolean = False
    ''' <summary>
    ''' Only consulted once the banner is off: False stops the timer, and True keeps a two-minute
    ''' poll running.
    ''' </summary>
    Dim xLicensed As Boolean = False
    Dim xFeedBGColor As String
    Dim xFeedTextColor As String
    Dim xFeedFontType As String
    Dim xFeedFontStyle As String
    Dim xFeedFontSize As String = "M"
    Dim xFeedFontStyleInt As Integer = 0
    ''' <summary>
    ''' Starts as the stored setting and, after DisplayBanner, holds the number of pixels the label
    ''' moves per tick.
    ''' </summary>
    Dim xFeedSpeed As Integer = 30
    ''' <summary>
    ''' Index into Screen.AllScreens; the load handler resets it to 0 when it is out of range.
    ''' </summary>
    Dim xDisplayScreen As Integer = 0
    Dim xFunctionName As String
    Dim xValue As String
    ''' <summary>
    ''' Set by ShowBanner and True only when the built text is longer than ten characters.
    ''' DisplayBanner needs both this and xShowBanner before it places and starts the banner.
    ''' </summary>
    Dim ShowBannerNow As Boolean = False
    Dim xRSSNewsFeed As String = ""
    Dim xCustomMessage As String = ""
    ''' <summary>
    ''' The whole scrolling text: every non-empty custom message, then every non-empty news title,
    ''' each padded with five spaces on both sides.
    ''' </summary>
    Dim xBannerDisplay As String = ""
    Dim xBannerLength As Integer = 0
    Dim xCustomMessageRows As Integer = 0
    Dim xRSSFeedRows As Integer = 0
    Dim xCustomMessageLength As Integer = 0
    Dim xRSSFeedLength As Integer = 0
    Dim xBannerPanelW As Integer = 0
    Dim xBannerPanelH As Integer = 0
    Dim xlblTextXpos As Integer = 0
    Dim xlblTextYpos As Integer = 0

    Dim xFont As Font
    Dim xBannerSize As SizeF
    ''' <summary>
    ''' Measured size of xBannerDisplay in the current font, rounded to whole pixels. The width
    ''' decides when the label wraps round, and the height centres it vertically.
    ''' </summary>
    Dim xBannerWidth As Integer = 0
    Dim xBannerHeight As Integer = 0
    Dim xBannerTime As Integer = 0
    ''' <summary>
    ''' Top-left corner of the chosen monitor in virtual-screen coordinates, so the banner lands on
    ''' that monitor rather than the primary one.
    ''' </summary>
    Dim xScreenLeft, xScreenTop As Integer

    ''' <summary>
    ''' Button flags for mouse_event; DisplayBanner sends the left down and up pair.
    ''' </summary>
    Public Const MOUSEEVENTF_LEFTDOWN As Integer = &H2
    Public Const MOUSEEVENTF_LEFTUP As Integer = &H4
    Public Const MOUSEEVENTF_MIDDLEDOWN As Integer = &H20
    Public Const MOUSEEVENTF_MIDDLEUP As Integer = &H40
    Public Const MOUSEEVENTF_RIGHTDOWN As Integer = &H8
    Public Const MOUSEEVENTF_RIGHTUP As Integer = &H10

    <DllImport("User32.dll", EntryPoint:="SetCursorPos", CharSet:=CharSet.Auto, setLastError:=True)> _
    Public Shared Function SetCursorPos( _
    ByVal X As Integer, _
    ByVal Y As Integer) As Long
    End Function
    <DllImport("User32.dll", EntryPoint:="GetCursorPos", CharSet:=CharSet.Auto, setLastError:=True)> _
    Public Shared Function GetCursorPos(ByRef lpPoint As System.Drawing.Point) As Long
    End Function
    ''' <summary>
    ''' With dx and dy of 0 and no move flag, the event acts at the current cursor position.
    ''' </summary>
    Public Declare Sub mouse_event Lib "user32" (ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal cButtons As Integer, ByVal dwExtraInfo As IntPtr)

    ''' <summary>
    ''' Hands control back to Main when the banner closes: its cursor timer restarts at 100 ms,
    ''' CloseAll runs, the run-display button text turns grey and the cursor is shown again.
    ''' </summary>
    Private Sub DisplayBanner1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Main.TurnONCursorTimer.Interval = 100
        Main.TurnONCursorTimer.Enabled = True
        Main.CloseAll()
        Main.TSB_RunDisplay.ForeColor = Color.DimGray
        Cursor.Show()
    End Sub
    ''' <summary>
    ''' Runs three steps in order: read the location and monitor index, size the form to that
    ''' monitor, then read Licensed and decide from the account type whether to start the banner.
    ''' Each database step has its own Try, so a failure is logged and the next step still runs with
    ''' the field defaults.
    ''' </summary>
    Private Sub DisplayBanner1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Location Info
        Me.Visible = False
        Try
            Dim myConnection1 As SqlConnection
            Dim connectionString1, sSQL1 As String
            Dim myAdapter1 As SqlDataAdapter
            Dim myDataSet1 As DataSet
            connectionString1 = (My.Settings.ixsaVexConnectionString)
            myConnection1 = New SqlConnection(connectionString1)
            ' Only the first row is read. If LocationID 1 has no row, Rows(0) throws and the catch
            ' logs it, leaving the fields at their defaults (monitor 0, no account type).
            sSQL1 = "SELECT LocationName, LocUniqueID, AccountType, DisplayScreen FROM Location WHERE LocationID = '1'"
            myAdapter1 = New SqlDataAdapter(sSQL1, myConnection1)
            myDataSet1 = New DataSet()
            myAdapter1.Fill(myDataSet1, "daDisplayScreen")
            ' A DBNull name falls back to a fixed label. A DBNull AccountType or DisplayScreen is
            ' not handled here and throws into the catch.
            If IsDBNull(myDataSet1.Tables("daDisplayScreen").Rows(0).Item("LocationName")) Then
                xLocationName = "Screen A"
            Else
                xLocationName = myDataSet1.Tables("daDisplayScreen").Rows(0).Item("LocationName")
            End If
            If IsDBNull(myDataSet1.Tables("daDisplayScreen").Rows(0).Item("LocUniqueID")) Then
                xLocUniqueID = ""
            Else
                xLocUniqueID = myDataSet1.Tables("daDisplayScreen").Rows(0).Item("LocUniqueID")
            End If
            xAccountType = myDataSet1.Tables("daDisplayScreen").Rows(0).Item("AccountType")
            xDisplayScreen = myDataSet1.Tables("daDisplayScreen").Rows(0).Item("DisplayScreen")

            myDataSet1.Clear()
            myDataSet1.Dispose()
            myConnection1.Close()
        Catch ex As Exception
            xFunctionName = "Error: DB1_LD1"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Dim xScreens() As Screen
        Dim xScreen As Screen

        Dim xScreenx, xScreeny As Integer

        xScreens = Screen.AllScreens()
        ' GetUpperBound gives the monitor count minus one, so two monitors give 1 and allow
        ' indexes 0 and 1.
        Dim xUBound As Integer = xScreens.GetUpperBound(0)
        ' With a single monitor, or a stored index beyond the attached monitors, screen 0 is used.
        If xUBound = 0 Or xDisplayScreen > xUBound Then
            xDisplayScreen = 0
        End If
        xScreen = Screen.AllScreens(xDisplayScreen)
        xScreenx = xScreen.Bounds.X
        xScreeny = xScreen.Bounds.Y
        xScreenWidth = xScreen.Bounds.Width
        xScreenHeight = xScreen.Bounds.Height
        ' The width, height and offset used for all sizing and placing below come from the
        ' chosen screen.
        xScreenLeft = xScreenx
        xScreenTop = xScreeny
        Me.TopMost = True
        ' The form first covers the whole chosen monitor; DisplayBanner later shrinks it to the
        ' bottom strip.
        Me.Bounds = xScreen.Bounds
        Try
            Dim myConnection2 As SqlConnection
            Dim connectionString2, sSQL2 As String
            Dim myAdapter2 As SqlDataAdapter
            Dim myDataSet2 As DataSet
            connectionString2 = (My.Settings.ixsaVexConnectionString)
            myConnection2 = New SqlConnection(connectionString2)
            sSQL2 = "SELECT Licensed, ShowBanner FROM Location WHERE LocationID = '1'"
            myAdapter2 = New SqlDataAdapter(sSQL2, myConnection2)
            myDataSet2 = New DataSet()
            myAdapter2.Fill(myDataSet2, "daCloseTimer")
            ' Licensed is read before ShowBanner, so a DBNull Licensed throws and skips the
            ' ShowBanner read as well.
            xLicensed = myDataSet2.Tables("daCloseTimer").Rows(0).Item("Licensed")
            If IsDBNull(myDataSet2.Tables("daCloseTimer").Rows(0).Item("ShowBanner")) Then
                xShowBanner = False
            Else
                xShowBanner = myDataSet2.Tables("daCloseTimer").Rows(0).Item("ShowBanner")
            End If
            myDataSet2.Clear()
            myDataSet2.Dispose()
            myConnection2.Close()
        Catch ex As Exception
            xFunctionName = "DB1_LD2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        Try
            ' The account type decides here and replaces whatever ShowBanner value was just read.
            ' DisplayBanner then re-reads the column and has the final say.
            If xAccountType = "R3" Or xAccountType = "R2" Or xAccountType = "MP" Then
                xShowBanner = True
            Else
                xShowBanner = False
            End If
            If xShowBanner = True Then
                DisplayBanner()
            End If
        Catch ex As Exception
            xFunctionName = "DB1_LD3"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the feed styling, builds the text through ShowBanner and, if both flags allow, turns
    ''' the form into a strip over the bottom tenth of the monitor and starts the scroll timer.
    ''' Called from load, and again from the timer when a poll finds the banner switched back on.
    ''' </summary>
    Private Sub DisplayBanner()
        Try
            Dim myConnectionDB As SqlConnection
            Dim connectionStringDB, sSQL4 As String
            Dim myAdapter4 As SqlDataAdapter
            Dim myDataSet4 As DataSet
            connectionStringDB = (My.Settings.ixsaVexConnectionString)
            myConnectionDB = New SqlConnection(connectionStringDB)
            sSQL4 = "SELECT ShowBanner, FeedBGColor, FeedTextColor, FeedFontType, FeedFontStyle, FeedFontSize, FeedSpeed FROM Location WHERE LocationID = '1'"
            myAdapter4 = New SqlDataAdapter(sSQL4, myConnectionDB)
            myDataSet4 = New DataSet()
            myAdapter4.Fill(myDataSet4, "daFeedInfo")
            ' Each column falls back to a default on DBNull: black background, white text, Arial
            ' Narrow, Bold, size M and speed 30.
            If IsDBNull(myDataSet4.Tables("daFeedInfo").Rows(0).Item("ShowBanner")) Then
                xShowBanner = False
            Else
                xShowBanner = myDataSet4.Tables("daFeedInfo").Rows(0).Item("ShowBanner")
            End If
            If IsDBNull(myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedBGColor")) Then
                xFeedBGColor = "#000000"
            Else
                xFeedBGColor = myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedBGColor")
            End If
            If IsDBNull(myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedTextColor")) Then
                xFeedTextColor = "#FFFFFF"
            Else
                xFeedTextColor = myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedTextColor")
            End If
            If IsDBNull(myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedFontType")) Then
                xFeedFontType = "Arial Narrow"
            Else
                xFeedFontType = myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedFontType")
            End If
            If IsDBNull(myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedFontStyle")) Then
                xFeedFontStyle = "Bold"
            Else
                xFeedFontStyle = myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedFontStyle")
            End If
            If IsDBNull(myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedFontSize")) Then
                xFeedFontSize = "M"
            Else
                xFeedFontSize = myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedFontSize")
            End If
            If IsDBNull(myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedSpeed")) Then
                xFeedSpeed = 30
            Else
                xFeedSpeed = myDataSet4.Tables("daFeedInfo").Rows(0).Item("FeedSpeed")
            End If
            myDataSet4.Clear()
            myDataSet4.Dispose()
            myConnectionDB.Close()
        Catch xErr1 As Exception
            ' A failure here is only written to the console, and the fields keep their earlier
            ' values or defaults.
            Console.WriteLine(xErr1.Message)
        End Try
        ' Turns the stored speed into a pixel step: 50 gives 1 pixel per tick and 10 gives 5, so a
        ' larger stored number scrolls more slowly. The results 1 to 5 match none of the later
        ' tests, so each value is mapped at most once, and any other value is used as the step
        ' unchanged. With the 50 ms timer, the default 30 becomes 3 pixels per tick, or 60 pixels
        ' per second.
        If xFeedSpeed = 50 Then xFeedSpeed = 1
        If xFeedSpeed = 40 Then xFeedSpeed = 2
        If xFeedSpeed = 30 Then xFeedSpeed = 3
        If xFeedSpeed = 20 Then xFeedSpeed = 4
        If xFeedSpeed = 10 Then xFeedSpeed = 5
        Try
            ' ShowBanner must run before the placement below, because it sets ShowBannerNow and
            ' the measured xBannerHeight used to centre the label.
            ShowBanner()
            If ShowBannerNow = True And xShowBanner = True Then
                xBannerPanelW = xScreenWidth
                ' The Double result is rounded to Integer. For example, a 1080-pixel-high screen
                ' gives a 108-pixel banner 972 pixels below the screen's top.
                xBannerPanelH = xScreenHeight * 0.1
                Me.Size = New Size(xScreenWidth, xScreenHeight * 0.1)
                Me.Location = New Point(xScreenLeft, xScreenTop + xScreenHeight * 0.9)
                Me.BannerPanel.Size = New Size(xBannerPanelW, xBannerPanelH)
                Me.BannerPanel.Dock = DockStyle.Fill
                Me.BannerPanel.BackColor = ColorTranslator.FromHtml(xFeedBGColor)
                ' Both branches start the label just past the panel's right edge, so it scrolls in
                ' from off-screen, and centre it vertically. For a 108-pixel panel and text 50
                ' pixels high, the label sits 29 pixels down.
                If xDisplayScreen = 0 Then
                    xlblTextXpos = xBannerPanelW
                    xlblTextYpos = (xBannerPanelH - xBannerHeight) / 2
                End If
                If xDisplayScreen >= 1 Then
                    xlblTextXpos = xBannerPanelW
                    xlblTextYpos = (xBannerPanelH - xBannerHeight) / 2
                End If
                lblText.Location = New Point(xlblTextXpos, xlblTextYpos)
                ' The interval is set back to 50 ms each time the banner is shown, which also
                ' replaces a two-minute polling interval the timer may have had.
                Me.BannerScrollTimer.Enabled = True
                Me.BannerScrollTimer.Interval = 50
                Me.BannerPanel.Show()
                Me.TopMost = True
            Else
                ' With nothing to show or the flag off, the form is hidden and the timer keeps
                ' whatever state it had.
                xBannerPanelW = 0
                xBannerPanelH = 0
                Me.BannerPanel.Hide()
                Me.Hide()
            End If
        Catch ex As Exception
            xFunctionName = "Display Banner"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        Try
            ' Sends a left button press and release at the current cursor position each time
            ' DisplayBanner runs, whether or not the banner was shown.
            mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)
            mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)
        Catch ex As Exception
            xFunctionName = "DB1_Click"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    ''' <summary>
    ''' Works in two modes chosen by xShowBanner: scrolling, where each tick moves the label, and
    ''' polling, where each tick re-reads the ShowBanner column.
    ''' </summary>
    Private Sub BannerScrollTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BannerScrollTimer.Tick
        If xShowBanner = True Then
            ' The label has fully left the screen once its left edge is further left than minus
            ' its width. It then jumps back to the right screen edge and ShowBanner rebuilds the
            ' text, so new messages and titles appear only between passes. For a 2000-pixel text
            ' on a 1920-pixel screen at 3 pixels per tick, a pass takes 1307 ticks, about 65
            ' seconds.
            If lblText.Left < xBannerWidth * -1 Then
                lblText.Left = xScreenWidth
                ShowBanner()
            Else
                lblText.Left = lblText.Left - xFeedSpeed
            End If
        Else
            Try
                Dim myConnectionReload As SqlConnection
                Dim connectionStringReload, sSQL5 As String
                Dim myAdapter5 As SqlDataAdapter
                Dim myDataSet5 As DataSet
                connectionStringReload = (My.Settings.ixsaVexConnectionString)
                myConnectionReload = New SqlConnection(connectionStringReload)
                ' Only the flag is re-read while polling; if it is back on, DisplayBanner reloads
                ' the styling.
                sSQL5 = "SELECT ShowBanner FROM Location WHERE LocationID = '1'"
                myAdapter5 = New SqlDataAdapter(sSQL5, myConnectionReload)
                myDataSet5 = New DataSet()
                myAdapter5.Fill(myDataSet5, "daFeedInfo")
                If IsDBNull(myDataSet5.Tables("daFeedInfo").Rows(0).Item("ShowBanner")) Then
                    xShowBanner = False
                Else
                    xShowBanner = myDataSet5.Tables("daFeedInfo").Rows(0).Item("ShowBanner")
                End If
                myDataSet5.Clear()
                myDataSet5.Dispose()
                myConnectionReload.Close()
            Catch xErr1 As Exception
                Console.WriteLine(xErr1.Message)
            End Try
            ' Flag back on: DisplayBanner reloads everything, and the next tick scrolls again.
            If xShowBanner = True Then
                DisplayBanner()
            Else
                ' Flag off: an unlicensed location stops the timer, which ends polling, while a
                ' licensed one polls again every 120000 ms (two minutes).
                If xLicensed = False Then
                    BannerScrollTimer.Enabled = False
                    BannerPanel.Hide()
                Else
                    BannerScrollTimer.Interval = 120000
                    BannerScrollTimer.Enabled = True
                    xBannerPanelW = 0
                    xBannerPanelH = 0
                    BannerPanel.Hide()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the banner text from scratch, then chooses the font and measures the text. Each of
    ''' its three stages has its own Try, so a failed query leaves that part out and the rest still
    ''' runs. It relies on xScreenHeight and the font fields set earlier by the load handler and
    ''' DisplayBanner.
    ''' </summary>
    Private Sub ShowBanner()
        xBannerDisplay = ""
        xCustomMessage = ""
        xRSSNewsFeed = ""
        'Get Custom Message
        Try
            Dim myConnection3CM As SqlConnection
            Dim connectionString3CM As String = (My.Settings.ixsaVexConnectionString)
            myConnection3CM = New SqlConnection(connectionString3CM)
            Dim myAdapter3CM As SqlDataAdapter
            Dim myDataSet3CM As DataSet
            ' Every custom message for the location is included, in the order the query returns
            ' them.
            Dim sSQL3CM As String = "SELECT Message FROM CustomMessage WHERE LocationID = '1'"
            myAdapter3CM = New SqlDataAdapter(sSQL3CM, myConnection3CM)
            myDataSet3CM = New DataSet()
            myAdapter3CM.Fill(myDataSet3CM, "daCustomMessage")
            xCustomMessageRows = myDataSet3CM.Tables("daCustomMessage").Rows.Count
            If xCustomMessageRows > 0 Then
                Dim xDoCustomMessageLoop As Boolean = True
                Dim xCustomLoopKounter As Integer = 0
                ' The inner While walks every row once and clears the flag on the last row, so the
                ' outer Do runs a single time.
                Do
                    While xCustomLoopKounter < xCustomMessageRows
                        If IsDBNull(myDataSet3CM.Tables("daCustomMessage").Rows(xCustomLoopKounter).Item("Message")) Then
                            xCustomMessage = ""
                        Else
                            xCustomMessage = myDataSet3CM.Tables("daCustomMessage").Rows(xCustomLoopKounter).Item("Message")
                        End If
                        xCustomMessageLength = Len(xCustomMessage)
                        xBannerLength = Len(xBannerDisplay)
                        If xCustomMessageLength > 0 Then
                            ' Empty or DBNull messages add nothing. Each kept item gets five
                            ' spaces on both sides, so consecutive items end up ten spaces apart:
                            ' Hello then News gives five spaces, Hello, ten spaces, News, five
                            ' spaces.
                            xBannerDisplay = xBannerDisplay + "     " + xCustomMessage + "     "
                        End If
                        xCustomLoopKounter = xCustomLoopKounter + 1
                        If xCustomLoopKounter = xCustomMessageRows Then
                            xDoCustomMessageLoop = False
                            Exit While
                        End If

                    End While
                Loop While xDoCustomMessageLoop
            Else
                xCustomMessage = ""
                xBannerDisplay = ""
            End If
            myDataSet3CM.Clear()
            myDataSet3CM.Dispose()
            myConnection3CM.Close()
        Catch ex As Exception
            xFunctionName = "Banner1 - Get Custom Message"
            xValue = "Error: " & ex.Message
            Console.WriteLine(ex.Message)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        'Get RSS News Feed Titles
        Try
            Dim myConnection7NW As SqlConnection
            Dim connectionString7NW As String = (My.Settings.ixsaVexConnectionString)
            myConnection7NW = New SqlConnection(connectionString7NW)
            Dim myAdapter7NW As SqlDataAdapter
            Dim myDataSet7NW As DataSet
            ' All news titles are read, newest DateAcquired first with NewsItemID breaking ties,
            ' and appended after the custom messages with the same padding.
            Dim sSQL7NW As String = "SELECT  Title FROM NewsItem ORDER BY DateAcquired DESC, NewsItemID"
            myAdapter7NW = New SqlDataAdapter(sSQL7NW, myConnection7NW)
            myDataSet7NW = New DataSet()
            myAdapter7NW.Fill(myDataSet7NW, "daNewsItem")
            xRSSFeedRows = myDataSet7NW.Tables("daNewsItem").Rows.Count
            If xRSSFeedRows > 0 Then
                Dim xDoRSSNewFeedLoop As Boolean = True
                Dim xNewsLoopKounter As Integer = 0
                Do
                    While xNewsLoopKounter < xRSSFeedRows
                        If IsDBNull(myDataSet7NW.Tables("daNewsItem").Rows(xNewsLoopKounter).Item("Title")) Then
                            xRSSNewsFeed = ""
                        Else
                            xRSSNewsFeed = myDataSet7NW.Tables("daNewsItem").Rows(xNewsLoopKounter).Item("Title")
                        End If
                        xRSSFeedLength = Len(xRSSNewsFeed)
                        xBannerLength = Len(xBannerDisplay)
                        If xRSSFeedLength > 0 Then
                            xBannerDisplay = xBannerDisplay + "     " + xRSSNewsFeed + "     "
                        End If
                        xNewsLoopKounter = xNewsLoopKounter + 1
                        If xNewsLoopKounter = xRSSFeedRows Then
                            xDoRSSNewFeedLoop = False
                            Exit While
                        End If

                    End While
                Loop While xDoRSSNewFeedLoop
            Else
                xRSSNewsFeed = ""
            End If
            myDataSet7NW.Clear()
            myDataSet7NW.Dispose()
            myConnection7NW.Close()
        Catch ex As Exception
            xFunctionName = "Banner1 - Get RSS News"
            xValue = "Error: " & ex.Message
            Console.WriteLine(ex.Message)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' Maps the style name to the System.Drawing.FontStyle value with the same number. An
        ' unrecognised name keeps the value from the previous call, which starts at 0 (Regular).
        If xFeedFontStyle = "Regular" Then xFeedFontStyleInt = 0
        If xFeedFontStyle = "Bold" Then xFeedFontStyleInt = 1
        If xFeedFontStyle = "Italic" Then xFeedFontStyleInt = 2
        If xFeedFontStyle = "Underline" Then xFeedFontStyleInt = 4
        If xFeedFontStyle = "Strikeout" Then xFeedFontStyleInt = 8
        Try
            Dim xTextFamilyOK As Boolean
            ' This trial font, at half the banner height, only tests the family name. GDI+
            ' substitutes another family when the requested one is not installed, so a name that
            ' comes back different (compared without case) means the family is missing and Arial
            ' Narrow is used instead.
            Dim TextTypeface As Font = New Font(xFeedFontType, xScreenHeight * 0.1 * 0.5, xFeedFontStyleInt, GraphicsUnit.Point)
            xTextFamilyOK = StrComp(xFeedFontType, TextTypeface.Name, CompareMethod.Text) = 0
            TextTypeface.Dispose()
            Dim xOldFont As Font = xFont
            If xTextFamilyOK = False Then
                xFeedFontType = "Arial Narrow"
            End If
            ' The point size scales with the monitor height: S, M and L are 3%, 4.5% and 5.5% of
            ' it. A 1080-pixel monitor gives 32.4, 48.6 and 59.4 points. Any other size code
            ' leaves xFont unchanged.
            If xFeedFontSize = "S" Then xFont = New Font(xFeedFontType, xScreenHeight * 0.1 * 0.3, xFeedFontStyleInt, GraphicsUnit.Point)
            If xFeedFontSize = "M" Then xFont = New Font(xFeedFontType, xScreenHeight * 0.1 * 0.45, xFeedFontStyleInt, GraphicsUnit.Point)
            If xFeedFontSize = "L" Then xFont = New Font(xFeedFontType, xScreenHeight * 0.1 * 0.55, xFeedFontStyleInt, GraphicsUnit.Point)
            lblText.Text = xBannerDisplay
            lblText.Font = xFont
            ' The old font is disposed only after the label has the new one, and not when no new
            ' font was made, so the label never holds a disposed font.
            If xOldFont IsNot Nothing AndAlso xOldFont IsNot xFont Then xOldFont.Dispose()
            lblText.ForeColor = ColorTranslator.FromHtml(xFeedTextColor)
            ' Measures the text with a Graphics taken from the label; the SizeF width and height
            ' are rounded to Integer for the timer's wrap test and the vertical centring.
            Using g5 As Graphics = Me.lblText.CreateGraphics()
                Me.xBannerSize = g5.MeasureString(Me.xBannerDisplay, Me.xFont)
                xBannerWidth = xBannerSize.Width
                xBannerHeight = xBannerSize.Height
            End Using
        Catch ex As Exception
            xFunctionName = "Banner1 - Build"
            xValue = "Error: " & ex.Message
            Console.WriteLine(ex.Message)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' More than ten characters are needed. A single non-empty item already gives 5 + 1 + 5 =
        ' 11, so any kept message or title qualifies and only an empty build keeps the banner
        ' hidden.
        If Len(xBannerDisplay) > 10 Then
            ShowBannerNow = True
            Me.TopMost = True
            Console.WriteLine(xBannerDisplay)
        Else
            ShowBannerNow = False
        End If

    End Sub
End Class
