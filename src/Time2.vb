''' <summary>
''' Shows the current time as a single label in a small form placed in a corner of one screen. Load
''' reads the display settings from the Location row with ID 2, fills defaults for null columns,
''' picks the screen, and then either shows the form and calls ShowTime or hides it. ShowTime sizes
''' the font and form from the screen height, places the form and draws the first reading.
''' TimeTimer_Tick then rewrites only the label text, reusing the style and size codes kept in the
''' shared fields. Closing the form hands control back to Main.
''' </summary>
Public Class Time2

    'Declarations
    Dim xFunctionName As String
    Dim xValue As String
    ''' <summary>
    ''' Index into Screen.AllScreens; Load resets it to 0 when the stored value is out of range.
    ''' </summary>
    Dim xDisplayScreen As Integer = 0

    'Location variables
    Dim XPosition As Integer
    Dim YPosition As Integer
    Dim xScreenWidth As Integer
    Dim xScreenHeight As Integer
    Dim xTFont As Font

    Dim xCurrentTime As String
    Dim xShowTime As Boolean = False
    Dim xTimeStyle As String
    Dim xTimeSize As String
    Dim xTimePosition As String
    Dim xTimeFont As String
    Dim xTimeBackColor As String
    Dim xTimeTextColor As String
    Dim xHour As Integer = 0
    Dim xHourText As String
    Dim xMin As Integer = 0
    Dim xMinText As String
    Dim xAMPM As String
    ''' <summary>
    ''' Font size in points, derived from the screen height in ShowTime; both label dimensions are
    ''' multiples of it.
    ''' </summary>
    Dim xTimeFontHeight As Double
    Dim xTimeLabelSizeX As Integer
    Dim xTimeLabelSizeY As Integer
    Dim xTimeLabelLocX As Integer
    Dim xTimeLabelLocY As Integer

    Private Sub Time2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Restarts Main's cursor timer at 100 ms, calls Main.CloseAll, greys the run button's text
        ' and makes the cursor visible again.
        Main.TurnONCursorTimer.Interval = 100
        Main.TurnONCursorTimer.Enabled = True
        Main.CloseAll()
        Main.TSB_RunDisplay.ForeColor = System.Drawing.Color.DimGray
        Cursor.Show()
    End Sub

    Private Sub Time2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dbConn As SqlClient.SqlConnection
            Dim dbConnString As String = My.Settings.ixsaVexConnectionString
            dbConn = New SqlClient.SqlConnection(dbConnString)
            'See if Time Content should be displayed and get settings
            Dim cmdInfo As String = "SELECT DisplayScreen, ShowTime, TimeStyle, TimeSize, TimePosition, TimeFont, TimeBackColor, TimeTextColor " & _
                                    "FROM Location " & _
                                    "WHERE LocationID = '2'"
            Dim InfoAdapter As New SqlClient.SqlDataAdapter(cmdInfo, dbConn)
            Dim InfoDS As New DataSet
            ' Fill opens and closes the connection itself. If no row matches, Rows(0) throws, the
            ' Catch logs it and the fields keep their declared values, so xShowTime stays False
            ' and the form is hidden.
            InfoAdapter.Fill(InfoDS, "daTime")

            If IsDBNull(InfoDS.Tables("daTime").Rows(0).Item("DisplayScreen")) Then
                ' A null DisplayScreen asks for the second screen (index 1); the range check below
                ' turns it back to 0 on a single-monitor system.
                xDisplayScreen = 1
            Else
                xDisplayScreen = InfoDS.Tables("daTime").Rows(0).Item("DisplayScreen")
            End If
            If IsDBNull(InfoDS.Tables("daTime").Rows(0).Item("ShowTime")) Then
                xShowTime = False
            Else
                xShowTime = InfoDS.Tables("daTime").Rows(0).Item("ShowTime")
            End If
            If IsDBNull(InfoDS.Tables("daTime").Rows(0).Item("TimeStyle")) Then
                xTimeStyle = "12H"
            Else
                xTimeStyle = InfoDS.Tables("daTime").Rows(0).Item("TimeStyle")
            End If
            If IsDBNull(InfoDS.Tables("daTime").Rows(0).Item("TimeSize")) Then
                xTimeSize = "M"
            Else
                xTimeSize = InfoDS.Tables("daTime").Rows(0).Item("TimeSize")
            End If
            If IsDBNull(InfoDS.Tables("daTime").Rows(0).Item("TimePosition")) Then
                xTimePosition = "TR"
            Else
                xTimePosition = InfoDS.Tables("daTime").Rows(0).Item("TimePosition")
            End If
            If IsDBNull(InfoDS.Tables("daTime").Rows(0).Item("TimeFont")) Then
                xTimeFont = "Arial"
            Else
                xTimeFont = InfoDS.Tables("daTime").Rows(0).Item("TimeFont")
            End If
            If IsDBNull(InfoDS.Tables("daTime").Rows(0).Item("TimeBackColor")) Then
                xTimeBackColor = "#000000"
            Else
                xTimeBackColor = InfoDS.Tables("daTime").Rows(0).Item("TimeBackColor")
            End If
            If IsDBNull(InfoDS.Tables("daTime").Rows(0).Item("TimeTextColor")) Then
                xTimeTextColor = "#FFFFFF"
            Else
                xTimeTextColor = InfoDS.Tables("daTime").Rows(0).Item("TimeTextColor")
            End If

            InfoDS.Clear()
            InfoDS.Dispose()

            dbConn.Close()
        Catch ex As Exception
            xFunctionName = "Time2_LD"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        'Use the configured screen for displaying the time
        Dim Screens() As Screen = Screen.AllScreens
        ' GetUpperBound gives the last index, not the count: one screen gives 0 and two screens
        ' give 1. So a stored 2 with two screens, or any value with only one screen, falls back to
        ' the first screen.
        Dim ScreenCount As Integer = Screens.GetUpperBound(0)
        If ScreenCount = 0 OrElse xDisplayScreen > ScreenCount Then
            xDisplayScreen = 0
        End If

        Dim CurrentScreen As Screen
        CurrentScreen = System.Windows.Forms.Screen.AllScreens(xDisplayScreen)

        XPosition = CurrentScreen.Bounds.X
        YPosition = CurrentScreen.Bounds.Y
        xScreenWidth = CurrentScreen.Bounds.Width
        xScreenHeight = CurrentScreen.Bounds.Height

        If xShowTime Then
            Me.Visible = True
            Me.TopMost = True
            ShowTime()
        Else
            Me.Visible = False
            ' Load runs before the form is shown, so Visible = False alone would be undone when
            ' Show completes; BeginInvoke queues Hide to run after that, when the message loop
            ' reaches it.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Hide))
        End If
    End Sub

    Private Sub ShowTime()
        Try

            ' Font height is a fraction of a tenth of the screen height: on a 1080-pixel screen S
            ' gives 27, M 35.64 and L 54 points. Any other code leaves the previous value, which
            ' is 0 on the first call, and a 0-point Font throws into the Catch.
            If xTimeSize = "S" Then
                xTimeFontHeight = (xScreenHeight * 0.1) * 0.25
            End If
            If xTimeSize = "M" Then
                xTimeFontHeight = (xScreenHeight * 0.1) * 0.33
            End If
            If xTimeSize = "L" Then
                xTimeFontHeight = (xScreenHeight * 0.1) * 0.5
            End If

            If xTimeStyle = "12H" Then
                ' Assigning to Integer rounds, so 12H at M on a 1080 screen gives a width of 249
                ' (35.64 × 7) and a height of 62 (35.64 × 1.75).
                xTimeLabelSizeX = xTimeFontHeight * 7
            Else
                xTimeLabelSizeX = xTimeFontHeight * 5
            End If
            xTimeLabelSizeY = xTimeFontHeight * 1.75

            xTFont = New Font(xTimeFont, xTimeFontHeight, FontStyle.Bold, GraphicsUnit.Point)
            lblTime.Font = xTFont

            ' Corners are 25 pixels in from the chosen screen's edges, offset by its X and Y so
            ' the form lands on that screen. An unknown code leaves the previous location, which
            ' is 0,0 on the first call.
            If xTimePosition = "TL" Then
                xTimeLabelLocX = XPosition + 25
                xTimeLabelLocY = YPosition + 25
            End If

            If xTimePosition = "TR" Then
                ' Example: TR on a 1920×1080 screen at 0,0 with M size gives X = 1920 − 249 − 25 =
                ' 1646 and Y = 25.
                xTimeLabelLocX = XPosition + xScreenWidth - xTimeLabelSizeX - 25
                xTimeLabelLocY = YPosition + 25
            End If

            If xTimePosition = "BL" Then
                xTimeLabelLocX = XPosition + 25
                xTimeLabelLocY = YPosition + xScreenHeight - xTimeLabelSizeY - 25
            End If

            If xTimePosition = "BR" Then
                xTimeLabelLocX = XPosition + xScreenWidth - xTimeLabelSizeX - 25
                xTimeLabelLocY = YPosition + xScreenHeight - xTimeLabelSizeY - 25
            End If

            ' Size and Location here belong to the form, so the whole window is sized to the label
            ' and moved to the corner.
            Size = New Size(xTimeLabelSizeX, xTimeLabelSizeY)
            Location = New Point(xTimeLabelLocX, xTimeLabelLocY)

            ' FromHtml parses the #RRGGBB strings stored in the table; a malformed value throws
            ' into the Catch.
            lblTime.BackColor = System.Drawing.ColorTranslator.FromHtml(xTimeBackColor)
            lblTime.ForeColor = System.Drawing.ColorTranslator.FromHtml(xTimeTextColor)

            xHour = Now.Hour
            xMin = Now.Minute
            ' Converts to 12-hour form: 13 becomes 1 PM, 12 becomes 0 PM and 0 stays 0 AM; the
            ' xHour = 0 check below shows both zero cases as 12.
            If xHour > 11 Then
                xAMPM = "PM"
                xHour = xHour - 12
            Else
                xAMPM = "AM"
            End If

            xHourText = xHour.ToString

            ' Pads single-digit minutes, so 5 becomes 05.
            If xMin < 10 Then
                xMinText = "0" & xMin.ToString
            Else
                xMinText = xMin.ToString
            End If

            If xMin = 0 Then
                xMinText = "00"
            End If

            If xHour = 0 Then
                xHourText = "12"
            End If
            If xTimeStyle = "12H" Then
                xCurrentTime = xHourText & ":" & xMinText & " " & xAMPM
            Else
                ' The 24-hour style reads Now.Hour again instead of the adjusted xHour, so 1:05 PM
                ' shows as 13:05; the hour is not zero-padded.
                xCurrentTime = Now.Hour.ToString & ":" & xMinText
            End If
            ' The leading and trailing spaces pad the text inside the coloured label.
            lblTime.Text = " " & xCurrentTime & " "
        Catch ex As Exception
            xFunctionName = "Time2_ShowTime"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    Private Sub TimeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTimer.Tick
        ' Repeats ShowTime's formatting on each tick but changes only the text; font, size and
        ' position stay as ShowTime set them. There is no Try here, so an error is not passed to
        ' the status log.
        xHour = Now.Hour
        xMin = Now.Minute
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

        If xMin = 0 Then
            xMinText = "00"
        End If

        If xHour = 0 Then
            xHourText = "12"
        End If
        If xTimeStyle = "12H" Then
            xCurrentTime = xHourText & ":" & xMinText & " " & xAMPM
        Else
            xCurrentTime = Now.Hour.ToString & ":" & xMinText
        End If
        lblTime.Text = " " & xCurrentTime & " "
    End Sub
End Class
