' Validates the screen title and drives the time-display settings of the screen editor. Radio
' buttons switch the time settings on or off, choose 12- or 24-hour style and a font size, and two
' buttons pick back and text colours, all shown live in lblSample. The timer tick and every style
' and size handler repeat the same formatting steps, writing the shared form fields xHour, xMin,
' xAMPM, xHourText, xMinText and xCurrentTime. xTimeStyle, set by the style buttons, picks the
' format on each pass. The colour handlers keep xTimeBackColor and xTimeTextColor as HTML strings,
' and UpdateStatusLog writes one row to the Logs table, swallowing any error.
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.Data.SqlClient

Partial Public Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A title must be 4 to 45 characters long, and an empty box gets its own message. Passing an
    ''' empty string to SetError clears the error icon. e.Cancel is never set, so focus still leaves
    ''' the box and the icon is the only signal.
    ''' </summary>
    Private Sub ScreenName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbScreenName.Validating
        If tbScreenName.Text.Length = 0 Then
            epValidation.SetError(tbScreenName, "Enter Title")
        ElseIf tbScreenName.Text.Length < 4 Or tbScreenName.Text.Length > 45 Then
            epValidation.SetError(tbScreenName, "Title must contain between 4 and 45 characters")
        Else
            epValidation.SetError(tbScreenName, "")
        End If

    End Sub

    ''' <summary>
    ''' Inserts one Logs row stamped with the current local time as text. Nothing arguments become
    ''' empty strings. Any exception, including a failed Open, is written to the console and
    ''' swallowed, so callers never see a logging failure.
    ''' </summary>
    Public Sub UpdateStatusLog(ByVal xFunctionName As String, ByVal xValue As String)

        Try
            'capture DateTime:
            Dim xDateTime As String = Now

            Dim sConString As String = My.Settings.ixsaVexConnectionString

            Dim sSQLquery As String
            Dim oConnection As New SqlConnection(sConString)
            ' Parameters rather than string concatenation keep quotes in the function name or
            ' value from breaking the statement.
            sSQLquery = "INSERT INTO Logs (LogDateTime, FunctionName, Value) " _
                & "VALUES(@LogDateTime, @FunctionName, @Value)"
            Console.WriteLine(sSQLquery)
            Dim oCommand As New SqlCommand(sSQLquery)
            oCommand.Parameters.AddWithValue("@LogDateTime", xDateTime)
            oCommand.Parameters.AddWithValue("@FunctionName", If(xFunctionName, String.Empty))
            oCommand.Parameters.AddWithValue("@Value", If(xValue, String.Empty))
            oCommand.Connection = oConnection
            oConnection.Open()
            ' The inner Finally closes the connection even when the insert throws; the outer Catch
            ' then writes the error to the console.
            Try
                oCommand.ExecuteNonQuery()
            Finally
                oCommand.Connection.Close()
            End Try

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Enables the four time-setting groups only while the time is shown. rbShowTimeN's handler
    ''' applies the same rule from the other button, so the groups match whichever event fires.
    ''' </summary>
    Private Sub rbShowTimeY_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbShowTimeY.CheckedChanged
        If rbShowTimeY.Checked = False Then
            gbTimeStyle.Enabled = False
            gbTimeSize.Enabled = False
            gbTimePosition.Enabled = False
            gbTimeColors.Enabled = False
        Else
            gbTimeStyle.Enabled = True
            gbTimeSize.Enabled = True
            gbTimePosition.Enabled = True
            gbTimeColors.Enabled = True
        End If
    End Sub

    Private Sub rbShowTimeN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbShowTimeN.CheckedChanged
        If rbShowTimeN.Checked = True Then
            gbTimeStyle.Enabled = False
            gbTimeSize.Enabled = False
            gbTimePosition.Enabled = False
            gbTimeColors.Enabled = False
        Else
            gbTimeStyle.Enabled = True
            gbTimeSize.Enabled = True
            gbTimePosition.Enabled = True
            gbTimeColors.Enabled = True
        End If
    End Sub


    Private Sub btnTimeBackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTimeBackColor.Click
        ' The dialog opens on the preview's current back colour. Only OK copies the choice to the
        ' label and to xTimeBackColor.
        Dim myResult As DialogResult
        'preset selected color
        BGColor.Color = lblSample.BackColor
        myResult = BGColor.ShowDialog

        If myResult = Windows.Forms.DialogResult.OK Then
            lblSample.BackColor = BGColor.Color
            ' ToHtml turns the colour into the text form kept for the setting, a #RRGGBB-style
            ' string for a custom colour.
            xTimeBackColor = System.Drawing.ColorTranslator.ToHtml(BGColor.Color)
            Console.WriteLine(xTimeBackColor)
        End If

    End Sub

    Private Sub btnTimeTextColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTimeTextColor.Click
        ' Same pattern as the back colour button, but for the preview's fore colour and
        ' xTimeTextColor.
        Dim myResult As DialogResult
        'preset selected color
        TextColor.Color = lblSample.ForeColor
        myResult = TextColor.ShowDialog

        If myResult = Windows.Forms.DialogResult.OK Then
            lblSample.ForeColor = TextColor.Color
            xTimeTextColor = System.Drawing.ColorTranslator.ToHtml(TextColor.Color)
            Console.WriteLine(xTimeTextColor)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the preview clock text on each tick. Hours above 11 become PM and drop by 12, and
    ''' hour 0 is shown as 12. At 13:05 the 12H text is 1:05 PM, at 12:30 it is 12:30 PM, and at
    ''' 00:07 it is 12:07 AM.
    ''' </summary>
    Private Sub TimeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTimer.Tick

        xHour = Now.Hour
        xMin = Now.Minute

        'get AMPM
        If xHour > 11 Then
            xAMPM = "PM"
            xHour = xHour - 12
        Else
            xAMPM = "AM"
        End If

        'populate hour text string and account for 12 too
        xHourText = xHour.ToString

        'add 0 in front of < 10 minutes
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

        ' Only the exact string 12H picks the 12-hour form. Any other value, including an unset
        ' one, gives the 24-hour form, which uses Now.Hour directly, so 13:05 reads 13:05.
        If xTimeStyle = "12H" Then
            xCurrentTime = xHourText & ":" & xMinText & " " & xAMPM
        Else
            xCurrentTime = Now.Hour.ToString & ":" & xMinText
        End If

        lblSample.Text = xCurrentTime
    End Sub

    ''' <summary>
    ''' Sets xTimeStyle from this button's state and redraws at once, so the preview does not wait
    ''' for the next tick. The rest repeats TimeTimer_Tick's formatting.
    ''' </summary>
    Private Sub rbTimeStyle12H_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTimeStyle12H.CheckedChanged
        If rbTimeStyle12H.Checked = True Then
            xTimeStyle = "12H"
        Else
            xTimeStyle = "24H"
        End If

        xHour = Now.Hour
        xMin = Now.Minute

        'get AMPM
        If xHour > 11 Then
            xAMPM = "PM"
            xHour = xHour - 12
        Else
            xAMPM = "AM"
        End If

        'populate hour text string and account for 12 too
        xHourText = xHour.ToString

        'add 0 in front of < 10 minutes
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

        lblSample.Text = xCurrentTime
    End Sub

    ''' <summary>
    ''' Mirror of the 12H handler: whichever of the two events fires, xTimeStyle ends up matching
    ''' the checked button.
    ''' </summary>
    Private Sub rbTimeStyle24H_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTimeStyle24H.CheckedChanged
        If rbTimeStyle24H.Checked = True Then
            xTimeStyle = "24H"
        Else
            xTimeStyle = "12H"
        End If

        xHour = Now.Hour
        xMin = Now.Minute

        'get AMPM
        If xHour > 11 Then
            xAMPM = "PM"
            xHour = xHour - 12
        Else
            xAMPM = "AM"
        End If

        xHourText = xHour.ToString

        'add 0 in front of < 10 minutes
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

        lblSample.Text = xCurrentTime
    End Sub

    ''' <summary>
    ''' Applies 9 pt bold Arial only when this button is checked, redraws the time, and sets a 60x18
    ''' label at (240, 265). Size and Location are set on every CheckedChanged, including when this
    ''' button is being unchecked.
    ''' </summary>
    Private Sub rbTimeSizeS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTimeSizeS.CheckedChanged
        If rbTimeSizeS.Checked = True Then
            Dim NewFont As New Font("Arial", CSng(9), FontStyle.Bold, GraphicsUnit.Point)
            lblSample.Font = NewFont
        End If

        xHour = Now.Hour
        xMin = Now.Minute

        'get AMPM
        If xHour > 11 Then
            xAMPM = "PM"
            xHour = xHour - 12
        Else
            xAMPM = "AM"
        End If

        'populate hour text string and account for 12 too
        xHourText = xHour.ToString

        'add 0 in front of < 10 minutes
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

        lblSample.Text = xCurrentTime
        lblSample.Size = New Size(60, 18)
        lblSample.Location = New Point(240, 265)
    End Sub

    ''' <summary>
    ''' Medium size uses 12 pt on an 80x24 label at (230, 265). The label's left edge moves from 240
    ''' to 230 to 210 as the size grows.
    ''' </summary>
    Private Sub rbTimeSizeM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTimeSizeM.CheckedChanged
        If rbTimeSizeM.Checked = True Then
            Dim NewFont As New Font("Arial", CSng(12), FontStyle.Bold, GraphicsUnit.Point)
            lblSample.Font = NewFont
        End If

        xHour = Now.Hour
        xMin = Now.Minute

        'get AMPM
        If xHour > 11 Then
            xAMPM = "PM"
            xHour = xHour - 12
        Else
            xAMPM = "AM"
        End If

        'populate hour text string and account for 12 too
        xHourText = xHour.ToString

        'add 0 in front of < 10 minutes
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

        lblSample.Text = xCurrentTime
        lblSample.Size = New Size(80, 24)
        lblSample.Location = New Point(230, 265)
    End Sub

    ''' <summary>
    ''' Large size uses 18 pt on a 120x36 label at (210, 260). It is the only size that also moves
    ''' the label up, by 5.
    ''' </summary>
    Private Sub rbTimeSizeL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTimeSizeL.CheckedChanged
        If rbTimeSizeL.Checked = True Then
            Dim NewFont As New Font("Arial", CSng(18), FontStyle.Bold, GraphicsUnit.Point)
            lblSample.Font = NewFont
        End If

        xHour = Now.Hour
        xMin = Now.Minute

        'get AMPM
        If xHour > 11 Then
            xAMPM = "PM"
            xHour = xHour - 12
        Else
            xAMPM = "AM"
        End If

        'populate hour text string and account for 12 too
        xHourText = xHour.ToString

        'add 0 in front of < 10 minutes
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

        lblSample.Text = xCurrentTime
        lblSample.Size = New Size(120, 36)
        lblSample.Location = New Point(210, 260)
    End Sub

End Class
