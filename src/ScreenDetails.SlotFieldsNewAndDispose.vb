' Holds the per-instance state of the ScreenDetails form: an activity flag, two text values, seven
' whole-day flags and a grid of half-hour flags that covers every half hour of all seven days.
' Every field starts cleared, to False or an empty string, through its initializer. VB runs those
' initializers after the base Form constructor and before the body of New, so they are already set
' when InitializeComponent builds the form. Dispose first releases the designer component
' container and then always hands off to the base Form disposal.
Option Strict Off
Option Explicit On
Partial Public Class ScreenDetails
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Starts False for each new form instance, and it is set before any control exists because
	''' field initializers run ahead of InitializeComponent.
	''' </summary>
	Private IsActive As Boolean = False
	''' <summary>
	''' Both strings start as "" rather than Nothing, so string comparisons or concatenation on them
	''' before they are assigned do not have to handle Nothing.
	''' </summary>
	Private xAccountType As String = ""
	Private xLocationName As String = ""
	''' <summary>
	''' Seven whole-day flags, one per weekday, declared Monday through Sunday. They are separate
	''' from the half-hour slot flags below, and nothing here ties one set to the other.
	''' </summary>
	Private xMonday As Boolean = False
	Private xTuesday As Boolean = False
	Private xWednesday As Boolean = False
	Private xThursday As Boolean = False
	Private xFriday As Boolean = False
	Private xSaturday As Boolean = False
	Private xSunday As Boolean = False

	''' <summary>
	''' Saturday's 48 half-hour slot flags begin here. Each name is the day prefix plus the slot's
	''' start and end in 24-hour HHMM, and the last slot ends at 2400 instead of 0000. A day has 24
	''' × 2 = 48 slots, and the seven day blocks give 7 × 48 = 336 slot fields, declared Saturday,
	''' Sunday, Monday, Tuesday, Wednesday, Thursday, Friday.
	''' </summary>
	Private xSa0000_0030 As Boolean = False
	Private xSa0030_0100 As Boolean = False
	Private xSa0100_0130 As Boolean = False
	Private xSa0130_0200 As Boolean = False
	Private xSa0200_0230 As Boolean = False
	Private xSa0230_0300 As Boolean = False
	Private xSa0300_0330 As Boolean = False
	Private xSa0330_0400 As Boolean = False
	Private xSa0400_0430 As Boolean = False
	Private xSa0430_0500 As Boolean = False
	Private xSa0500_0530 As Boolean = False
	Private xSa0530_0600 As Boolean = False
	Private xSa0600_0630 As Boolean = False
	Private xSa0630_0700 As Boolean = False
	Private xSa0700_0730 As Boolean = False
	Private xSa0730_0800 As Boolean = False
	Private xSa0800_0830 As Boolean = False
	Private xSa0830_0900 As Boolean = False
	Private xSa0900_0930 As Boolean = False
	Private xSa0930_1000 As Boolean = False
	Private xSa1000_1030 As Boolean = False
	Private xSa1030_1100 As Boolean = False
	Private xSa1100_1130 As Boolean = False
	Private xSa1130_1200 As Boolean = False
	Private xSa1200_1230 As Boolean = False
	Private xSa1230_1300 As Boolean = False
	Private xSa1300_1330 As Boolean = False
	Private xSa1330_1400 As Boolean = False
	Private xSa1400_1430 As Boolean = False
	Private xSa1430_1500 As Boolean = False
	Private xSa1500_1530 As Boolean = False
	Private xSa1530_1600 As Boolean = False
	Private xSa1600_1630 As Boolean = False
	Private xSa1630_1700 As Boolean = False
	Private xSa1700_1730 As Boolean = False
	Private xSa1730_1800 As Boolean = False
	Private xSa1800_1830 As Boolean = False
	Private xSa1830_1900 As Boolean = False
	Private xSa1900_1930 As Boolean = False
	Private xSa1930_2000 As Boolean = False
	Private xSa2000_2030 As Boolean = False
	Private xSa2030_2100 As Boolean = False
	Private xSa2100_2130 As Boolean = False
	Private xSa2130_2200 As Boolean = False
	Private xSa2200_2230 As Boolean = False
	Private xSa2230_2300 As Boolean = False
	Private xSa2300_2330 As Boolean = False
	Private xSa2330_2400 As Boolean = False
	''' <summary>
	''' Sunday's 48 slots use the same layout as Saturday's. A slot's position within its day block
	''' is its start time in minutes divided by 30, so 0000_0030 is position 0 and 2330_2400 is
	''' position 47.
	''' </summary>
	Private xSu0000_0030 As Boolean = False
	Private xSu0030_0100 As Boolean = False
	Private xSu0100_0130 As Boolean = False
	Private xSu0130_0200 As Boolean = False
	Private xSu0200_0230 As Boolean = False
	Private xSu0230_0300 As Boolean = False
	Private xSu0300_0330 As Boolean = False
	Private xSu0330_0400 As Boolean = False
	Private xSu0400_0430 As Boolean = False
	Private xSu0430_0500 As Boolean = False
	Private xSu0500_0530 As Boolean = False
	Private xSu0530_0600 As Boolean = False
	Private xSu0600_0630 As Boolean = False
	Private xSu0630_0700 As Boolean = False
	Private xSu0700_0730 As Boolean = False
	Private xSu0730_0800 As Boolean = False
	Private xSu0800_0830 As Boolean = False
	Private xSu0830_0900 As Boolean = False
	Private xSu0900_0930 As Boolean = False
	Private xSu0930_1000 As Boolean = False
	Private xSu1000_1030 As Boolean = False
	Private xSu1030_1100 As Boolean = False
	Private xSu1100_1130 As Boolean = False
	Private xSu1130_1200 As Boolean = False
	Private xSu1200_1230 As Boolean = False
	Private xSu1230_1300 As Boolean = False
	Private xSu1300_1330 As Boolean = False
	Private xSu1330_1400 As Boolean = False
	Private xSu1400_1430 As Boolean = False
	Private xSu1430_1500 As Boolean = False
	Private xSu1500_1530 As Boolean = False
	Private xSu1530_1600 As Boolean = False
	Private xSu1600_1630 As Boolean = False
	Private xSu1630_1700 As Boolean = False
	Private xSu1700_1730 As Boolean = False
	Private xSu1730_1800 As Boolean = False
	Private xSu1800_1830 As Boolean = False
	Private xSu1830_1900 As Boolean = False
	Private xSu1900_1930 As Boolean = False
	Private xSu1930_2000 As Boolean = False
	Private xSu2000_2030 As Boolean = False
	Private xSu2030_2100 As Boolean = False
	Private xSu2100_2130 As Boolean = False
	Private xSu2130_2200 As Boolean = False
	Private xSu2200_2230 As Boolean = False
	Private xSu2230_2300 As Boolean = False
	Private xSu2300_2330 As Boolean = False
	Private xSu2330_2400 As Boolean = False
	''' <summary>
	''' Monday's 48 slots. Worked example: xMo1330_1400 starts at 13 × 60 + 30 = 810 minutes, and
	''' 810 / 30 = 27, so it is the 28th field of this block.
	''' </summary>
	Private xMo0000_0030 As Boolean = False
	Private xMo0030_0100 As Boolean = False
	Private xMo0100_0130 As Boolean = False
	Private xMo0130_0200 As Boolean = False
	Private xMo0200_0230 As Boolean = False
	Private xMo0230_0300 As Boolean = False
	Private xMo0300_0330 As Boolean = False
	Private xMo0330_0400 As Boolean = False
	Private xMo0400_0430 As Boolean = False
	Private xMo0430_0500 As Boolean = False
	Private xMo0500_0530 As Boolean = False
	Private xMo0530_0600 As Boolean = False
	Private xMo0600_0630 As Boolean = False
	Private xMo0630_0700 As Boolean = False
	Private xMo0700_0730 As Boolean = False
	Private xMo0730_0800 As Boolean = False
	Private xMo0800_0830 As Boolean = False
	Private xMo0830_0900 As Boolean = False
	Private xMo0900_0930 As Boolean = False
	Private xMo0930_1000 As Boolean = False
	Private xMo1000_1030 As Boolean = False
	Private xMo1030_1100 As Boolean = False
	Private xMo1100_1130 As Boolean = False
	Private xMo1130_1200 As Boolean = False
	Private xMo1200_1230 As Boolean = False
	Private xMo1230_1300 As Boolean = False
	Private xMo1300_1330 As Boolean = False
	Private xMo1330_1400 As Boolean = False
	Private xMo1400_1430 As Boolean = False
	Private xMo1430_1500 As Boolean = False
	Private xMo1500_1530 As Boolean = False
	Private xMo1530_1600 As Boolean = False
	Private xMo1600_1630 As Boolean = False
	Private xMo1630_1700 As Boolean = False
	Private xMo1700_1730 As Boolean = False
	Private xMo1730_1800 As Boolean = False
	Private xMo1800_1830 As Boolean = False
	Private xMo1830_1900 As Boolean = False
	Private xMo1900_1930 As Boolean = False
	Private xMo1930_2000 As Boolean = False
	Private xMo2000_2030 As Boolean = False
	Private xMo2030_2100 As Boolean = False
	Private xMo2100_2130 As Boolean = False
	Private xMo2130_2200 As Boolean = False
	Private xMo2200_2230 As Boolean = False
	Private xMo2230_2300 As Boolean = False
	Private xMo2300_2330 As Boolean = False
	Private xMo2330_2400 As Boolean = False
	''' <summary>
	''' Tuesday's 48 slots follow the same naming and ordering, from 0000_0030 to 2330_2400 with no
	''' gaps or overlaps between neighbours.
	''' </summary>
	Private xTu0000_0030 As Boolean = False
	Private xTu0030_0100 As Boolean = False
	Private xTu0100_0130 As Boolean = False
	Private xTu0130_0200 As Boolean = False
	Private xTu0200_0230 As Boolean = False
	Private xTu0230_0300 As Boolean = False
	Private xTu0300_0330 As Boolean = False
	Private xTu0330_0400 As Boolean = False
	Private xTu0400_0430 As Boolean = False
	Private xTu0430_0500 As Boolean = False
	Private xTu0500_0530 As Boolean = False
	Private xTu0530_0600 As Boolean = False
	Private xTu0600_0630 As Boolean = False
	Private xTu0630_0700 As Boolean = False
	Private xTu0700_0730 As Boolean = False
	Private xTu0730_0800 As Boolean = False
	Private xTu0800_0830 As Boolean = False
	Private xTu0830_0900 As Boolean = False
	Private xTu0900_0930 As Boolean = False
	Private xTu0930_1000 As Boolean = False
	Private xTu1000_1030 As Boolean = False
	Private xTu1030_1100 As Boolean = False
	Private xTu1100_1130 As Boolean = False
	Private xTu1130_1200 As Boolean = False
	Private xTu1200_1230 As Boolean = False
	Private xTu1230_1300 As Boolean = False
	Private xTu1300_1330 As Boolean = False
	Private xTu1330_1400 As Boolean = False
	Private xTu1400_1430 As Boolean = False
	Private xTu1430_1500 As Boolean = False
	Private xTu1500_1530 As Boolean = False
	Private xTu1530_1600 As Boolean = False
	Private xTu1600_1630 As Boolean = False
	Private xTu1630_1700 As Boolean = False
	Private xTu1700_1730 As Boolean = False
	Private xTu1730_1800 As Boolean = False
	Private xTu1800_1830 As Boolean = False
	Private xTu1830_1900 As Boolean = False
	Private xTu1900_1930 As Boolean = False
	Private xTu1930_2000 As Boolean = False
	Private xTu2000_2030 As Boolean = False
	Private xTu2030_2100 As Boolean = False
	Private xTu2100_2130 As Boolean = False
	Private xTu2130_2200 As Boolean = False
	Private xTu2200_2230 As Boolean = False
	Private xTu2230_2300 As Boolean = False
	Private xTu2300_2330 As Boolean = False
	Private xTu2330_2400 As Boolean = False
	''' <summary>
	''' Wednesday's 48 slots. Each slot's end time equals the next slot's start time, so the block
	''' tiles the whole day exactly once.
	''' </summary>
	Private xWe0000_0030 As Boolean = False
	Private xWe0030_0100 As Boolean = False
	Private xWe0100_0130 As Boolean = False
	Private xWe0130_0200 As Boolean = False
	Private xWe0200_0230 As Boolean = False
	Private xWe0230_0300 As Boolean = False
	Private xWe0300_0330 As Boolean = False
	Private xWe0330_0400 As Boolean = False
	Private xWe0400_0430 As Boolean = False
	Private xWe0430_0500 As Boolean = False
	Private xWe0500_0530 As Boolean = False
	Private xWe0530_0600 As Boolean = False
	Private xWe0600_0630 As Boolean = False
	Private xWe0630_0700 As Boolean = False
	Private xWe0700_0730 As Boolean = False
	Private xWe0730_0800 As Boolean = False
	Private xWe0800_0830 As Boolean = False
	Private xWe0830_0900 As Boolean = False
	Private xWe0900_0930 As Boolean = False
	Private xWe0930_1000 As Boolean = False
	Private xWe1000_1030 As Boolean = False
	Private xWe1030_1100 As Boolean = False
	Private xWe1100_1130 As Boolean = False
	Private xWe1130_1200 As Boolean = False
	Private xWe1200_1230 As Boolean = False
	Private xWe1230_1300 As Boolean = False
	Private xWe1300_1330 As Boolean = False
	Private xWe1330_1400 As Boolean = False
	Private xWe1400_1430 As Boolean = False
	Private xWe1430_1500 As Boolean = False
	Private xWe1500_1530 As Boolean = False
	Private xWe1530_1600 As Boolean = False
	Private xWe1600_1630 As Boolean = False
	Private xWe1630_1700 As Boolean = False
	Private xWe1700_1730 As Boolean = False
	Private xWe1730_1800 As Boolean = False
	Private xWe1800_1830 As Boolean = False
	Private xWe1830_1900 As Boolean = False
	Private xWe1900_1930 As Boolean = False
	Private xWe1930_2000 As Boolean = False
	Private xWe2000_2030 As Boolean = False
	Private xWe2030_2100 As Boolean = False
	Private xWe2100_2130 As Boolean = False
	Private xWe2130_2200 As Boolean = False
	Private xWe2200_2230 As Boolean = False
	Private xWe2230_2300 As Boolean = False
	Private xWe2300_2330 As Boolean = False
	Private xWe2330_2400 As Boolean = False
	''' <summary>
	''' Thursday's 48 slots, laid out and initialised the same way as the other days.
	''' </summary>
	Private xTh0000_0030 As Boolean = False
	Private xTh0030_0100 As Boolean = False
	Private xTh0100_0130 As Boolean = False
	Private xTh0130_0200 As Boolean = False
	Private xTh0200_0230 As Boolean = False
	Private xTh0230_0300 As Boolean = False
	Private xTh0300_0330 As Boolean = False
	Private xTh0330_0400 As Boolean = False
	Private xTh0400_0430 As Boolean = False
	Private xTh0430_0500 As Boolean = False
	Private xTh0500_0530 As Boolean = False
	Private xTh0530_0600 As Boolean = False
	Private xTh0600_0630 As Boolean = False
	Private xTh0630_0700 As Boolean = False
	Private xTh0700_0730 As Boolean = False
	Private xTh0730_0800 As Boolean = False
	Private xTh0800_0830 As Boolean = False
	Private xTh0830_0900 As Boolean = False
	Private xTh0900_0930 As Boolean = False
	Private xTh0930_1000 As Boolean = False
	Private xTh1000_1030 As Boolean = False
	Private xTh1030_1100 As Boolean = False
	Private xTh1100_1130 As Boolean = False
	Private xTh1130_1200 As Boolean = False
	Private xTh1200_1230 As Boolean = False
	Private xTh1230_1300 As Boolean = False
	Private xTh1300_1330 As Boolean = False
	Private xTh1330_1400 As Boolean = False
	Private xTh1400_1430 As Boolean = False
	Private xTh1430_1500 As Boolean = False
	Private xTh1500_1530 As Boolean = False
	Private xTh1530_1600 As Boolean = False
	Private xTh1600_1630 As Boolean = False
	Private xTh1630_1700 As Boolean = False
	Private xTh1700_1730 As Boolean = False
	Private xTh1730_1800 As Boolean = False
	Private xTh1800_1830 As Boolean = False
	Private xTh1830_1900 As Boolean = False
	Private xTh1900_1930 As Boolean = False
	Private xTh1930_2000 As Boolean = False
	Private xTh2000_2030 As Boolean = False
	Private xTh2030_2100 As Boolean = False
	Private xTh2100_2130 As Boolean = False
	Private xTh2130_2200 As Boolean = False
	Private xTh2200_2230 As Boolean = False
	Private xTh2230_2300 As Boolean = False
	Private xTh2300_2330 As Boolean = False
	Private xTh2330_2400 As Boolean = False
	''' <summary>
	''' Friday's 48 slots complete the 336 slot flags. A change to the slot granularity would have
	''' to be made consistently across all seven blocks so that every day keeps the same 48 names.
	''' </summary>
	Private xFr0000_0030 As Boolean = False
	Private xFr0030_0100 As Boolean = False
	Private xFr0100_0130 As Boolean = False
	Private xFr0130_0200 As Boolean = False
	Private xFr0200_0230 As Boolean = False
	Private xFr0230_0300 As Boolean = False
	Private xFr0300_0330 As Boolean = False
	Private xFr0330_0400 As Boolean = False
	Private xFr0400_0430 As Boolean = False
	Private xFr0430_0500 As Boolean = False
	Private xFr0500_0530 As Boolean = False
	Private xFr0530_0600 As Boolean = False
	Private xFr0600_0630 As Boolean = False
	Private xFr0630_0700 As Boolean = False
	Private xFr0700_0730 As Boolean = False
	Private xFr0730_0800 As Boolean = False
	Private xFr0800_0830 As Boolean = False
	Private xFr0830_0900 As Boolean = False
	Private xFr0900_0930 As Boolean = False
	Private xFr0930_1000 As Boolean = False
	Private xFr1000_1030 As Boolean = False
	Private xFr1030_1100 As Boolean = False
	Private xFr1100_1130 As Boolean = False
	Private xFr1130_1200 As Boolean = False
	Private xFr1200_1230 As Boolean = False
	Private xFr1230_1300 As Boolean = False
	Private xFr1300_1330 As Boolean = False
	Private xFr1330_1400 As Boolean = False
	Private xFr1400_1430 As Boolean = False
	Private xFr1430_1500 As Boolean = False
	Private xFr1500_1530 As Boolean = False
	Private xFr1530_1600 As Boolean = False
	Private xFr1600_1630 As Boolean = False
	Private xFr1630_1700 As Boolean = False
	Private xFr1700_1730 As Boolean = False
	Private xFr1730_1800 As Boolean = False
	Private xFr1800_1830 As Boolean = False
	Private xFr1830_1900 As Boolean = False
	Private xFr1900_1930 As Boolean = False
	Private xFr1930_2000 As Boolean = False
	Private xFr2000_2030 As Boolean = False
	Private xFr2030_2100 As Boolean = False
	Private xFr2100_2130 As Boolean = False
	Private xFr2130_2200 As Boolean = False
	Private xFr2200_2230 As Boolean = False
	Private xFr2230_2300 As Boolean = False
	Private xFr2300_2330 As Boolean = False
	Private xFr2330_2400 As Boolean = False

	''' <summary>
	''' Field initializers have already run by the time this body executes. InitializeComponent
	''' therefore sees every flag False and both strings empty, including inside any event handlers
	''' it triggers while setting up controls.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' The Try/Finally guarantees that the base Form disposal still runs even if disposing the
		' component container throws.
		Try
			' Managed components are released only when disposing is True, meaning an explicit
			' Dispose call. When disposing is False the call comes from finalization, and other
			' managed objects may already be gone. The Nothing check covers a form that has no
			' designer components, in which case the container field is never assigned.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			' This runs on both paths and with the original disposing value, so the base Form can
			' release its window handle and child controls. It comes after this class's own
			' cleanup so that the components are released before the form itself.
			MyBase.Dispose(disposing)
		End Try
	End Sub
End Class
