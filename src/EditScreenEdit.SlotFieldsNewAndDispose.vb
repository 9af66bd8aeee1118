' Holds the per-instance state of a Windows Forms edit screen as private fields, and supplies the
' form's constructor and disposal override. The fields fall into plain blocks. There is a
' licensing flag, a set of location and contact strings that start as a single space, and seven
' day flags that start True. Then come seven groups of 48 slot flags that start False, two update
' flags, and an hour and minute pair. Field initializers run before the constructor body, so
' InitializeComponent and any later handler see these defaults on every new instance. Dispose
' releases the components container first, then hands control to the base form.
Partial Public Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim xLicensed As Boolean = False
    ''' <summary>
    ''' Class-level Dim declares a private instance field, so each new form gets its own copy of
    ''' every value below.
    ''' </summary>
    Dim xLocUniqueID As String = " "
    ''' <summary>
    ''' The default is a single space, not an empty string, and the same holds for the location and
    ''' contact strings that follow. String.IsNullOrEmpty returns False for this default, and so
    ''' does a comparison with "". Such a check therefore treats an untouched field as filled; Trim
    ''' turns it into an empty string.
    ''' </summary>
    Dim xMacAddress As String = " "
    ''' <summary>
    ''' xHost and xStatus are the only strings in this file whose default is a word rather than a
    ''' single space. A fresh instance therefore already carries "Local" and "Active" without any
    ''' assignment.
    ''' </summary>
    Dim xHost As String = "Local"
    Dim xStatus As String = "Active"
    ''' <summary>
    ''' Starts as a single space like the contact strings, so a check for an unset value has to
    ''' allow for the space.
    ''' </summary>
    Dim xOrientation As String = " "
    Dim xBusinessName As String = " "
    Dim xAddress1 As String = " "
    Dim xAddress2 As String = " "
    Dim xCity As String = " "
    Dim xState As String = " "
    Dim xZip As String = " "
    Dim xCountry As String = " "
    ''' <summary>
    ''' Telephone, fax and email are held as String, so no format or digit check happens at this
    ''' level; any text, including the default space, is accepted.
    ''' </summary>
    Dim xTel As String = " "
    Dim xFax As String = " "
    Dim xEmail As String = " "
    Dim xContactPerson As String = " "
    ''' <summary>
    ''' The seven day flags start True, the opposite default from the slot blocks below. A new
    ''' instance therefore has every day set while no slot is set.
    ''' </summary>
    Dim xMonday As Boolean = True
    Dim xTuesday As Boolean = True
    Dim xWednesday As Boolean = True
    Dim xThursday As Boolean = True
    Dim xFriday As Boolean = True
    Dim xSaturday As Boolean = True
    Dim xSunday As Boolean = True


    ''' <summary>
    ''' This is the first of seven blocks of 48 Boolean fields. Each block shares a two-letter
    ''' prefix, in the order Sa, Su, Mo, Tu, We, Th, Fr. Each field's suffix names a span in steps
    ''' of 30, running from 0000_0030 to 2330_2400: two spans per hour across 24 hours gives 48 per
    ''' block, and 7 × 48 gives 336 fields. These are separate fields rather than an array, so code
    ''' that reads or writes them must name each one, and any change to the step or range means
    ''' editing every declaration by hand.
    ''' </summary>
    Dim xSa0000_0030 As Boolean = False
    Dim xSa0030_0100 As Boolean = False
    Dim xSa0100_0130 As Boolean = False
    Dim xSa0130_0200 As Boolean = False
    Dim xSa0200_0230 As Boolean = False
    Dim xSa0230_0300 As Boolean = False
    Dim xSa0300_0330 As Boolean = False
    Dim xSa0330_0400 As Boolean = False
    Dim xSa0400_0430 As Boolean = False
    Dim xSa0430_0500 As Boolean = False
    Dim xSa0500_0530 As Boolean = False
    Dim xSa0530_0600 As Boolean = False
    Dim xSa0600_0630 As Boolean = False
    Dim xSa0630_0700 As Boolean = False
    Dim xSa0700_0730 As Boolean = False
    Dim xSa0730_0800 As Boolean = False
    Dim xSa0800_0830 As Boolean = False
    Dim xSa0830_0900 As Boolean = False
    Dim xSa0900_0930 As Boolean = False
    Dim xSa0930_1000 As Boolean = False
    Dim xSa1000_1030 As Boolean = False
    Dim xSa1030_1100 As Boolean = False
    Dim xSa1100_1130 As Boolean = False
    Dim xSa1130_1200 As Boolean = False
    Dim xSa1200_1230 As Boolean = False
    Dim xSa1230_1300 As Boolean = False
    Dim xSa1300_1330 As Boolean = False
    Dim xSa1330_1400 As Boolean = False
    Dim xSa1400_1430 As Boolean = False
    Dim xSa1430_1500 As Boolean = False
    Dim xSa1500_1530 As Boolean = False
    Dim xSa1530_1600 As Boolean = False
    Dim xSa1600_1630 As Boolean = False
    Dim xSa1630_1700 As Boolean = False
    Dim xSa1700_1730 As Boolean = False
    Dim xSa1730_1800 As Boolean = False
    Dim xSa1800_1830 As Boolean = False
    Dim xSa1830_1900 As Boolean = False
    Dim xSa1900_1930 As Boolean = False
    Dim xSa1930_2000 As Boolean = False
    Dim xSa2000_2030 As Boolean = False
    Dim xSa2030_2100 As Boolean = False
    Dim xSa2100_2130 As Boolean = False
    Dim xSa2130_2200 As Boolean = False
    Dim xSa2200_2230 As Boolean = False
    Dim xSa2230_2300 As Boolean = False
    Dim xSa2300_2330 As Boolean = False
    ''' <summary>
    ''' The last suffix ends at 2400 rather than wrapping to 0000. Every suffix in a block therefore
    ''' has a start lower than its end, and no span crosses into the next block.
    ''' </summary>
    Dim xSa2330_2400 As Boolean = False
    ''' <summary>
    ''' Second block, prefix Su, with the same 48 suffixes as the block above. A suffix such as
    ''' 1200_1230 exists once per prefix, seven times in all.
    ''' </summary>
    Dim xSu0000_0030 As Boolean = False
    Dim xSu0030_0100 As Boolean = False
    Dim xSu0100_0130 As Boolean = False
    Dim xSu0130_0200 As Boolean = False
    Dim xSu0200_0230 As Boolean = False
    Dim xSu0230_0300 As Boolean = False
    Dim xSu0300_0330 As Boolean = False
    Dim xSu0330_0400 As Boolean = False
    Dim xSu0400_0430 As Boolean = False
    Dim xSu0430_0500 As Boolean = False
    Dim xSu0500_0530 As Boolean = False
    Dim xSu0530_0600 As Boolean = False
    Dim xSu0600_0630 As Boolean = False
    Dim xSu0630_0700 As Boolean = False
    Dim xSu0700_0730 As Boolean = False
    Dim xSu0730_0800 As Boolean = False
    Dim xSu0800_0830 As Boolean = False
    Dim xSu0830_0900 As Boolean = False
    Dim xSu0900_0930 As Boolean = False
    Dim xSu0930_1000 As Boolean = False
    Dim xSu1000_1030 As Boolean = False
    Dim xSu1030_1100 As Boolean = False
    Dim xSu1100_1130 As Boolean = False
    Dim xSu1130_1200 As Boolean = False
    Dim xSu1200_1230 As Boolean = False
    Dim xSu1230_1300 As Boolean = False
    Dim xSu1300_1330 As Boolean = False
    Dim xSu1330_1400 As Boolean = False
    Dim xSu1400_1430 As Boolean = False
    Dim xSu1430_1500 As Boolean = False
    Dim xSu1500_1530 As Boolean = False
    Dim xSu1530_1600 As Boolean = False
    Dim xSu1600_1630 As Boolean = False
    Dim xSu1630_1700 As Boolean = False
    Dim xSu1700_1730 As Boolean = False
    Dim xSu1730_1800 As Boolean = False
    Dim xSu1800_1830 As Boolean = False
    Dim xSu1830_1900 As Boolean = False
    Dim xSu1900_1930 As Boolean = False
    Dim xSu1930_2000 As Boolean = False
    Dim xSu2000_2030 As Boolean = False
    Dim xSu2030_2100 As Boolean = False
    Dim xSu2100_2130 As Boolean = False
    Dim xSu2130_2200 As Boolean = False
    Dim xSu2200_2230 As Boolean = False
    Dim xSu2230_2300 As Boolean = False
    Dim xSu2300_2330 As Boolean = False
    Dim xSu2330_2400 As Boolean = False
    ''' <summary>
    ''' Third block, prefix Mo. Same 48 suffixes, all False on a new instance.
    ''' </summary>
    Dim xMo0000_0030 As Boolean = False
    Dim xMo0030_0100 As Boolean = False
    Dim xMo0100_0130 As Boolean = False
    Dim xMo0130_0200 As Boolean = False
    Dim xMo0200_0230 As Boolean = False
    Dim xMo0230_0300 As Boolean = False
    Dim xMo0300_0330 As Boolean = False
    Dim xMo0330_0400 As Boolean = False
    Dim xMo0400_0430 As Boolean = False
    Dim xMo0430_0500 As Boolean = False
    Dim xMo0500_0530 As Boolean = False
    Dim xMo0530_0600 As Boolean = False
    Dim xMo0600_0630 As Boolean = False
    Dim xMo0630_0700 As Boolean = False
    Dim xMo0700_0730 As Boolean = False
    Dim xMo0730_0800 As Boolean = False
    Dim xMo0800_0830 As Boolean = False
    Dim xMo0830_0900 As Boolean = False
    Dim xMo0900_0930 As Boolean = False
    Dim xMo0930_1000 As Boolean = False
    Dim xMo1000_1030 As Boolean = False
    Dim xMo1030_1100 As Boolean = False
    Dim xMo1100_1130 As Boolean = False
    Dim xMo1130_1200 As Boolean = False
    Dim xMo1200_1230 As Boolean = False
    Dim xMo1230_1300 As Boolean = False
    Dim xMo1300_1330 As Boolean = False
    Dim xMo1330_1400 As Boolean = False
    Dim xMo1400_1430 As Boolean = False
    Dim xMo1430_1500 As Boolean = False
    Dim xMo1500_1530 As Boolean = False
    Dim xMo1530_1600 As Boolean = False
    Dim xMo1600_1630 As Boolean = False
    Dim xMo1630_1700 As Boolean = False
    Dim xMo1700_1730 As Boolean = False
    Dim xMo1730_1800 As Boolean = False
    Dim xMo1800_1830 As Boolean = False
    Dim xMo1830_1900 As Boolean = False
    Dim xMo1900_1930 As Boolean = False
    Dim xMo1930_2000 As Boolean = False
    Dim xMo2000_2030 As Boolean = False
    Dim xMo2030_2100 As Boolean = False
    Dim xMo2100_2130 As Boolean = False
    Dim xMo2130_2200 As Boolean = False
    Dim xMo2200_2230 As Boolean = False
    Dim xMo2230_2300 As Boolean = False
    Dim xMo2300_2330 As Boolean = False
    Dim xMo2330_2400 As Boolean = False
    ''' <summary>
    ''' Fourth block, prefix Tu. Same layout as the blocks above.
    ''' </summary>
    Dim xTu0000_0030 As Boolean = False
    Dim xTu0030_0100 As Boolean = False
    Dim xTu0100_0130 As Boolean = False
    Dim xTu0130_0200 As Boolean = False
    Dim xTu0200_0230 As Boolean = False
    Dim xTu0230_0300 As Boolean = False
    Dim xTu0300_0330 As Boolean = False
    Dim xTu0330_0400 As Boolean = False
    Dim xTu0400_0430 As Boolean = False
    Dim xTu0430_0500 As Boolean = False
    Dim xTu0500_0530 As Boolean = False
    Dim xTu0530_0600 As Boolean = False
    Dim xTu0600_0630 As Boolean = False
    Dim xTu0630_0700 As Boolean = False
    Dim xTu0700_0730 As Boolean = False
    Dim xTu0730_0800 As Boolean = False
    Dim xTu0800_0830 As Boolean = False
    Dim xTu0830_0900 As Boolean = False
    Dim xTu0900_0930 As Boolean = False
    Dim xTu0930_1000 As Boolean = False
    Dim xTu1000_1030 As Boolean = False
    Dim xTu1030_1100 As Boolean = False
    Dim xTu1100_1130 As Boolean = False
    Dim xTu1130_1200 As Boolean = False
    Dim xTu1200_1230 As Boolean = False
    Dim xTu1230_1300 As Boolean = False
    Dim xTu1300_1330 As Boolean = False
    Dim xTu1330_1400 As Boolean = False
    Dim xTu1400_1430 As Boolean = False
    Dim xTu1430_1500 As Boolean = False
    Dim xTu1500_1530 As Boolean = False
    Dim xTu1530_1600 As Boolean = False
    Dim xTu1600_1630 As Boolean = False
    Dim xTu1630_1700 As Boolean = False
    Dim xTu1700_1730 As Boolean = False
    Dim xTu1730_1800 As Boolean = False
    Dim xTu1800_1830 As Boolean = False
    Dim xTu1830_1900 As Boolean = False
    Dim xTu1900_1930 As Boolean = False
    Dim xTu1930_2000 As Boolean = False
    Dim xTu2000_2030 As Boolean = False
    Dim xTu2030_2100 As Boolean = False
    Dim xTu2100_2130 As Boolean = False
    Dim xTu2130_2200 As Boolean = False
    Dim xTu2200_2230 As Boolean = False
    Dim xTu2230_2300 As Boolean = False
    Dim xTu2300_2330 As Boolean = False
    Dim xTu2330_2400 As Boolean = False
    ''' <summary>
    ''' Fifth block, prefix We. Same layout as the blocks above.
    ''' </summary>
    Dim xWe0000_0030 As Boolean = False
    Dim xWe0030_0100 As Boolean = False
    Dim xWe0100_0130 As Boolean = False
    Dim xWe0130_0200 As Boolean = False
    Dim xWe0200_0230 As Boolean = False
    Dim xWe0230_0300 As Boolean = False
    Dim xWe0300_0330 As Boolean = False
    Dim xWe0330_0400 As Boolean = False
    Dim xWe0400_0430 As Boolean = False
    Dim xWe0430_0500 As Boolean = False
    Dim xWe0500_0530 As Boolean = False
    Dim xWe0530_0600 As Boolean = False
    Dim xWe0600_0630 As Boolean = False
    Dim xWe0630_0700 As Boolean = False
    Dim xWe0700_0730 As Boolean = False
    Dim xWe0730_0800 As Boolean = False
    Dim xWe0800_0830 As Boolean = False
    Dim xWe0830_0900 As Boolean = False
    Dim xWe0900_0930 As Boolean = False
    Dim xWe0930_1000 As Boolean = False
    Dim xWe1000_1030 As Boolean = False
    Dim xWe1030_1100 As Boolean = False
    Dim xWe1100_1130 As Boolean = False
    Dim xWe1130_1200 As Boolean = False
    Dim xWe1200_1230 As Boolean = False
    Dim xWe1230_1300 As Boolean = False
    Dim xWe1300_1330 As Boolean = False
    Dim xWe1330_1400 As Boolean = False
    Dim xWe1400_1430 As Boolean = False
    Dim xWe1430_1500 As Boolean = False
    Dim xWe1500_1530 As Boolean = False
    Dim xWe1530_1600 As Boolean = False
    Dim xWe1600_1630 As Boolean = False
    Dim xWe1630_1700 As Boolean = False
    Dim xWe1700_1730 As Boolean = False
    Dim xWe1730_1800 As Boolean = False
    Dim xWe1800_1830 As Boolean = False
    Dim xWe1830_1900 As Boolean = False
    Dim xWe1900_1930 As Boolean = False
    Dim xWe1930_2000 As Boolean = False
    Dim xWe2000_2030 As Boolean = False
    Dim xWe2030_2100 As Boolean = False
    Dim xWe2100_2130 As Boolean = False
    Dim xWe2130_2200 As Boolean = False
    Dim xWe2200_2230 As Boolean = False
    Dim xWe2230_2300 As Boolean = False
    Dim xWe2300_2330 As Boolean = False
    Dim xWe2330_2400 As Boolean = False
    ''' <summary>
    ''' Sixth block, prefix Th. Same layout as the blocks above.
    ''' </summary>
    Dim xTh0000_0030 As Boolean = False
    Dim xTh0030_0100 As Boolean = False
    Dim xTh0100_0130 As Boolean = False
    Dim xTh0130_0200 As Boolean = False
    Dim xTh0200_0230 As Boolean = False
    Dim xTh0230_0300 As Boolean = False
    Dim xTh0300_0330 As Boolean = False
    Dim xTh0330_0400 As Boolean = False
    Dim xTh0400_0430 As Boolean = False
    Dim xTh0430_0500 As Boolean = False
    Dim xTh0500_0530 As Boolean = False
    Dim xTh0530_0600 As Boolean = False
    Dim xTh0600_0630 As Boolean = False
    Dim xTh0630_0700 As Boolean = False
    Dim xTh0700_0730 As Boolean = False
    Dim xTh0730_0800 As Boolean = False
    Dim xTh0800_0830 As Boolean = False
    Dim xTh0830_0900 As Boolean = False
    Dim xTh0900_0930 As Boolean = False
    Dim xTh0930_1000 As Boolean = False
    Dim xTh1000_1030 As Boolean = False
    Dim xTh1030_1100 As Boolean = False
    Dim xTh1100_1130 As Boolean = False
    Dim xTh1130_1200 As Boolean = False
    Dim xTh1200_1230 As Boolean = False
    Dim xTh1230_1300 As Boolean = False
    Dim xTh1300_1330 As Boolean = False
    Dim xTh1330_1400 As Boolean = False
    Dim xTh1400_1430 As Boolean = False
    Dim xTh1430_1500 As Boolean = False
    Dim xTh1500_1530 As Boolean = False
    Dim xTh1530_1600 As Boolean = False
    Dim xTh1600_1630 As Boolean = False
    Dim xTh1630_1700 As Boolean = False
    Dim xTh1700_1730 As Boolean = False
    Dim xTh1730_1800 As Boolean = False
    Dim xTh1800_1830 As Boolean = False
    Dim xTh1830_1900 As Boolean = False
    Dim xTh1900_1930 As Boolean = False
    Dim xTh1930_2000 As Boolean = False
    Dim xTh2000_2030 As Boolean = False
    Dim xTh2030_2100 As Boolean = False
    Dim xTh2100_2130 As Boolean = False
    Dim xTh2130_2200 As Boolean = False
    Dim xTh2200_2230 As Boolean = False
    Dim xTh2230_2300 As Boolean = False
    Dim xTh2300_2330 As Boolean = False
    Dim xTh2330_2400 As Boolean = False
    ''' <summary>
    ''' Seventh and last block, prefix Fr. With it the count reaches 336 slot fields.
    ''' </summary>
    Dim xFr0000_0030 As Boolean = False
    Dim xFr0030_0100 As Boolean = False
    Dim xFr0100_0130 As Boolean = False
    Dim xFr0130_0200 As Boolean = False
    Dim xFr0200_0230 As Boolean = False
    Dim xFr0230_0300 As Boolean = False
    Dim xFr0300_0330 As Boolean = False
    Dim xFr0330_0400 As Boolean = False
    Dim xFr0400_0430 As Boolean = False
    Dim xFr0430_0500 As Boolean = False
    Dim xFr0500_0530 As Boolean = False
    Dim xFr0530_0600 As Boolean = False
    Dim xFr0600_0630 As Boolean = False
    Dim xFr0630_0700 As Boolean = False
    Dim xFr0700_0730 As Boolean = False
    Dim xFr0730_0800 As Boolean = False
    Dim xFr0800_0830 As Boolean = False
    Dim xFr0830_0900 As Boolean = False
    Dim xFr0900_0930 As Boolean = False
    Dim xFr0930_1000 As Boolean = False
    Dim xFr1000_1030 As Boolean = False
    Dim xFr1030_1100 As Boolean = False
    Dim xFr1100_1130 As Boolean = False
    Dim xFr1130_1200 As Boolean = False
    Dim xFr1200_1230 As Boolean = False
    Dim xFr1230_1300 As Boolean = False
    Dim xFr1300_1330 As Boolean = False
    Dim xFr1330_1400 As Boolean = False
    Dim xFr1400_1430 As Boolean = False
    Dim xFr1430_1500 As Boolean = False
    Dim xFr1500_1530 As Boolean = False
    Dim xFr1530_1600 As Boolean = False
    Dim xFr1600_1630 As Boolean = False
    Dim xFr1630_1700 As Boolean = False
    Dim xFr1700_1730 As Boolean = False
    Dim xFr1730_1800 As Boolean = False
    Dim xFr1800_1830 As Boolean = False
    Dim xFr1830_1900 As Boolean = False
    Dim xFr1900_1930 As Boolean = False
    Dim xFr1930_2000 As Boolean = False
    Dim xFr2000_2030 As Boolean = False
    Dim xFr2030_2100 As Boolean = False
    Dim xFr2100_2130 As Boolean = False
    Dim xFr2130_2200 As Boolean = False
    Dim xFr2200_2230 As Boolean = False
    Dim xFr2230_2300 As Boolean = False
    Dim xFr2300_2330 As Boolean = False
    Dim xFr2330_2400 As Boolean = False
    ''' <summary>
    ''' xUpdateLocation1 and xUpdateLocation2 are independent flags. Both start False on every new
    ''' instance, so neither is set until some code assigns it.
    ''' </summary>
    Dim xUpdateLocation1 As Boolean = False
    Dim xUpdateLocation2 As Boolean = False

    ''' <summary>
    ''' xHour and xMin start at 0. Reading them before any assignment therefore yields 0 and 0
    ''' rather than an error, because Integer fields are never Nothing.
    ''' </summary>
    Dim xHour As Integer = 0
    Dim xMin As Integer = 0

    ''' <summary>
    ''' In Visual Basic the instance field initializers above run after the implicit base
    ''' constructor call and before the rest of this body. InitializeComponent therefore builds the
    ''' controls while every field already holds its default.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even when disposing the component container throws.
        ' The base form's own cleanup is therefore never skipped.
        Try
            ' disposing is True on an explicit Dispose call and False when the finalizer runs.
            ' Other managed objects are touched only in the True case. The IsNot Nothing test
            ' covers a form whose components container was never created, where calling Dispose on
            ' it would raise a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container in turn disposes each component that was added to it.
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base form apply the same True or False split to
            ' its own resources. Without this call, the base form's cleanup would not run at all.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
