' Shows the current time in a small always-on-top form in one corner of a chosen screen, styled
' from a single database row. The Load handler reads the settings, using a default for each null
' column, then picks the screen and either calls ShowTime or hides the form. ShowTime works out
' the font, form size, position and colours from the screen height and sets the first reading. The
' TimeTimer tick handler repeats only the text formatting, so the size, font and position stay as
' they were set at load.
Option Explicit On
Option Strict On
Imports System.Data.SqlClient
Imports System.Windows.Forms.Screen

Public Class Time1

    Dim xFunctionName As String
    Dim xValue As String

    ''' <summary>
    ''' Index into Screen.AllScreens; the Load handler resets it to 0 when the stored value is past
    ''' the last screen.
    ''' </summary>
    Dim xDisplayScreen As Integer = 0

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
    ''' Font size in points, taken from the screen height in pixels; the label width and height are
    ''' also scaled from it.
    ''' </summary>
    Dim xTimeFontHeight As Double
    Dim xTimeLabelSizeX As Integer
    Dim xTimeLabelSizeY As Integer
    Dim xTimeLabelLocX As Integer
    Dim xTimeLabelLocY As Integer

    Private Sub Time1_FormClosed(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                               Handles Me.FormClosed

        ' On close, Main's cursor timer is restarted with a 100 ms interval before Main.CloseAll
        ' runs, and the mouse cursor is shown again.
        Main.TurnONCursorTimer.Interval = 100
        Main.TurnONCursorTimer.Enabled = True
        Main.CloseAll()
        Main.TSB_RunDisplay.ForeColor = Color.DimGray
        System.Windows.Forms.Cursor.Show()

    End Sub

    Private Sub Time1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles MyBase.Load

        Try

            ' Settings come from the Location row with LocationID '1'. If no row comes back,
            ' Rows(0) throws and the catch logs it. The fields then keep their initial values:
            ' screen 0 and ShowTime False, so the form is hidden and ShowTime is never called.
            Dim DatabaseLocation As String = My.Settings.ixsaVexConnectionString
            Dim Connection As New SqlConnection(DatabaseLocation)

            Dim MySqlStatement As String = "SELECT DisplayScreen, ShowTime, TimeStyle, TimeSize, TimePosition, TimeFont, TimeBackColor, TimeTextColor FROM Location WHERE LocationID = '1'"

            Dim DataAdapter As New SqlDataAdapter(MySqlStatement, Connection)

            Dim DataSet As New DataSet
            DataAdapter.Fill(DataSet, "daTime")

            ' Each null column falls back to a default: screen 0, hidden, 12-hour style, medium
            ' size, top-right, Arial, black background and white text.
            If IsDBNull(DataSet.Tables("daTime").Rows(0)("DisplayScreen")) Then
                xDisplayScreen = 0
            Else
                xDisplayScreen = CInt((DataSet.Tables("daTime").Rows(0)("DisplayScreen")))
            End If

            If IsDBNull(DataSet.Tables("daTime").Rows(0)("ShowTime")) Then
                xShowTime = False
            Else
                xShowTime = CBool((DataSet.Tables("daTime").Rows(0)("ShowTime")))
            End If

            If IsDBNull(DataSet.Tables("daTime").Rows(0)("TimeStyle")) Then
                xTimeStyle = "12H"
            Else
                xTimeStyle = CStr((DataSet.Tables("daTime").Rows(0)("TimeStyle")))
            End If

            If IsDBNull(DataSet.Tables("daTime").Rows(0)("TimeSize")) Then
                xTimeSize = "M"
            Else
                xTimeSize = CStr((DataSet.Tables("daTime").Rows(0)("TimeSize")))
            End If

            If IsDBNull(DataSet.Tables("daTime").Rows(0)("TimePosition")) Then
                xTimePosition = "TR"
            Else
                xTimePosition = CStr((DataSet.Tables("daTime").Rows(0)("TimePosition")))
            End If

            If IsDBNull(DataSet.Tables("daTime").Rows(0)("TimeFont")) Then
                xTimeFont = "Arial"
            Else
                xTimeFont = CStr((DataSet.Tables("daTime").Rows(0)("TimeFont")))
            End If

            If IsDBNull(DataSet.Tables("daTime").Rows(0)("TimeBackColor")) Then
                xTimeBackColor = "#000000"
            Else
                xTimeBackColor = CStr((DataSet.Tables("daTime").Rows(0)("TimeBackColor")))
            End If

            If IsDBNull(DataSet.Tables("daTime").Rows(0)("TimeTextColor")) Then
                xTimeTextColor = "#FFFFFF"
            Else
                xTimeTextColor = CStr((DataSet.Tables("daTime").Rows(0)("TimeTextColor")))
            End If

            DataSet.Clear()
            DataSet.Dispose()
            Connection.Close()


        Catch exc As Exception

            ' The error is logged under this name, and loading goes on to the screen setup with
            ' whatever values were read.
            xFunctionName = "Time1_LD"
            xValue = "Error: " & exc.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        Dim myScreens = System.Windows.Forms.Screen.AllScreens
        ' GetUpperBound returns the highest index. With one monitor it is 0, so screen 0 is
        ' forced. With two monitors, a stored screen of 2 is greater than 1 and also falls back to
        ' 0.
        Dim scnum As Integer = myScreens.GetUpperBound(0)

        If scnum = 0 OrElse xDisplayScreen > scnum Then
            xDisplayScreen = 0
        End If

        Dim Screens As System.Windows.Forms.Screen = System.Windows.Forms.Screen.AllScreens(xDisplayScreen)
        ' The screen's bounds are kept so that the corner offsets in ShowTime are relative to that
        ' screen's origin on the virtual desktop.
        XPosition = Screens.Bounds.X
        YPosition = Screens.Bounds.Y
        xScreenWidth = Screens.Bounds.Width
        xScreenHeight = Screens.Bounds.Height

        If xShowTime = True Then
            Me.Visible = True
            Me.TopMost = True

            ShowTime()
        Else
            Me.Visible = False
            ' Setting Visible to False inside Load does not last once the form is shown, so Hide
            ' is queued to run after loading finishes.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Hide))
        End If

    End Sub

    Private Sub ShowTime()

        Try

            ' On a 1080-pixel screen, S gives 27 points, M gives 35.64 and L gives 54. Any other
            ' size code leaves the value at its previous setting, 0 on the first call, and a zero
            ' font size makes the Font constructor throw into the catch below.
            If xTimeSize = "S" Then
                xTimeFontHeight = xScreenHeight * 0.1 * 0.25
            End If

            If xTimeSize = "M" Then
                xTimeFontHeight = xScreenHeight * 0.1 * 0.33
            End If

            If xTimeSize = "L" Then
                xTimeFontHeight = xScreenHeight * 0.1 * 0.5
            End If


            If xTimeStyle = "12H" Then
                ' Continuing the M example, the 12-hour width is CInt(35.64 × 7) = 249 and the
                ' height is CInt(35.64 × 1.75) = 62. A 24-hour label is narrower because it has no
                ' AM/PM suffix.
                xTimeLabelSizeX = CInt(xTimeFontHeight * 7)
            Else
                xTimeLabelSizeX = CInt(xTimeFontHeight * 5)
            End If

            xTimeLabelSizeY = CInt(xTimeFontHeight * 1.75)

            xTFont = New Font(xTimeFont, CSng(xTimeFontHeight), FontStyle.Bold, GraphicsUnit.Point)
            lblTime.Font = xTFont

            If xTimePosition = "TL" Then

                ' The form sits 25 pixels in from the chosen corner. For TR on a 1920-wide screen
                ' at X 0, X is 1920 − 249 − 25 = 1646. An unrecognised position code keeps the
                ' previous location values.
                xTimeLabelLocX = XPosition + 25
                xTimeLabelLocY = YPosition + 25
            End If

            If xTimePosition = "TR" Then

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

            Me.Size = New Size(xTimeLabelSizeX, xTimeLabelSizeY)
            Me.Location = New Point(xTimeLabelLocX, xTimeLabelLocY)

            ' FromHtml parses the stored "#RRGGBB" strings; a string it cannot parse throws into
            ' the catch below.
            lblTime.BackColor = System.Drawing.ColorTranslator.FromHtml(xTimeBackColor)
            lblTime.ForeColor = System.Drawing.ColorTranslator.FromHtml(xTimeTextColor)

            ' Hours 12 to 23 become PM and lose 12, and an hour of 0 is later shown as 12. So
            ' 13:05 reads "1:05 PM", noon reads "12:00 PM" and midnight reads "12:00 AM".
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
                ' The 24-hour style uses Now.Hour directly with no leading zero, so it gives
                ' "9:05" and "21:05".
                xCurrentTime = Now.Hour.ToString & ":" & xMinText
            End If

            ' A space is added on each side of the time as padding inside the label.
            lblTime.Text = " " & xCurrentTime & " "

        Catch exc As Exception

            xFunctionName = "Time1_ShowTime"
            xValue = "Error: " & exc.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds only the label text using the same rules as ShowTime; the font, size, position and
    ''' colours are not recalculated.
    ''' </summary>
    Private Sub TimeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTimer.Tick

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
