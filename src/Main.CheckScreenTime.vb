Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing.Printing
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "CheckScreenTime"
    ''' <summary>
    ''' Finds the current day and half-hour slot and reads that slot's on/off setting and the
    ''' MonitorState override for location 1. Both values are then passed to TurnScreenOnOff.
    ''' Database errors are written to the status log instead of being thrown to the caller.
    ''' </summary>
    Private Sub CheckScreenTime()
        ' Now is read once into xNow so that the day, hour and minute all come from the same
        ' instant. Separate reads near midnight or a half-hour boundary could pair the day of one
        ' moment with the time of the next.
        Dim xNow = Now
        ' Hour taken from the single xNow reading, from 0 to 23. Each day block compares it
        ' against every literal from 0 to 23, so exactly one hour test per day can match.
        Dim xCurrHour As Integer
        ' Minute from the same xNow reading. Only its side of 30 matters below. Minutes 0 through
        ' 30 choose the slot that starts on the hour, and 31 through 59 choose the slot that
        ' starts at half past.
        Dim xCurrMin As Integer
        ' Holds the text printed to the console at the next WriteLine. Format(Now, ...) reads the
        ' clock separately from xNow. Close to a minute boundary, the printed time can therefore
        ' be one minute off from the hour and minute that pick the slot.
        Dim xCurrTime As String
        ' Starts empty and is set by whichever day block matches. The digit-to-name tests below
        ' turn every DayOfWeek value from 0 through 6 into one of the seven names, and each name
        ' has its own block.
        Dim xTimeSlot As String = ""
        ' Used for two things in turn: first the DayOfWeek digit string, then the English day name
        ' that chooses a block. Every slot test compares against the name, so the conversion has
        ' to finish before the first block.
        Dim xDayOfWeek As String
        Dim xCurrentScreenState As String = ""
        'Get Current Time
        xCurrTime = TimeOfDay
        ' This formatted time is only written to the console; the slot is worked out from xNow
        ' below, not from this string. "Short Time" follows the current culture, so the printed
        ' form can differ between machines.
        xCurrTime = Format(Now, "Short Time")
        ' Assigning the DayOfWeek enum to a String gives its numeric value, not its name. Sunday
        ' arrives as "0" and Saturday as "6", which is why the tests below compare against digit
        ' strings.
        xDayOfWeek = xNow.DayOfWeek
        ' Printed before any slot is chosen. Together with the day, hour and minute lines that
        ' follow, it gives the console a record of the inputs behind the slot column named in the
        ' printed query.
        Console.WriteLine("currTime: " & xCurrTime)

        ' These names must match exactly, because every slot test below compares against them and
        ' each day is tied to a hard-coded two-letter slot prefix. Because they are fixed
        ' literals, they do not change with the machine's culture, unlike formatting the date with
        ' "dddd".
        If xDayOfWeek = "0" Then
            ' After this assignment xDayOfWeek holds "Sunday". None of the digit tests that follow
            ' can equal a name, so they all compare false and the value stays as set here.
            xDayOfWeek = "Sunday"
        End If
        ' These are separate If statements, not ElseIf. That works only because each replacement
        ' is a word and never a digit. For example, "1" becomes "Monday", and the tests for "2"
        ' through "6" then all fail.
        If xDayOfWeek = "1" Then
            xDayOfWeek = "Monday"
        End If
        ' DayOfWeek 2 maps to "Tuesday", which selects the block with the "Tu" column prefix.
        If xDayOfWeek = "2" Then
            xDayOfWeek = "Tuesday"
        End If
        ' DayOfWeek 3 maps to "Wednesday", which selects the "We" block.
        If xDayOfWeek = "3" Then
            xDayOfWeek = "Wednesday"
        End If
        ' DayOfWeek 4 maps to "Thursday", which selects the "Th" block.
        If xDayOfWeek = "4" Then
            xDayOfWeek = "Thursday"
        End If
        ' DayOfWeek 5 maps to "Friday", which selects the "Fr" block.
        If xDayOfWeek = "5" Then
            xDayOfWeek = "Friday"
        End If
        ' DayOfWeek 6 is the last value tested. Once this test is done, every possible DayOfWeek
        ' digit has been replaced by a name.
        If xDayOfWeek = "6" Then
            xDayOfWeek = "Saturday"
        End If
        ' Shows the name that chose the day block, for example "xDayOfWeek: Wednesday". That name
        ' also fixes the two-letter prefix of the slot column.
        Console.WriteLine("xDayOfWeek: " & xDayOfWeek)

        ' DateTime.Hour runs from 0 to 23 and Minute from 0 to 59, and the tests below cover
        ' exactly these ranges. The second half of hour 23 is named "2330_2400".
        xCurrHour = xNow.Hour
        ' Read from xNow rather than from Now, so the minute belongs to the same instant as the
        ' hour and the day.
        xCurrMin = xNow.Minute
        ' With the minute printed on the next line, this shows which half-hour test should have
        ' matched. For example, hour 7 with minute 31 points to the "0730_0800" slot of the day.
        Console.WriteLine("currHour: " & xCurrHour)
        Console.WriteLine("currMin: " & xCurrMin)

        ' In each day block the bare day test has to stay first. It sets a fallback slot, and the
        ' hour tests after it replace that slot. If it were moved below them, it would overwrite
        ' the matched slot with the fallback.
        If xDayOfWeek = "Monday" Then
            ' Set first for any Monday. Exactly one of the 48 Monday hour tests that follow also
            ' matches, because the hour is one of 0 to 23 and the minute is either below 31 or
            ' above 30. That test's assignment is the value that remains.
            xTimeSlot = "Mo0000_0030"
        End If
        ' Minutes 0 to 30 fall in the first half of the hour and 31 to 59 in the second. The "<
        ' 31" and "> 30" pairs therefore split every minute of the hour with no gap or overlap.
        ' For example, 14:30 on a Monday gives "Mo1400_1430" and 14:31 gives "Mo1430_1500".
        If xCurrHour = 0 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            ' Covers 00:00 through 00:30 inclusive. At 00:30 on a Monday, the minute 30 is below
            ' 31, so the slot is "Mo0000_0030", not "Mo0030_0100".
            xTimeSlot = "Mo0000_0030"
        End If
        ' VB's And evaluates all three comparisons even when the first is false. With only integer
        ' and string comparisons here, this changes only how much work is done, never the result.
        If xCurrHour = 0 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            ' Any minute from 31 to 59 in hour 0 lands here. For example, both 00:31 and 00:59 on
            ' a Monday give "Mo0030_0100".
            xTimeSlot = "Mo0030_0100"
        End If
        If xCurrHour = 1 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0100_0130"
        End If
        If xCurrHour = 1 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0130_0200"
        End If
        If xCurrHour = 2 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0200_0230"
        End If
        If xCurrHour = 2 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0230_0300"
        End If
        If xCurrHour = 3 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0300_0330"
        End If
        If xCurrHour = 3 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0330_0400"
        End If
        If xCurrHour = 4 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0400_0430"
        End If
        If xCurrHour = 4 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0430_0500"
        End If
        ' Example: Monday 05:15 has hour 5 and minute 15. Since 15 is below 31, this test matches
        ' and xTimeSlot becomes "Mo0500_0530".
        If xCurrHour = 5 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0500_0530"
        End If
        If xCurrHour = 5 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0530_0600"
        End If
        If xCurrHour = 6 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0600_0630"
        End If
        If xCurrHour = 6 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0630_0700"
        End If
        If xCurrHour = 7 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0700_0730"
        End If
        If xCurrHour = 7 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0730_0800"
        End If
        If xCurrHour = 8 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0800_0830"
        End If
        If xCurrHour = 8 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0830_0900"
        End If
        If xCurrHour = 9 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0900_0930"
        End If
        ' Example: Monday 09:45 has hour 9 and minute 45. Since 45 is above 30, the slot is
        ' "Mo0930_1000", the column that covers the second half of the 9 o'clock hour.
        If xCurrHour = 9 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo0930_1000"
        End If
        If xCurrHour = 10 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1000_1030"
        End If
        If xCurrHour = 10 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1030_1100"
        End If
        If xCurrHour = 11 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1100_1130"
        End If
        If xCurrHour = 11 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1130_1200"
        End If
        ' At noon, hour 12 with minute 0, the slot is "Mo1200_1230". Hours are counted from 0 to
        ' 23 here, not on a 12-hour clock, so 12 means midday.
        If xCurrHour = 12 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1200_1230"
        End If
        If xCurrHour = 12 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1230_1300"
        End If
        If xCurrHour = 13 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1300_1330"
        End If
        If xCurrHour = 13 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1330_1400"
        End If
        If xCurrHour = 14 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1400_1430"
        End If
        If xCurrHour = 14 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1430_1500"
        End If
        If xCurrHour = 15 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1500_1530"
        End If
        If xCurrHour = 15 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1530_1600"
        End If
        If xCurrHour = 16 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1600_1630"
        End If
        If xCurrHour = 16 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1630_1700"
        End If
        If xCurrHour = 17 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1700_1730"
        End If
        If xCurrHour = 17 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1730_1800"
        End If
        If xCurrHour = 18 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1800_1830"
        End If
        ' Example: Monday 18:31 has minute 31, which is the first minute above 30. It gives
        ' "Mo1830_1900", while 18:30 one minute earlier gives "Mo1800_1830".
        If xCurrHour = 18 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1830_1900"
        End If
        If xCurrHour = 19 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1900_1930"
        End If
        If xCurrHour = 19 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo1930_2000"
        End If
        If xCurrHour = 20 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo2000_2030"
        End If
        If xCurrHour = 20 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo2030_2100"
        End If
        If xCurrHour = 21 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo2100_2130"
        End If
        If xCurrHour = 21 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo2130_2200"
        End If
        If xCurrHour = 22 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo2200_2230"
        End If
        If xCurrHour = 22 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo2230_2300"
        End If
        If xCurrHour = 23 And xCurrMin < 31 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo2300_2330"
        End If
        ' The last Monday slot runs from 23:31 to 23:59. One minute after 23:59, xNow.DayOfWeek is
        ' 2, so the next check selects the Tuesday block and "Tu0000_0030".
        If xCurrHour = 23 And xCurrMin > 30 And xDayOfWeek = "Monday" Then
            xTimeSlot = "Mo2330_2400"
        End If


        ' Tuesday block with prefix "Tu", laid out like Monday: the fallback first, then one test
        ' per half hour. Every test also checks the day name, so only one day's block can change
        ' xTimeSlot, and the order of the day blocks does not affect the result.
        If xDayOfWeek = "Tuesday" Then
            ' Tuesday fallback. As with Monday, one of the 48 Tuesday hour tests below replaces
            ' it, and it matches the value the first of those tests sets for 00:00 to 00:30.
            xTimeSlot = "Tu0000_0030"
        End If
        If xCurrHour = 0 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            ' Tuesday from 00:00 to 00:30 keeps the "Tu0000_0030" column. The Monday tests above
            ' have already compared false, because each of them needs the name "Monday".
            xTimeSlot = "Tu0000_0030"
        End If
        If xCurrHour = 0 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0030_0100"
        End If
        If xCurrHour = 1 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0100_0130"
        End If
        If xCurrHour = 1 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0130_0200"
        End If
        If xCurrHour = 2 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0200_0230"
        End If
        If xCurrHour = 2 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0230_0300"
        End If
        ' Example: Tuesday 03:30 has hour 3 and minute 30. Since 30 is below 31, the slot is
        ' "Tu0300_0330". The boundary minute stays with the earlier half hour.
        If xCurrHour = 3 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0300_0330"
        End If
        If xCurrHour = 3 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0330_0400"
        End If
        If xCurrHour = 4 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0400_0430"
        End If
        If xCurrHour = 4 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0430_0500"
        End If
        If xCurrHour = 5 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0500_0530"
        End If
        If xCurrHour = 5 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0530_0600"
        End If
        If xCurrHour = 6 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0600_0630"
        End If
        If xCurrHour = 6 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0630_0700"
        End If
        ' Example: Tuesday 07:00 gives "Tu0700_0730". Every slot string is 11 characters: a
        ' two-letter prefix, a start time as HHMM, an underscore, and an end time as HHMM.
        If xCurrHour = 7 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0700_0730"
        End If
        If xCurrHour = 7 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0730_0800"
        End If
        If xCurrHour = 8 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0800_0830"
        End If
        If xCurrHour = 8 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0830_0900"
        End If
        If xCurrHour = 9 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0900_0930"
        End If
        If xCurrHour = 9 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu0930_1000"
        End If
        If xCurrHour = 10 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1000_1030"
        End If
        If xCurrHour = 10 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1030_1100"
        End If
        If xCurrHour = 11 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1100_1130"
        End If
        If xCurrHour = 11 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1130_1200"
        End If
        If xCurrHour = 12 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1200_1230"
        End If
        If xCurrHour = 12 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1230_1300"
        End If
        If xCurrHour = 13 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1300_1330"
        End If
        If xCurrHour = 13 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1330_1400"
        End If
        If xCurrHour = 14 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1400_1430"
        End If
        ' Example: Tuesday 14:45 gives "Tu1430_1500". This is the same time of day as
        ' "Mo1430_1500", but it reads a different Location column because the prefix differs.
        If xCurrHour = 14 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1430_1500"
        End If
        If xCurrHour = 15 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1500_1530"
        End If
        If xCurrHour = 15 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1530_1600"
        End If
        If xCurrHour = 16 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1600_1630"
        End If
        If xCurrHour = 16 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1630_1700"
        End If
        If xCurrHour = 17 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1700_1730"
        End If
        If xCurrHour = 17 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1730_1800"
        End If
        If xCurrHour = 18 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1800_1830"
        End If
        If xCurrHour = 18 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1830_1900"
        End If
        If xCurrHour = 19 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1900_1930"
        End If
        If xCurrHour = 19 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu1930_2000"
        End If
        If xCurrHour = 20 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu2000_2030"
        End If
        If xCurrHour = 20 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu2030_2100"
        End If
        If xCurrHour = 21 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu2100_2130"
        End If
        If xCurrHour = 21 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu2130_2200"
        End If
        If xCurrHour = 22 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu2200_2230"
        End If
        If xCurrHour = 22 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu2230_2300"
        End If
        If xCurrHour = 23 And xCurrMin < 31 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu2300_2330"
        End If
        ' The last Tuesday slot, from 23:31 to 23:59. At midnight the day digit becomes 3, and the
        ' Wednesday block then supplies "We0000_0030".
        If xCurrHour = 23 And xCurrMin > 30 And xDayOfWeek = "Tuesday" Then
            xTimeSlot = "Tu2330_2400"
        End If


        ' Wednesday block with prefix "We", with the same layout as Monday.
        If xDayOfWeek = "Wednesday" Then
            ' Wednesday fallback. It is set first and then replaced by the one Wednesday hour test
            ' that matches the current hour and minute.
            xTimeSlot = "We0000_0030"
        End If
        If xCurrHour = 0 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0000_0030"
        End If
        ' Example: Wednesday 00:40 has hour 0 and minute 40, which is above 30. The slot becomes
        ' "We0030_0100".
        If xCurrHour = 0 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0030_0100"
        End If
        If xCurrHour = 1 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0100_0130"
        End If
        If xCurrHour = 1 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0130_0200"
        End If
        If xCurrHour = 2 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0200_0230"
        End If
        If xCurrHour = 2 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0230_0300"
        End If
        If xCurrHour = 3 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0300_0330"
        End If
        If xCurrHour = 3 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0330_0400"
        End If
        If xCurrHour = 4 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0400_0430"
        End If
        If xCurrHour = 4 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0430_0500"
        End If
        If xCurrHour = 5 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0500_0530"
        End If
        If xCurrHour = 5 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0530_0600"
        End If
        If xCurrHour = 6 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0600_0630"
        End If
        If xCurrHour = 6 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0630_0700"
        End If
        If xCurrHour = 7 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0700_0730"
        End If
        If xCurrHour = 7 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0730_0800"
        End If
        If xCurrHour = 8 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0800_0830"
        End If
        If xCurrHour = 8 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0830_0900"
        End If
        If xCurrHour = 9 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0900_0930"
        End If
        If xCurrHour = 9 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We0930_1000"
        End If
        If xCurrHour = 10 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1000_1030"
        End If
        ' Example: Wednesday 10:31 gives "We1030_1100", and Wednesday 10:30 gives "We1000_1030".
        ' The split falls between minutes 30 and 31 in every hour.
        If xCurrHour = 10 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1030_1100"
        End If
        If xCurrHour = 11 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1100_1130"
        End If
        If xCurrHour = 11 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1130_1200"
        End If
        If xCurrHour = 12 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1200_1230"
        End If
        If xCurrHour = 12 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1230_1300"
        End If
        If xCurrHour = 13 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1300_1330"
        End If
        If xCurrHour = 13 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1330_1400"
        End If
        If xCurrHour = 14 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1400_1430"
        End If
        If xCurrHour = 14 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1430_1500"
        End If
        If xCurrHour = 15 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1500_1530"
        End If
        If xCurrHour = 15 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1530_1600"
        End If
        If xCurrHour = 16 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1600_1630"
        End If
        ' Example: Wednesday 16:59 gives "We1630_1700". There are no seconds in any test, so
        ' 16:59:59 still falls in this slot.
        If xCurrHour = 16 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1630_1700"
        End If
        If xCurrHour = 17 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1700_1730"
        End If
        If xCurrHour = 17 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1730_1800"
        End If
        If xCurrHour = 18 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1800_1830"
        End If
        If xCurrHour = 18 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1830_1900"
        End If
        If xCurrHour = 19 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1900_1930"
        End If
        If xCurrHour = 19 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We1930_2000"
        End If
        If xCurrHour = 20 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We2000_2030"
        End If
        If xCurrHour = 20 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We2030_2100"
        End If
        If xCurrHour = 21 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We2100_2130"
        End If
        If xCurrHour = 21 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We2130_2200"
        End If
        If xCurrHour = 22 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We2200_2230"
        End If
        If xCurrHour = 22 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We2230_2300"
        End If
        If xCurrHour = 23 And xCurrMin < 31 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We2300_2330"
        End If
        ' Wednesday ends with "We2330_2400". The next minute moves to the Thursday block through
        ' the day digit 4.
        If xCurrHour = 23 And xCurrMin > 30 And xDayOfWeek = "Wednesday" Then
            xTimeSlot = "We2330_2400"
        End If


        ' Thursday block with prefix "Th". There is no separate test for hour 0 with minutes up to
        ' 30, so from 00:00 through 00:30 on a Thursday the slot is the "Th0000_0030" set here,
        ' and no later test replaces it.
        If xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0000_0030"
        End If
        ' Example: Thursday 00:10 matches none of the Thursday hour tests and keeps "Th0000_0030".
        ' Thursday 00:40 matches here and gets "Th0030_0100".
        If xCurrHour = 0 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0030_0100"
        End If
        ' From hour 1 onward, Thursday has both half-hour tests for every hour, the same as the
        ' other days. For example, 01:20 gives "Th0100_0130".
        If xCurrHour = 1 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0100_0130"
        End If
        If xCurrHour = 1 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0130_0200"
        End If
        If xCurrHour = 2 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0200_0230"
        End If
        If xCurrHour = 2 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0230_0300"
        End If
        If xCurrHour = 3 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0300_0330"
        End If
        If xCurrHour = 3 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0330_0400"
        End If
        If xCurrHour = 4 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0400_0430"
        End If
        If xCurrHour = 4 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0430_0500"
        End If
        If xCurrHour = 5 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0500_0530"
        End If
        If xCurrHour = 5 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0530_0600"
        End If
        If xCurrHour = 6 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0600_0630"
        End If
        If xCurrHour = 6 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0630_0700"
        End If
        If xCurrHour = 7 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0700_0730"
        End If
        If xCurrHour = 7 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0730_0800"
        End If
        If xCurrHour = 8 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0800_0830"
        End If
        ' Example: Thursday 08:31 has minute 31, which is above 30. The slot becomes
        ' "Th0830_0900".
        If xCurrHour = 8 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0830_0900"
        End If
        If xCurrHour = 9 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0900_0930"
        End If
        If xCurrHour = 9 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th0930_1000"
        End If
        If xCurrHour = 10 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1000_1030"
        End If
        If xCurrHour = 10 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1030_1100"
        End If
        If xCurrHour = 11 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1100_1130"
        End If
        If xCurrHour = 11 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1130_1200"
        End If
        ' Example: Thursday 12:05 gives "Th1200_1230".
        If xCurrHour = 12 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1200_1230"
        End If
        If xCurrHour = 12 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1230_1300"
        End If
        If xCurrHour = 13 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1300_1330"
        End If
        If xCurrHour = 13 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1330_1400"
        End If
        If xCurrHour = 14 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1400_1430"
        End If
        If xCurrHour = 14 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1430_1500"
        End If
        If xCurrHour = 15 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1500_1530"
        End If
        If xCurrHour = 15 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1530_1600"
        End If
        If xCurrHour = 16 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1600_1630"
        End If
        If xCurrHour = 16 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1630_1700"
        End If
        If xCurrHour = 17 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1700_1730"
        End If
        If xCurrHour = 17 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1730_1800"
        End If
        If xCurrHour = 18 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1800_1830"
        End If
        If xCurrHour = 18 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1830_1900"
        End If
        If xCurrHour = 19 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1900_1930"
        End If
        If xCurrHour = 19 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th1930_2000"
        End If
        If xCurrHour = 20 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th2000_2030"
        End If
        If xCurrHour = 20 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th2030_2100"
        End If
        If xCurrHour = 21 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th2100_2130"
        End If
        If xCurrHour = 21 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th2130_2200"
        End If
        If xCurrHour = 22 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th2200_2230"
        End If
        If xCurrHour = 22 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th2230_2300"
        End If
        If xCurrHour = 23 And xCurrMin < 31 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th2300_2330"
        End If
        ' The last Thursday slot, "Th2330_2400", runs from 23:31 to 23:59. After midnight the
        ' Friday block takes over.
        If xCurrHour = 23 And xCurrMin > 30 And xDayOfWeek = "Thursday" Then
            xTimeSlot = "Th2330_2400"
        End If


        ' Friday block with prefix "Fr", with the same layout as Monday.
        If xDayOfWeek = "Friday" Then
            ' Friday fallback. It is replaced by whichever Friday hour test matches.
            xTimeSlot = "Fr0000_0030"
        End If
        ' Friday from 00:00 through 00:30 sets "Fr0000_0030" again, the same value as the fallback
        ' just above.
        If xCurrHour = 0 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0000_0030"
        End If
        If xCurrHour = 0 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0030_0100"
        End If
        If xCurrHour = 1 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0100_0130"
        End If
        If xCurrHour = 1 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0130_0200"
        End If
        If xCurrHour = 2 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0200_0230"
        End If
        If xCurrHour = 2 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0230_0300"
        End If
        If xCurrHour = 3 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0300_0330"
        End If
        If xCurrHour = 3 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0330_0400"
        End If
        If xCurrHour = 4 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0400_0430"
        End If
        If xCurrHour = 4 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0430_0500"
        End If
        If xCurrHour = 5 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0500_0530"
        End If
        If xCurrHour = 5 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0530_0600"
        End If
        If xCurrHour = 6 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0600_0630"
        End If
        If xCurrHour = 6 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0630_0700"
        End If
        If xCurrHour = 7 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0700_0730"
        End If
        If xCurrHour = 7 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0730_0800"
        End If
        If xCurrHour = 8 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0800_0830"
        End If
        If xCurrHour = 8 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0830_0900"
        End If
        If xCurrHour = 9 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0900_0930"
        End If
        If xCurrHour = 9 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr0930_1000"
        End If
        If xCurrHour = 10 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1000_1030"
        End If
        ' Example: Friday 10:50 gives "Fr1030_1100".
        If xCurrHour = 10 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1030_1100"
        End If
        If xCurrHour = 11 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1100_1130"
        End If
        If xCurrHour = 11 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1130_1200"
        End If
        If xCurrHour = 12 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1200_1230"
        End If
        If xCurrHour = 12 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1230_1300"
        End If
        If xCurrHour = 13 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1300_1330"
        End If
        If xCurrHour = 13 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1330_1400"
        End If
        If xCurrHour = 14 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1400_1430"
        End If
        If xCurrHour = 14 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1430_1500"
        End If
        If xCurrHour = 15 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1500_1530"
        End If
        If xCurrHour = 15 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1530_1600"
        End If
        If xCurrHour = 16 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1600_1630"
        End If
        If xCurrHour = 16 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1630_1700"
        End If
        ' Example: Friday 17:30 gives "Fr1700_1730", because minute 30 is below 31. At 17:31 the
        ' next test gives "Fr1730_1800" instead.
        If xCurrHour = 17 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1700_1730"
        End If
        If xCurrHour = 17 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1730_1800"
        End If
        If xCurrHour = 18 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1800_1830"
        End If
        If xCurrHour = 18 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1830_1900"
        End If
        If xCurrHour = 19 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1900_1930"
        End If
        If xCurrHour = 19 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr1930_2000"
        End If
        If xCurrHour = 20 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr2000_2030"
        End If
        If xCurrHour = 20 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr2030_2100"
        End If
        If xCurrHour = 21 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr2100_2130"
        End If
        If xCurrHour = 21 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr2130_2200"
        End If
        If xCurrHour = 22 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr2200_2230"
        End If
        If xCurrHour = 22 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr2230_2300"
        End If
        If xCurrHour = 23 And xCurrMin < 31 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr2300_2330"
        End If
        ' Friday's last half hour. At midnight DayOfWeek becomes 6, which the conversion above
        ' turns into "Saturday".
        If xCurrHour = 23 And xCurrMin > 30 And xDayOfWeek = "Friday" Then
            xTimeSlot = "Fr2330_2400"
        End If


        ' Saturday block with prefix "Sa", with the same layout as Monday.
        If xDayOfWeek = "Saturday" Then
            ' Saturday fallback. It is replaced by whichever Saturday hour test matches.
            xTimeSlot = "Sa0000_0030"
        End If
        ' Saturday from 00:00 through 00:30 gives "Sa0000_0030".
        If xCurrHour = 0 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0000_0030"
        End If
        If xCurrHour = 0 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0030_0100"
        End If
        If xCurrHour = 1 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0100_0130"
        End If
        If xCurrHour = 1 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0130_0200"
        End If
        If xCurrHour = 2 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0200_0230"
        End If
        If xCurrHour = 2 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0230_0300"
        End If
        If xCurrHour = 3 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0300_0330"
        End If
        If xCurrHour = 3 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0330_0400"
        End If
        If xCurrHour = 4 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0400_0430"
        End If
        If xCurrHour = 4 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0430_0500"
        End If
        If xCurrHour = 5 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0500_0530"
        End If
        If xCurrHour = 5 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0530_0600"
        End If
        If xCurrHour = 6 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0600_0630"
        End If
        ' Example: Saturday 06:31 gives "Sa0630_0700". 06:30 one minute earlier gives
        ' "Sa0600_0630".
        If xCurrHour = 6 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0630_0700"
        End If
        If xCurrHour = 7 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0700_0730"
        End If
        If xCurrHour = 7 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0730_0800"
        End If
        If xCurrHour = 8 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0800_0830"
        End If
        If xCurrHour = 8 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0830_0900"
        End If
        If xCurrHour = 9 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0900_0930"
        End If
        If xCurrHour = 9 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa0930_1000"
        End If
        If xCurrHour = 10 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1000_1030"
        End If
        If xCurrHour = 10 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1030_1100"
        End If
        If xCurrHour = 11 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1100_1130"
        End If
        If xCurrHour = 11 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1130_1200"
        End If
        If xCurrHour = 12 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1200_1230"
        End If
        If xCurrHour = 12 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1230_1300"
        End If
        If xCurrHour = 13 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1300_1330"
        End If
        If xCurrHour = 13 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1330_1400"
        End If
        ' Example: Saturday 14:00 gives "Sa1400_1430".
        If xCurrHour = 14 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1400_1430"
        End If
        If xCurrHour = 14 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1430_1500"
        End If
        If xCurrHour = 15 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1500_1530"
        End If
        If xCurrHour = 15 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1530_1600"
        End If
        If xCurrHour = 16 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1600_1630"
        End If
        If xCurrHour = 16 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1630_1700"
        End If
        If xCurrHour = 17 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1700_1730"
        End If
        If xCurrHour = 17 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1730_1800"
        End If
        If xCurrHour = 18 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1800_1830"
        End If
        If xCurrHour = 18 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1830_1900"
        End If
        If xCurrHour = 19 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1900_1930"
        End If
        If xCurrHour = 19 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa1930_2000"
        End If
        If xCurrHour = 20 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa2000_2030"
        End If
        If xCurrHour = 20 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa2030_2100"
        End If
        If xCurrHour = 21 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa2100_2130"
        End If
        If xCurrHour = 21 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa2130_2200"
        End If
        If xCurrHour = 22 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa2200_2230"
        End If
        If xCurrHour = 22 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa2230_2300"
        End If
        If xCurrHour = 23 And xCurrMin < 31 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa2300_2330"
        End If
        ' Saturday 23:59 gives "Sa2330_2400". The next minute has DayOfWeek 0, so the week wraps
        ' to the Sunday block.
        If xCurrHour = 23 And xCurrMin > 30 And xDayOfWeek = "Saturday" Then
            xTimeSlot = "Sa2330_2400"
        End If

        ' DayOfWeek numbers Sunday 0, yet its block comes last here. That position has no effect,
        ' because each test checks the day name rather than relying on order.
        If xDayOfWeek = "Sunday" Then
            ' Sunday fallback. It is replaced by whichever Sunday hour test matches.
            xTimeSlot = "Su0000_0030"
        End If
        ' Example: Sunday 00:00 gives "Su0000_0030", the first slot after Saturday's
        ' "Sa2330_2400".
        If xCurrHour = 0 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0000_0030"
        End If
        If xCurrHour = 0 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0030_0100"
        End If
        If xCurrHour = 1 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0100_0130"
        End If
        If xCurrHour = 1 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0130_0200"
        End If
        If xCurrHour = 2 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0200_0230"
        End If
        If xCurrHour = 2 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0230_0300"
        End If
        If xCurrHour = 3 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0300_0330"
        End If
        If xCurrHour = 3 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0330_0400"
        End If
        If xCurrHour = 4 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0400_0430"
        End If
        If xCurrHour = 4 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0430_0500"
        End If
        If xCurrHour = 5 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0500_0530"
        End If
        If xCurrHour = 5 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0530_0600"
        End If
        If xCurrHour = 6 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0600_0630"
        End If
        If xCurrHour = 6 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0630_0700"
        End If
        If xCurrHour = 7 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0700_0730"
        End If
        If xCurrHour = 7 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0730_0800"
        End If
        If xCurrHour = 8 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0800_0830"
        End If
        If xCurrHour = 8 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0830_0900"
        End If
        If xCurrHour = 9 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0900_0930"
        End If
        If xCurrHour = 9 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su0930_1000"
        End If
        If xCurrHour = 10 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1000_1030"
        End If
        If xCurrHour = 10 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1030_1100"
        End If
        If xCurrHour = 11 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1100_1130"
        End If
        If xCurrHour = 11 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1130_1200"
        End If
        If xCurrHour = 12 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1200_1230"
        End If
        ' Example: Sunday 12:45 gives "Su1230_1300".
        If xCurrHour = 12 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1230_1300"
        End If
        If xCurrHour = 13 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1300_1330"
        End If
        If xCurrHour = 13 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1330_1400"
        End If
        If xCurrHour = 14 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1400_1430"
        End If
        If xCurrHour = 14 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1430_1500"
        End If
        If xCurrHour = 15 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1500_1530"
        End If
        If xCurrHour = 15 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1530_1600"
        End If
        If xCurrHour = 16 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1600_1630"
        End If
        If xCurrHour = 16 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1630_1700"
        End If
        If xCurrHour = 17 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1700_1730"
        End If
        If xCurrHour = 17 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1730_1800"
        End If
        If xCurrHour = 18 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1800_1830"
        End If
        If xCurrHour = 18 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1830_1900"
        End If
        If xCurrHour = 19 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1900_1930"
        End If
        If xCurrHour = 19 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su1930_2000"
        End If
        ' Example: Sunday 20:00 gives "Su2000_2030".
        If xCurrHour = 20 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su2000_2030"
        End If
        If xCurrHour = 20 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su2030_2100"
        End If
        If xCurrHour = 21 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su2100_2130"
        End If
        If xCurrHour = 21 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su2130_2200"
        End If
        If xCurrHour = 22 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su2200_2230"
        End If
        If xCurrHour = 22 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su2230_2300"
        End If
        If xCurrHour = 23 And xCurrMin < 31 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su2300_2330"
        End If
        ' The last slot of the week is "Su2330_2400". The next minute has DayOfWeek 1, and the
        ' Monday block starts over at "Mo0000_0030". Across the seven blocks the query can name
        ' 336 different columns.
        If xCurrHour = 23 And xCurrMin > 30 And xDayOfWeek = "Sunday" Then
            xTimeSlot = "Su2330_2400"
        End If


        ' Only the database work is inside the Try. The slot computation above runs outside it and
        ' uses only DateTime values.
        Try

            ' A new connection object is made on every call and used only by the adapter below.
            Dim cn As SqlConnection
            ' This is the same connection-string setting that HomePage_Load uses to read isActive
            ' and AccountType. Both screens therefore read the same Location row, the one with
            ' LocationID '1'.
            Dim strConn As String = My.Settings.ixsaVexConnectionString
            ' The constructor only stores the connection string and does not open anything. Until
            ' the Fill call, this object has no server round trip.
            cn = New SqlConnection(strConn)

            ' Runs the single SELECT built below and copies its result into the DataSet.
            Dim da As SqlDataAdapter
            ' A new DataSet is built on every call, so no rows from an earlier check remain in it.
            Dim ds As DataSet
            ' The slot string is used as a column name, so the Location table needs a column
            ' spelled exactly like each slot string produced above. For example, Wednesday at
            ' 09:45 builds "SELECT We0930_1000, MonitorState FROM Location WHERE LocationID =
            ' '1'". Only the row with LocationID 1 is read.
            Dim strSql As String = "SELECT " & xTimeSlot & ", MonitorState FROM Location WHERE LocationID = '1'"
            ' Printing the query shows which slot column was requested, so a name that does not
            ' match the table can be spotted from the console output.
            Console.WriteLine(strSql)
            ' The query text and the connection are given to the adapter as its select command.
            ' xTimeSlot comes only from the fixed literals above, so the shape of the query
            ' depends only on the current day and time.
            da = New SqlDataAdapter(strSql, cn)
            ' The DataSet holds no tables until Fill adds the one named "daTimeSlot".
            ds = New DataSet()
            ' Fill opens the connection if it is closed and closes it again when done, so no
            ' explicit Open is needed here. The table name "daTimeSlot" must match the lookups on
            ' the next two lines.
            da.Fill(ds, "daTimeSlot")
            ' Rows(0) needs at least one matching row. With none, the indexing throws and control
            ' goes to the Catch. A NULL in the slot column comes back as DBNull.Value, not
            ' Nothing.
            xCurrentTimeState = ds.Tables("daTimeSlot").Rows(0).Item("" & xTimeSlot & "") 'Current TimeSlot State
            ' MonitorState comes from the same row and the same query as the slot value, so both
            ' reflect one read of the table.
            DBMonitorState = ds.Tables("daTimeSlot").Rows(0).Item("MonitorState") 'Is true then override timeslot
        Catch ex As Exception
            ' "Main_CST" tags the log entry as coming from this method. Only the exception message
            ' is kept, not the stack trace.
            xFunctionName = "Main_CST" : xValue = "Error: " & ex.Message : UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' This call runs whether or not the lookup succeeded. If anything in the Try throws, the
        ' two assignments after Fill are skipped, and whatever those variables hold at this point
        ' is passed on.
        TurnScreenOnOff(xCurrentTimeState, DBMonitorState)

    End Sub

#End Region

End Class
