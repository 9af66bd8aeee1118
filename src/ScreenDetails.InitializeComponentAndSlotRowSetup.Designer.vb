Imports System.Reflection

Partial Public Class ScreenDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>The day suffixes of the slot boxes, Monday first, and the day pictures they sit under.</summary>
    Private Shared ReadOnly xDayKeys() As String = {"Mo", "Tu", "We", "Th", "Fr", "Sa", "Su"}
    Private Shared ReadOnly xDayNames() As String = {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"}

    ''' <summary>
    ''' Lays out the schedule: the Edit button above; below it a legend (TableLayoutPanel6), the day
    ''' header (TableLayoutPanel53) and the 48 half-hour rows (TableLayoutPanel14), each row a
    ''' TableLayoutPanel holding its time label lbl1…lbl48 and the seven slot boxes. The row panels
    ''' are found by their declared names, which do not follow the time order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SplitContainer_Location = New System.Windows.Forms.SplitContainer
        Me.btnEditLocation = New System.Windows.Forms.Button
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel53 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.SplitContainer_Location.Panel1.SuspendLayout()
        Me.SplitContainer_Location.Panel2.SuspendLayout()
        Me.SplitContainer_Location.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer_Location
        '
        Me.SplitContainer_Location.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_Location.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer_Location.IsSplitterFixed = True
        Me.SplitContainer_Location.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer_Location.Name = "SplitContainer_Location"
        Me.SplitContainer_Location.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer_Location.Panel1.Controls.Add(Me.btnEditLocation)
        Me.SplitContainer_Location.Panel1MinSize = 40
        Me.SplitContainer_Location.Panel2.AutoScroll = True
        Me.SplitContainer_Location.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.SplitContainer_Location.Size = New System.Drawing.Size(934, 589)
        Me.SplitContainer_Location.SplitterDistance = 40
        Me.SplitContainer_Location.TabIndex = 0
        '
        'btnEditLocation
        '
        Me.btnEditLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditLocation.ForeColor = System.Drawing.Color.Navy
        Me.btnEditLocation.Name = "btnEditLocation"
        Me.btnEditLocation.TabIndex = 0
        Me.btnEditLocation.Text = "Click Here To Edit Screen Settings"
        Me.btnEditLocation.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2: legend, day header and rows, one under the other
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel6, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel53, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel14, 0, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(10, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        '
        'TableLayoutPanel6: legend
        '
        Me.TableLayoutPanel6.AutoSize = True
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox2, 1, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.PictureBox1.Image = Global.ixsaVex.My.Resources.Green15_LED
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(130, 20)
        Me.PictureBox1.Tag = "Screen On"
        Me.PictureBox2.Image = Global.ixsaVex.My.Resources.Red15_LED
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(130, 20)
        Me.PictureBox2.Tag = "Screen Off"
        '
        'TableLayoutPanel53: day header, pbMonday … pbSunday
        '
        SetUpRow(Me.TableLayoutPanel53, "TableLayoutPanel53")
        For xDay As Integer = 0 To 6
            Dim xPicture As PictureBox = CType(NewControl("pb" & xDayNames(xDay), New PictureBox), PictureBox)
            xPicture.Dock = System.Windows.Forms.DockStyle.Fill
            xPicture.Tag = xDayNames(xDay)
            Me.TableLayoutPanel53.Controls.Add(xPicture, xDay + 1, 0)
        Next
        '
        'TableLayoutPanel14: the 48 rows, 00:00 at the top
        '
        Me.TableLayoutPanel14.AutoSize = True
        Me.TableLayoutPanel14.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel14.ColumnCount = 1
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 48
        Dim xRowPanels As New List(Of Integer)(New Integer() {4, 5, 7, 8, 9, 10, 11, 12, 13, 3})
        For xPanel As Integer = 15 To 52
            xRowPanels.Add(xPanel)
        Next
        For xSlot As Integer = 0 To 47
            Dim xRow As TableLayoutPanel = CType(NewControl("TableLayoutPanel" & xRowPanels(xSlot), New TableLayoutPanel), TableLayoutPanel)
            SetUpRow(xRow, xRow.Name)
            Dim xLabel As Label = CType(NewControl("lbl" & (xSlot + 1), New Label), Label)
            xLabel.Dock = System.Windows.Forms.DockStyle.Fill
            xLabel.Text = SlotTime(xSlot) & " to " & SlotTime(xSlot + 1)
            xLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            xRow.Controls.Add(xLabel, 0, 0)
            For xDay As Integer = 0 To 6
                Dim xBox As PictureBox = CType(NewControl("pb" & SlotName(xSlot) & "_" & xDayKeys(xDay), New PictureBox), PictureBox)
                xBox.Dock = System.Windows.Forms.DockStyle.Fill
                xBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
                xRow.Controls.Add(xBox, xDay + 1, 0)
            Next
            Me.TableLayoutPanel14.Controls.Add(xRow, 0, xSlot)
        Next
        '
        'ScreenDetails
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(934, 589)
        Me.Controls.Add(Me.SplitContainer_Location)
        Me.Name = "ScreenDetails"
        Me.Text = "Screen Details"
        Me.SplitContainer_Location.Panel1.ResumeLayout(False)
        Me.SplitContainer_Location.Panel2.ResumeLayout(False)
        Me.SplitContainer_Location.Panel2.PerformLayout()
        Me.SplitContainer_Location.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>Assigns a control to the WithEvents field of that name, so its Handles clauses hold.</summary>
    Private Function NewControl(ByVal xName As String, ByVal xControl As Control) As Control
        Me.GetType().GetProperty(xName, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Me, xControl, Nothing)
        xControl.Name = xName
        xControl.Margin = New Padding(0)
        Return xControl
    End Function

    ''' <summary>One grid row: a 160-pixel time column and seven 90-pixel day columns, 22 pixels high.</summary>
    Private Shared Sub SetUpRow(ByVal xRow As TableLayoutPanel, ByVal xName As String)
        xRow.Name = xName
        xRow.CellBorderStyle = TableLayoutPanelCellBorderStyle.Single
        xRow.ColumnCount = 8
        xRow.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 160))
        For xDay As Integer = 1 To 7
            xRow.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 90))
        Next
        xRow.RowCount = 1
        xRow.RowStyles.Add(New RowStyle(SizeType.Absolute, 22))
        xRow.Margin = New Padding(0)
        xRow.AutoSize = True
    End Sub

    ''' <summary>Slot n (0 to 47) as the fields and columns name it: 0 gives "0000_0030", 47 "2330_2400".</summary>
    Friend Shared Function SlotName(ByVal xSlot As Integer) As String
        Return Format(xSlot \ 2, "00") & If(xSlot Mod 2 = 0, "00", "30") & "_" & Format((xSlot + 1) \ 2, "00") & If(xSlot Mod 2 = 0, "30", "00")
    End Function

    ''' <summary>A half-hour mark as the wizard's boxes write it: 0 gives "00.00 AM", 24 "12.00 PM", 48 "12.00 AM".</summary>
    Private Shared Function SlotTime(ByVal xHalfHours As Integer) As String
        Dim xHour As Integer = xHalfHours \ 2
        Dim xShown As Integer = If(xHour > 12, xHour - 12, If(xHour = 24, 12, xHour))
        Return Format(xShown, "00") & If(xHalfHours Mod 2 = 0, ".00 ", ".30 ") & If(xHour >= 12 And xHour < 24, "PM", "AM")
    End Function

End Class
