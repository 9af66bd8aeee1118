Imports System
Imports System.Globalization
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

''' <summary>
''' Shows a scrolling text strip along the bottom tenth of one monitor. Load picks the monitor and
''' decides whether to start. DisplayBanner reads colours, font and speed, then calls ShowBanner to
''' build and measure the text. It then starts BannerScrollTimer, which moves the label and rebuilds
''' the text after each full pass. Every query reads the Location row with LocationID 2, and query
''' failures are logged while the fields keep their earlier values.
''' </summary>
Class DisplayBanner2
    Private curCulture As CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
    Private xLocUniqueID As String = ""
    Private xLocationName As String = ""
    Private xAccountType As String
    Private xScreenWidth As Integer
    Private xScreenHeight As Integer
    ''' <summary>
    ''' Assigned in several places. Load sets it from the database and then overwrites it from the
    ''' account type. DisplayBanner reads it from the database again, and the timer chooses between
    ''' scrolling and polling by its value.
    ''' </summary>
    Private xShowBanner As Boolean = False
    Private xFreeDemo As Boolean = False
    Private xLicensed As Boolean = False
    Private xFeedBGColor As String
    Private xFeedTextColor As String
    Private xFeedFontType As String
    Private xFeedFontStyle As String
    ''' <summary>
    ''' Takes the letters S, M or L, which ShowBanner turns into a font scale. Any other letter
    ''' leaves the current font in place.
    ''' </summary>
    Private xFeedFontSize As String = "M"
    ''' <summary>
    ''' Passed to the Font constructor as a FontStyle value: 0 Regular, 1 Bold, 2 Italic, 4
    ''' Underline, 8 Strikeout.
    ''' </summary>
    Private xFeedFontStyleInt As Integer = 0
    ''' <summary>
    ''' Stored in the database as 10, 20, 30, 40 or 50. DisplayBanner maps it to 5 down to 1, which
    ''' is the number of pixels the label moves on each timer tick.
    ''' </summary>
    Private xFeedSpeed As Integer = 30
    Private xDisplayScreen As Integer = 0
    Private xFunctionName As String
    Private xValue As String
    ''' <summary>
    ''' ShowBanner sets this to True only when the built text is longer than 10 characters.
    ''' </summary>
    Private ShowBannerNow As Boolean = False
    Private xRSSNewsFeed As String = ""
    Private xCustomMessage As String = ""
    ''' <summary>
    ''' Rebuilt from scratch on every ShowBanner call. Each non-empty message or news title is
    ''' wrapped in five spaces on each side.
    ''' </summary>
    Private xBannerDisplay As String = ""
    Private xBannerLength As Integer = 0
    Private xCustomMessageRows As Integer = 0
    Private xRSSFeedRows As Integer = 0
    Private xCustomMessageLength As Integer = 0
    Private xRSSFeedLength As Integer = 0
    Private xBannerPanelW As Integer = 0
    Private xBannerPanelH As Integer = 0

    Private xlblTextXpos As Integer = 0
    Private xlblTextYpos As Integer = 0

    Private xFont As Font
    Private xBannerSize As SizeF
    ''' <summary>
    ''' The measured text width in pixels. The timer wraps the label back to the right once its Left
    ''' value drops below minus this width.
    ''' </summary>
    Private xBannerWidth As Integer = 0
    Private xBannerHeight As Integer = 0
    Private xBannerTime As Integer = 0

    Public Declare Auto Function SetCursorPos Lib "User32.dll" ( _
    ByVal X As Integer, ByVal Y As Integer) As Long

    Public Declare Auto Function GetCursorPos Lib "User32.dll" ( _
    ByRef lpPoint As Point) As Long

    ''' <summary>
    ''' Used only as a left press followed by a release in DisplayBanner. No move flag is passed, so
    ''' dx and dy are ignored and the click lands wherever the cursor currently is.
    ''' </summary>
    Public Declare Sub mouse_event Lib "user32" ( _
    ByVal dwFlags As Integer, _
    ByVal dx As Integer, _
    ByVal dy As Integer, _
    ByVal cButtons As Integer, _
    ByVal dwExtraInfo As IntPtr)

    ''' <summary>
    ''' Win32 mouse_event flag values; only the left-button pair is sent in this class.
    ''' </summary>
    Public Const MOUSEEVENTF_LEFTDOWN As Integer = &H2
    Public Const MOUSEEVENTF_LEFTUP As Integer = &H4
    Public Const MOUSEEVENTF_MIDDLEDOWN As Integer = &H20
    Public Const MOUSEEVENTF_MIDDLEUP As Integer = &H40
    Public Const MOUSEEVENTF_RIGHTDOWN As Integer = &H8
    Public Const MOUSEEVENTF_RIGHTUP As Integer = &H10

    ''' <summary>
    ''' Hands control back to Main when the form closes: it restarts the cursor timer at 100 ms,
    ''' calls CloseAll, greys the run button and shows the cursor. Cursor.Show raises the system
    ''' display count by one, so it balances one earlier Cursor.Hide.
    ''' </summary>
    Private Sub DisplayBanner2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Main.TurnONCursorTimer.Interval = 100
        Main.TurnONCursorTimer.Enabled = True

        Main.CloseAll()

        Main.TSB_RunDisplay.ForeColor = Color.DimGray

        Cursor.Show()
    End Sub

    ''' <summary>
    ''' Runs three guarded steps in order: read the screen assignment, read the Licensed and
    ''' ShowBanner flags, then decide from the account type. A failure in one step is logged, and
    ''' the later steps still run with whatever the fields hold.
    ''' </summary>
    Private Sub DisplayBanner2_Load(ByVal sender As _
          System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the form to be not visible until I am ready to show it.
        Me.Visible = False

        '------------------------------------------------------------
        'Get Screen Assignment for Banner
        '------------------------------------------------------------

        Try
            ' Fill opens and closes the connection on its own when the connection is closed, so no
            ' explicit Open is needed before it.
            Dim conString As String = My.Settings.ixsaVexConnectionString

            Dim conn As New SqlClient.SqlConnection(conString)
            Dim sqlSELECT As String = "SELECT LocationName, LocUniqueID, AccountType, DisplayScreen " & _
                                      "FROM Location " & _
                                      "WHERE LocationID = '2'"

            Dim adapter As New SqlClient.SqlDataAdapter(sqlSELECT, conn)
            Dim ds As New DataSet
            adapter.Fill(ds, "daDisplayScreen")

            ' Rows(0) throws when no Location row has ID 2. The catch below then logs the error,
            ' and xDisplayScreen stays 0 and xAccountType stays Nothing.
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

            ' These two columns have no DBNull check. A null here throws into the catch after the
            ' name and ID have already been assigned.
            xAccountType = ds.Tables("daDisplayScreen").Rows(0)("AccountType")
            xDisplayScreen = ds.Tables("daDisplayScreen").Rows(0)("DisplayScreen")

            ds.Clear()
            ds.Dispose()
            conn.Close()
        Catch ex As Exception
            xFunctionName = "Error: DB2_LD1"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '-------------------------------------
        ' Configure Screen View of Display Monitor
        '-------------------------------------
        Dim availableScreens As Screen() = Screen.AllScreens

        ' An upper bound of 0 means only one monitor exists, so any stored screen number is
        ' replaced by 0. A stored number beyond the last monitor is also replaced by 0.
        If availableScreens.GetUpperBound(0) = 0 Or xDisplayScreen > availableScreens.GetUpperBound(0) Then
            xDisplayScreen = 0
        End If

        ' The index is guaranteed to fall within the monitor list by the check above. For example,
        ' with three monitors the upper bound is 2, so a stored value of 3 falls back to monitor
        ' 0.
        Dim bannerScreen As Screen = Screen.AllScreens(xDisplayScreen)
        Dim screen_x As Integer = bannerScreen.Bounds.X
        Dim screen_y As Integer = bannerScreen.Bounds.Y

        xScreenWidth = bannerScreen.Bounds.Width
        xScreenHeight = bannerScreen.Bounds.Height

        Me.TopMost = True

        ' Full monitor width and 10% of its height, placed in the bottom 10% of that monitor. On a
        ' 1080-pixel-high screen the form is 108 pixels tall with its top at 972 plus the
        ' monitor's Y offset.
        Me.Size = New Size(xScreenWidth, xScreenHeight * 0.1)
        Me.Location = New Point(screen_x, (xScreenHeight * 0.9 + screen_y))

        '-----------------------------------------------
        ' Get User Setting of Show Banner
        '-----------------------------------------------

        Try
            Dim conString As String = My.Settings.ixsaVexConnectionString

            Dim conn As New SqlClient.SqlConnection(conString)

            Dim sqlSELECT As String = "SELECT Licensed, ShowBanner " & _
                                      "FROM Location " & _
                                      "WHERE LocationID = '2'"

            Dim adapter As New SqlClient.SqlDataAdapter(sqlSELECT, conn)
            Dim ds As New DataSet
            adapter.Fill(ds, "daCloseTimer")

            ' Licensed has no DBNull check, so a null throws into the catch and skips the
            ' ShowBanner read. Licensed later decides whether the timer keeps polling once the
            ' banner is off.
            xLicensed = ds.Tables("daCloseTimer").Rows(0)("Licensed")
            If IsDBNull(ds.Tables("daCloseTimer").Rows(0)("ShowBanner")) Then
                xShowBanner = False
            Else
                xShowBanner = ds.Tables("daCloseTimer").Rows(0)("ShowBanner")
            End If
            ds.Clear()
            ds.Dispose()
            conn.Close()
        Catch ex As Exception
            xFunctionName = "DB2_LD2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '-------------------------------------
        'Display Banner
        '-------------------------------------
        Try
            ' The account type replaces the ShowBanner value just read: only R3, R2 and MP
            ' continue. Nothing, which is left when the first query failed, compares as an empty
            ' string and so gives False.
            If xAccountType = "R3" Or xAccountType = "R2" Or xAccountType = "MP" Then
                xShowBanner = True
            Else
                xShowBanner = False
            End If

            If xShowBanner = True Then
                DisplayBanner()
            End If
        Catch ex As Exception
            xFunctionName = "DB2_LD3"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the display settings, normalizes the speed and builds the text through ShowBanner,
    ''' then either starts scrolling or hides. It is called from Load and again from the timer when
    ''' the database flag turns back on.
    ''' </summary>
    Private Sub DisplayBanner()
        '-----------------------------------------------
        ' Retrieve Settings
        '-----------------------------------------------
        Try
            Dim conString As String = My.Settings.ixsaVexConnectionString

            Dim conn As New SqlClient.SqlConnection(conString)

            Dim sqlSELECT As String = "SELECT ShowBanner, " & _
                                            "FeedBGColor, " & _
                                            "FeedTextColor, " & _
                                            "FeedFontType, " & _
                                            "FeedFontStyle, " & _
                                            "FeedFontSize, " & _
                                            "FeedSpeed " & _
                                      "FROM Location " & _
                                      "WHERE LocationID = '2'"

            Dim adapter As New SqlClient.SqlDataAdapter(sqlSELECT, conn)
            Dim ds As New DataSet
            adapter.Fill(ds, "daFeedInfo")

            ' The database flag read here now decides, replacing the account-type result from
            ' Load. If this query fails, the value from Load is kept.
            If IsDBNull(ds.Tables("daFeedInfo").Rows(0)("ShowBanner")) Then
                xShowBanner = False
            Else
                xShowBanner = ds.Tables("daFeedInfo").Rows(0)("ShowBanner")
            End If

            ' Each null column gets a fixed default. If the whole query fails, the error only
            ' reaches the console and every field keeps the value from the previous call.
            If IsDBNull(ds.Tables("daFeedInfo").Rows(0)("FeedBGColor")) Then
                xFeedBGColor = "#000000"
            Else
                xFeedBGColor = ds.Tables("daFeedInfo").Rows(0)("FeedBGColor")
            End If

            If IsDBNull(ds.Tables("daFeedInfo").Rows(0)("FeedTextColor")) Then
                xFeedTextColor = "#FFFFFF"
            Else
                xFeedTextColor = ds.Tables("daFeedInfo").Rows(0)("FeedTextColor")
            End If

            If IsDBNull(ds.Tables("daFeedInfo").Rows(0)("FeedFontType")) Then
                xFeedFontType = "Arial Narrow"
            Else
                xFeedFontType = ds.Tables("daFeedInfo").Rows(0)("FeedFontType")
            End If

            If IsDBNull(ds.Tables("daFeedInfo").Rows(0)("FeedFontStyle")) Then
                xFeedFontStyle = "Bold"
            Else
                xFeedFontStyle = ds.Tables("daFeedInfo").Rows(0)("FeedFontStyle")
            End If
            If IsDBNull(ds.Tables("daFeedInfo").Rows(0)("FeedFontSize")) Then
                xFeedFontSize = "M"
            Else
                xFeedFontSize = ds.Tables("daFeedInfo").Rows(0)("FeedFontSize")
            End If

            If IsDBNull(ds.Tables("daFeedInfo").Rows(0)("FeedSpeed")) Then
                xFeedSpeed = 30
            Else
                xFeedSpeed = ds.Tables("daFeedInfo").Rows(0)("FeedSpeed")
            End If

            ds.Clear()
            ds.Dispose()
            conn.Close()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        '-- Convert scrolling to 1 - 5 scale
        If xFeedSpeed = 50 Then
            xFeedSpeed = 1
        End If
        If xFeedSpeed = 40 Then
            xFeedSpeed = 2
        End If
        If xFeedSpeed = 30 Then
            xFeedSpeed = 3
        End If
        If xFeedSpeed = 20 Then
            xFeedSpeed = 4
        End If
        If xFeedSpeed = 10 Then
            xFeedSpeed = 5
        End If

        '-- Show Banner

        Try
            ' Must run before the layout below: it sets ShowBannerNow and xBannerHeight, and the
            ' vertical centring uses that height.
            ShowBanner()
            If ShowBannerNow = True And xShowBanner = True Then
                xBannerPanelW = xScreenWidth
                xBannerPanelH = xScreenHeight * 0.1
                BannerPanel.Size = New Size(xBannerPanelW, xBannerPanelH)
                BannerPanel.Dock = DockStyle.Bottom
                BannerPanel.BackColor = System.Drawing.ColorTranslator.FromHtml(xFeedBGColor)

                ' The label starts just past the panel's right edge and is centred vertically. For
                ' example, a 108-pixel panel with 41-pixel-high text gives (108 - 41) / 2 = 33.5,
                ' which rounds to 34 when stored as an Integer.
                If xDisplayScreen = 0 Then
                    xlblTextXpos = xBannerPanelW
                    xlblTextYpos = (xBannerPanelH - xBannerHeight) / 2
                End If
                If xDisplayScreen >= 1 Then
                    xlblTextXpos = xBannerPanelW
                    xlblTextYpos = (xBannerPanelH - xBannerHeight) / 2
                End If

                lblText.Location = New Point(xlblTextXpos, xlblTextYpos)

                ' Each 50 ms tick moves the label left by xFeedSpeed pixels. This also restores
                ' the 50 ms interval after the timer has been polling at two minutes.
                BannerScrollTimer.Enabled = True
                BannerScrollTimer.Interval = 50

                BannerPanel.Show()
                Me.TopMost = True
            Else
                xBannerPanelW = 0
                xBannerPanelH = 0
                BannerPanel.Hide()
                Me.Hide()
            End If
        Catch ex As Exception
            xFunctionName = "Display Banner"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            ' Sends a press and release at the current cursor position. Any exception from the
            ' native call is logged and does not stop the method.
            mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)
            mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)
        Catch ex As Exception
            xFunctionName = "DB2_Click"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


    End Sub
    ''' <summary>
    ''' Works in two modes. While xShowBanner is True it scrolls the label; otherwise it polls the
    ''' database flag. For example, with a 1920-pixel screen, 3000-pixel text and speed 3, one pass
    ''' takes about 4920 / 3 = 1640 ticks, roughly 82 seconds.
    ''' </summary>
    Private Sub BannerScrollTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BannerScrollTimer.Tick
        If xShowBanner = True Then
            ' The label is fully off the left edge only once Left is below minus its width.
            If lblText.Left < (xBannerWidth * -1) Then
                ' Screen width equals the panel width here, because DisplayBanner sizes the panel
                ' to xScreenWidth.
                lblText.Left = xScreenWidth
                ' Rebuilding the text after each pass picks up new messages and news, and gives a
                ' new width for the next wrap test. If the rebuild fails, the previous text and
                ' width stay in place.
                ShowBanner()
            Else

                lblText.Left -= xFeedSpeed
            End If
        Else

            '-- Check to see if settings have changed
            Try
                ' Polling mode: the flag is read on its own so that the banner can be switched
                ' back on without restarting the form.
                Dim conString As String = My.Settings.ixsaVexConnectionString

                Dim conn As New SqlClient.SqlConnection(conString)

                Dim sqlSELECT As String = "SELECT ShowBanner " & _
                                          "FROM Location " & _
                                          "WHERE LocationID = '2'"

                Dim adapter As New SqlClient.SqlDataAdapter(sqlSELECT, conn)
                Dim ds As New DataSet
                adapter.Fill(ds, "daFeedInfo")

                If IsDBNull(ds.Tables("daFeedInfo").Rows(0)("ShowBanner")) Then
                    xShowBanner = False
                Else
                    xShowBanner = ds.Tables("daFeedInfo").Rows(0)("ShowBanner")
                End If

                ds.Clear()
                ds.Dispose()
                conn.Close()

            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try

            ' DisplayBanner resets the interval to 50 ms and restarts scrolling.
            If xShowBanner = True Then
                DisplayBanner()
            Else


                ' When unlicensed, the timer stops and nothing polls again. When licensed, it
                ' checks every 1000 * 120 ms, which is two minutes.
                If xLicensed = False Then
                    BannerScrollTimer.Enabled = False
                    BannerPanel.Hide()
                Else
                    BannerScrollTimer.Interval = 1000 * 120
                    BannerScrollTimer.Enabled = True
                    xBannerPanelW = 0
                    xBannerPanelH = 0
                    BannerPanel.Hide()
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the banner text from custom messages and then news titles, chooses and checks the
    ''' font, measures the text, and sets ShowBannerNow. The three strings are cleared first so that
    ''' each call starts empty; if one query fails, the text holds only the other part.
    ''' </summary>
    Private Sub ShowBanner()
        xBannerDisplay = ""
        xCustomMessage = ""
        xRSSNewsFeed = ""

        '-- Get live data

        '-----------------------------------------------
        ' Retrieve Custom Message
        '-----------------------------------------------
        Try
            Dim conString As String = My.Settings.ixsaVexConnectionString

            Dim conn As New SqlClient.SqlConnection(conString)

            Dim sqlSELECT As String = "SELECT Message " & _
                                      "FROM CustomMessage " & _
                                      "WHERE LocationID = '2'"

            Dim adapter As New SqlClient.SqlDataAdapter(sqlSELECT, conn)
            Dim ds As New DataSet
            adapter.Fill(ds, "daCustomMessage")

            ' The inner loop visits each row once in table order and leaves at the last row, so
            ' the outer loop finishes after a single run. Null or empty messages are skipped.
            xCustomMessageRows = ds.Tables("daCustomMessage").Rows.Count
            If xCustomMessageRows > 0 Then
                Dim xTest As Boolean = True
                Dim x As Integer = 0
                Do
                    Do While x < xCustomMessageRows
                        If IsDBNull(ds.Tables("daCustomMessage").Rows(x)("Message")) Then
                            xCustomMessage = ""
                        Else
                            xCustomMessage = ds.Tables("daCustomMessage").Rows(x)("Message")
                        End If
                        xCustomMessageLength = Len(xCustomMessage)
                        xBannerLength = Len(xBannerDisplay)
                        If xCustomMessageLength > 0 Then
                            ' For example, the messages "Sale" and "Open" give five spaces, Sale,
                            ' ten spaces, Open, five spaces, for 28 characters in all.
                            xBannerDisplay = xBannerDisplay & "     " & xCustomMessage & "     "
                        End If
                        x += 1
                        If x = xCustomMessageRows Then
                            xTest = False
                            Exit Do
                        End If
                    Loop
                Loop While xTest = True
            Else
                xCustomMessage = ""
                xBannerDisplay = ""
            End If

            ds.Clear()
            ds.Dispose()
            conn.Close()
        Catch ex As Exception
            xFunctionName = "Banner2 - Get Custom Message"
            xValue = "Error: " & ex.Message
            Console.WriteLine(ex.Message)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        '-----------------------------------------------
        ' Retrieve RSS News
        '-----------------------------------------------
        Try
            Dim conString As String = My.Settings.ixsaVexConnectionString

            Dim conn As New SqlClient.SqlConnection(conString)

            ' Reads all news rows with no location filter, newest DateAcquired first and ties
            ' broken by NewsItemID. These titles are appended after the custom messages.
            Dim sqlSELECT As String = "SELECT  Title " & _
                                      "FROM NewsItem " & _
                                      "ORDER BY DateAcquired DESC, NewsItemID"

            Dim adapter As New SqlClient.SqlDataAdapter(sqlSELECT, conn)
            Dim ds As New DataSet
            adapter.Fill(ds, "daNewsItem")

            xRSSFeedRows = ds.Tables("daNewsItem").Rows.Count
            If xRSSFeedRows > 0 Then
                Dim xTest As Boolean = True
                Dim x As Integer = 0
                Do
                    Do While x < xRSSFeedRows
                        If IsDBNull(ds.Tables("daNewsItem").Rows(x)("Title")) Then
                            xRSSNewsFeed = ""
                        Else
                            xRSSNewsFeed = ds.Tables("daNewsItem").Rows(x)("Title")
                        End If
                        xRSSFeedLength = Len(xRSSNewsFeed)
                        xBannerLength = Len(xBannerDisplay)
                        If xRSSFeedLength > 0 Then
                            xBannerDisplay = xBannerDisplay & "     " & xRSSNewsFeed & "     "
                        End If
                        x += 1
                        If x = xRSSFeedRows Then
                            xTest = False
                            Exit Do
                        End If
                    Loop
                Loop While xTest = True
            Else
                xRSSNewsFeed = ""
            End If
            ds.Clear()
            ds.Dispose()
            conn.Close()
        Catch ex As Exception
            xFunctionName = "Banner2 - Get RSS News"
            xValue = "Error: " & ex.Message
            Console.WriteLine(ex.Message)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '-----------------------------------------------------------
        'True start of function
        '-----------------------------------------------------------
        If xFeedFontStyle = "Regular" Then
            xFeedFontStyleInt = 0
        End If
        If xFeedFontStyle = "Bold" Then
            xFeedFontStyleInt = 1
        End If
        If xFeedFontStyle = "Italic" Then
            xFeedFontStyleInt = 2
        End If
        If xFeedFontStyle = "Underline" Then
            xFeedFontStyleInt = 4
        End If
        If xFeedFontStyle = "Strikeout" Then
            xFeedFontStyleInt = 8
        End If

        Try
            Dim fontValid As Boolean

            ' GDI+ substitutes another family when the requested name is not installed. Comparing
            ' the created font's Name case-insensitively detects the substitution, and the code
            ' then falls back to Arial Narrow. The trial size does not matter.
            With New Font(xFeedFontType, _
                          xScreenHeight * 0.1 * 0.5, _
                          xFeedFontStyleInt, _
                          GraphicsUnit.Point)

                fontValid = (StrComp(xFeedFontType, .Name, _
                    CompareMethod.Text) = 0)
                .Dispose()
            End With
            If fontValid = False Then
                xFeedFontType = "Arial Narrow"
            End If

            ' The old font is kept so that it can be disposed after the label has switched to the
            ' new one. When the size letter is not S, M or L, xFont is still the same object, and
            ' the IsNot test stops it from being disposed while the label still uses it.
            Dim oldFont As Font = xFont
            If xFeedFontSize = "S" Then
                ' Point sizes scale with screen height. On a 1080-pixel screen, S is 32.4, M is
                ' 48.6 and L is 59.4 points; at 96 DPI, M comes to about 65 pixels inside the
                ' 108-pixel strip.
                xFont = New Font(xFeedFontType, xScreenHeight * 0.1 * 0.3, xFeedFontStyleInt, GraphicsUnit.Point)
            End If
            If xFeedFontSize = "M" Then
                xFont = New Font(xFeedFontType, xScreenHeight * 0.1 * 0.45, xFeedFontStyleInt, GraphicsUnit.Point)
            End If
            If xFeedFontSize = "L" Then
                xFont = New Font(xFeedFontType, xScreenHeight * 0.1 * 0.55, xFeedFontStyleInt, GraphicsUnit.Point)
            End If
            '-- Determine Footprint of Banner
            lblText.Text = xBannerDisplay
            lblText.Font = xFont
            If oldFont IsNot Nothing AndAlso oldFont IsNot xFont Then
                oldFont.Dispose()
            End If
            lblText.ForeColor = System.Drawing.ColorTranslator.FromHtml(xFeedTextColor)

            Dim i As Graphics

            ' Measuring with the label's own graphics gives the pixel width and height used by the
            ' timer's wrap test and DisplayBanner's centring. Both values are rounded when stored
            ' as Integers.
            i = lblText.CreateGraphics()
            xBannerSize = i.MeasureString(xBannerDisplay, xFont)
            xBannerWidth = xBannerSize.Width
            xBannerHeight = xBannerSize.Height
            i.Dispose()

        Catch ex As Exception
            xFunctionName = "Banner2 - Build"
            xValue = "Error: " & ex.Message
            Console.WriteLine(ex.Message)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Every non-empty item adds ten spaces, so a single one-character message already gives 11
        ' characters and shows the banner. With no messages and no titles the length is 0, and the
        ' banner is not shown.
        If Len(xBannerDisplay) > 10 Then
            ShowBannerNow = True
            Me.TopMost = True
            Console.WriteLine(xBannerDisplay)
        Else
            ShowBannerNow = False
        End If
        '-----------------------------------------------------------
        'End
        '-----------------------------------------------------------
    End Sub
End Class
