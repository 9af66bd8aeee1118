Imports System.Data.SqlClient
Imports System.Reflection

Partial Public Class ScreenDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads Location row 1, the row the edit-screen wizard writes: its name, the Remote Service
    ''' gate, the seven day flags and the 336 half-hour slots, then lights each day and slot green
    ''' (on) or red (off).
    ''' </summary>
    Private Sub ScreenDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized

        Try
            Dim Connection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim DXDA As New SqlDataAdapter("SELECT * FROM Location WHERE LocationID = @LocationID", Connection)
            DXDA.SelectCommand.Parameters.AddWithValue("@LocationID", 1)
            Dim DS As New DataSet
            DXDA.Fill(DS, "daLocation")
            ' Only row 1 is read. If that row is missing, Rows(0) throws, and the Catch below logs
            ' the error before any field is set.
            Dim xRow As DataRow = DS.Tables("daLocation").Rows(0)

            ' Each read passes a fallback of the type its cast expects: False for flags and an
            ' empty string for text.
            IsActive = CBool(DisplayShared.Field(xRow, "isActive", False))
            xAccountType = CStr(DisplayShared.Field(xRow, "AccountType", ""))
            xLocationName = CStr(DisplayShared.Field(xRow, "LocationName", ""))
            xMonday = CBool(DisplayShared.Field(xRow, "Monday", False))
            xTuesday = CBool(DisplayShared.Field(xRow, "Tuesday", False))
            xWednesday = CBool(DisplayShared.Field(xRow, "Wednesday", False))
            xThursday = CBool(DisplayShared.Field(xRow, "Thursday", False))
            xFriday = CBool(DisplayShared.Field(xRow, "Friday", False))
            xSaturday = CBool(DisplayShared.Field(xRow, "Saturday", False))
            xSunday = CBool(DisplayShared.Field(xRow, "Sunday", False))
            ' The slot field xMo0000_0030 holds the column Mo0000_0030, and so on for all 336.
            For xDay As Integer = 0 To 6
                ' Seven days of 48 slots give the 336 columns. The outer index must run 0 to 6 to
                ' match xDayKeys.
                For xSlot As Integer = 0 To 47
                    Dim xColumn As String = xDayKeys(xDay) & SlotName(xSlot)
                    ' SlotField finds the field by name through reflection. A column with no
                    ' matching field gives Nothing, so SetValue throws and the remaining slots are
                    ' not read.
                    SlotField(xColumn).SetValue(Me, CBool(DisplayShared.Field(xRow, xColumn, False)))
                Next
            Next
            DS.Dispose()
        Catch ex As Exception
            xFunctionName = "SD_Start"
            xValue = "Error: " & ex.Message
            ' The error is only logged. The painting below still runs on whatever values the
            ' fields held when the read stopped.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Me.Text = "Screen Details - " & xLocationName
        btnEditLocation.Text = "Screen: " & xLocationName & "   -   Click Here To Edit Screen Settings"
        ' This array must follow the same day order as xDayNames and xDayKeys, since one index
        ' xDay picks from all three.
        Dim xDayOn() As Boolean = {xMonday, xTuesday, xWednesday, xThursday, xFriday, xSaturday, xSunday}
        For xDay As Integer = 0 To 6
            Picture("pb" & xDayNames(xDay)).Image = LED(xDayOn(xDay))
            For xSlot As Integer = 0 To 47
                ' Picture names put the slot before the day key ("pb" & slot & "_" & day). Field
                ' names put the day key first ("x" & day & slot), so the two are built in opposite
                ' orders.
                Picture("pb" & SlotName(xSlot) & "_" & xDayKeys(xDay)).Image = LED(CBool(SlotField(xDayKeys(xDay) & SlotName(xSlot)).GetValue(Me)))
            Next
        Next
    End Sub

    Private Function Picture(ByVal xName As String) As PictureBox
        ' In VB, designer controls declared WithEvents are non-public instance properties, so they
        ' are found by name. An unknown name makes GetProperty return Nothing and GetValue throw.
        Return CType(Me.GetType().GetProperty(xName, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Me, Nothing), PictureBox)
    End Function

    Private Function SlotField(ByVal xColumn As String) As FieldInfo
        ' The "x" prefix joins a column name to its field. Only non-public instance fields are
        ' searched.
        Return Me.GetType().GetField("x" & xColumn, BindingFlags.Instance Or BindingFlags.NonPublic)
    End Function

    Private Shared Function LED(ByVal xOn As Boolean) As Image
        Return If(xOn, My.Resources.Green15_LED, My.Resources.Red15_LED)
    End Function

    ''' <summary>The legend and day pictures show their LED at the left and their Tag text beside it.</summary>
    Private Sub LabelledPicture_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint, PictureBox2.Paint, pbMonday.Paint, pbTuesday.Paint, pbWednesday.Paint, pbThursday.Paint, pbFriday.Paint, pbSaturday.Paint, pbSunday.Paint
        Dim xPicture As PictureBox = CType(sender, PictureBox)
        ' The Tag text is drawn at x 18 and y 2, to the right of the LED image at the left. A Tag
        ' of Nothing draws an empty string through CStr.
        e.Graphics.DrawString(CStr(xPicture.Tag), xPicture.Font, Brushes.Black, 18, 2)
    End Sub

    ''' <summary>Same gate as the banner and playlist lists: Remote Service Management or the monthly plan blocks local setup.</summary>
    Private Sub btnEditLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditLocation.Click
        ' Local editing opens only when IsActive is False. An active account gets a notice
        ' instead, worded for the monthly plan or for Remote Service Management.
        If IsActive Then
            If xAccountType = "MP" Then
                MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," & Environment.NewLine & "Content and Playlist through our web site: http://www.ixsaVex.example.")
            Else
                MessageBox.Show("You have enabled Remote Service Management which requires you to setup" & Environment.NewLine & "Display, Content and Playlist through our web site: http://www.ixsaVex.example." & Environment.NewLine & Environment.NewLine & "To disable Remote Service Management, click on:" & Environment.NewLine & "Tools >> Screen Options")
            End If
        Else
            Main.EditScreenAction()
        End If
    End Sub

End Class
