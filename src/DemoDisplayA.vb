Imports System.Data.SqlClient

Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads the stored forecast for xWeatherZipCode2 into the *_B fields. It never throws: any
    ''' failure is logged and the fields keep whatever they held before. When no row matches,
    ''' every field is set to empty text.
    ''' </summary>
    Private Sub Get7DaysForecasts_B()
        ' SQLConn is declared before the Try so that the Catch block can still reach it and close
        ' it when any step inside the Try fails.
        Dim SQLConn As SqlConnection
        ' Despite its name, SQLString carries the connection string, not query text; the query
        ' itself is built separately in SQLcmd.
        Dim SQLString As String
        ' The connection string is read from My.Settings on every call, so each load goes to
        ' whatever database that setting names at that moment.
        SQLString = My.Settings.ixsaVexConnectionString
        ' Creating the SqlConnection does not open it. Opening is left to SQLAdapter.Fill, which
        ' also closes it again, so no explicit Open call is needed anywhere in this method.
        SQLConn = New SqlConnection(SQLString)
        Try
            ' The query text is fixed. The zip code is the only value that varies, and it reaches
            ' the server through the @Zip parameter, so it is never spliced into the SQL string.
            Dim SQLcmd As String
            ' Values are read back by column name, not by position, so the order of this list does
            ' not matter. Adding a column here has no effect until a matching Item lookup is added
            ' below.
            SQLcmd = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip"

            ' The adapter wraps the query text and connection in its SelectCommand. That command
            ' is where the @Zip parameter must be added, because Fill runs exactly that command.
            Dim SQLAdapter As New SqlDataAdapter(SQLcmd, SQLConn)
            ' A Nothing zip code is sent as an empty string, so the parameter always carries a
            ' value and the query still runs; it then matches only rows whose Zip equals that
            ' string.
            SQLAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            ' The DataSet keeps the result in memory. Every read below works on this copy, so none
            ' of the field assignments touch the database or need the connection to stay open.
            Dim SQLDS As New DataSet
            ' "daForecasts" is only the name of the local DataTable; every lookup below must use
            ' the same name. Fill opens and closes the connection itself if it is closed.
            SQLAdapter.Fill(SQLDS, "daForecasts")
            ' Rows.Count is the only gate before Rows(0) is read; indexing a row without this
            ' check would throw on an empty result.
            Dim iCount As Integer = SQLDS.Tables("daForecasts").Rows.Count
            ' With zero rows every field is set to empty text. With several matching rows only the
            ' first one is read.
            If iCount = 0 Then
                ' This branch clears seven fields for each of the seven days, 49 in all: Day, Wx,
                ' HiF, LoF, HiC, LoC and Icon. That matches the 49 columns in the SELECT list. Any
                ' new column that gets its own field should be cleared here too, or it would keep
                ' a stale value after a lookup that finds nothing.
                xForecastDay1_B = "" : xForecastWx1_B = "" : xForecastHiF1_B = "" : xForecastLoF1_B = "" : xForecastHiC1_B = "" : xForecastLoC1_B = "" : xForecastIcon1_B = ""
                ' Each of these lines repeats the day 1 pattern with a different day number. A
                ' field left out of any line would keep the previous zip code's value when the new
                ' zip has no row.
                xForecastDay2_B = "" : xForecastWx2_B = "" : xForecastHiF2_B = "" : xForecastLoF2_B = "" : xForecastHiC2_B = "" : xForecastLoC2_B = "" : xForecastIcon2_B = ""
                xForecastDay3_B = "" : xForecastWx3_B = "" : xForecastHiF3_B = "" : xForecastLoF3_B = "" : xForecastHiC3_B = "" : xForecastLoC3_B = "" : xForecastIcon3_B = ""
                xForecastDay4_B = "" : xForecastWx4_B = "" : xForecastHiF4_B = "" : xForecastLoF4_B = "" : xForecastHiC4_B = "" : xForecastLoC4_B = "" : xForecastIcon4_B = ""
                xForecastDay5_B = "" : xForecastWx5_B = "" : xForecastHiF5_B = "" : xForecastLoF5_B = "" : xForecastHiC5_B = "" : xForecastLoC5_B = "" : xForecastIcon5_B = ""
                xForecastDay6_B = "" : xForecastWx6_B = "" : xForecastHiF6_B = "" : xForecastLoF6_B = "" : xForecastHiC6_B = "" : xForecastLoC6_B = "" : xForecastIcon6_B = ""
                xForecastDay7_B = "" : xForecastWx7_B = "" : xForecastHiF7_B = "" : xForecastLoF7_B = "" : xForecastHiC7_B = "" : xForecastLoC7_B = "" : xForecastIcon7_B = ""
            Else

                ' Every column name in these Item lookups must also appear in the SELECT list. A
                ' missing one throws ArgumentException partway through, which leaves the earlier
                ' days updated and the later ones stale.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay1")) Then
                    ' DBNull is turned into empty text because converting DBNull.Value to String
                    ' throws InvalidCastException. That would jump to the Catch block and leave
                    ' the remaining fields stale. Every field therefore ends up holding either
                    ' text or "".
                    xForecastDay1_B = ""
                Else
                    ' Item returns Object, and assigning it to a String relies on implicit late
                    ' conversion, which needs Option Strict Off. A numeric temperature column
                    ' arrives here as its string form.
                    xForecastDay1_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If
                ' Each check looks the row up again through Tables("daForecasts").Rows(0) and
                ' finds the column by name. The same lookup is repeated for both the IsDBNull test
                ' and the assignment.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx1")) Then
                    xForecastWx1_B = ""
                Else
                    xForecastWx1_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If
                ' The HiF and LoF values go through the same DBNull-to-empty rule as the text
                ' columns. A forecast with a missing temperature therefore shows empty text, not
                ' zero.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If
                ' The Icon field closes day 1's first pass. HiC1 and LoC1 are read later, in the
                ' second block after day 7, so the fields are not filled strictly day by day.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) Then
                    xForecastIcon1_B = ""
                Else
                    xForecastIcon1_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If

                ' Day 2 repeats day 1's five-column pattern. A change to the null rule, such as a
                ' different placeholder than "", has to be made in each of these per-column blocks
                ' to stay consistent.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay2")) Then
                    xForecastDay2_B = ""
                Else
                    xForecastDay2_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx2")) Then
                    xForecastWx2_B = ""
                Else
                    xForecastWx2_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) Then
                    xForecastHiF2_B = ""
                Else
                    xForecastHiF2_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) Then
                    xForecastLoF2_B = ""
                Else
                    xForecastLoF2_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) Then
                    xForecastIcon2_B = ""
                Else
                    xForecastIcon2_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If

                ' Day 3 follows the same order: Day, Wx, HiF, LoF, Icon. Keeping that order in
                ' every day makes a missing or misspelled column easy to spot against the other
                ' days.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay3")) Then
                    xForecastDay3_B = ""
                Else
                    xForecastDay3_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx3")) Then
                    xForecastWx3_B = ""
                Else
                    xForecastWx3_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) Then
                    xForecastHiF3_B = ""
                Else
                    xForecastHiF3_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) Then
                    xForecastLoF3_B = ""
                Else
                    xForecastLoF3_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) Then
                    xForecastIcon3_B = ""
                Else
                    xForecastIcon3_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If

                ' Only the column suffix changes from day to day. Copying a block and forgetting
                ' to change one suffix would silently fill a day 4 field with another day's value,
                ' and no exception would be raised.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay4")) Then
                    xForecastDay4_B = ""
                Else
                    xForecastDay4_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx4")) Then
                    xForecastWx4_B = ""
                Else
                    xForecastWx4_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) Then
                    xForecastHiF4_B = ""
                Else
                    xForecastHiF4_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) Then
                    xForecastLoF4_B = ""
                Else
                    xForecastLoF4_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) Then
                    xForecastIcon4_B = ""
                Else
                    xForecastIcon4_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If

                ' Day 5 is read from the same single row. All seven days come from one WeatherData
                ' record, not from one row per day.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay5")) Then
                    xForecastDay5_B = ""
                Else
                    xForecastDay5_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx5")) Then
                    xForecastWx5_B = ""
                Else
                    xForecastWx5_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) Then
                    xForecastHiF5_B = ""
                Else
                    xForecastHiF5_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) Then
                    xForecastLoF5_B = ""
                Else
                    xForecastLoF5_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) Then
                    xForecastIcon5_B = ""
                Else
                    xForecastIcon5_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If

                ' Because a failed lookup throws, the order of these blocks decides how much is
                ' already updated when an error happens. For example, a failure at ForecastDay6
                ' leaves days 1 to 5 new and days 6 and 7 old.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay6")) Then
                    xForecastDay6_B = ""
                Else
                    xForecastDay6_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx6")) Then
                    xForecastWx6_B = ""
                Else
                    xForecastWx6_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) Then
                    xForecastHiF6_B = ""
                Else
                    xForecastHiF6_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) Then
                    xForecastLoF6_B = ""
                Else
                    xForecastLoF6_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) Then
                    xForecastIcon6_B = ""
                Else
                    xForecastIcon6_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If

                ' Day 7 ends the first pass, which covers 35 columns: five per day for seven days.
                ' The 14 remaining columns are read in the second pass below.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay7")) Then
                    xForecastDay7_B = ""
                Else
                    xForecastDay7_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx7")) Then
                    xForecastWx7_B = ""
                Else
                    xForecastWx7_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) Then
                    xForecastHiF7_B = ""
                Else
                    xForecastHiF7_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) Then
                    xForecastLoF7_B = ""
                Else
                    xForecastLoF7_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) Then
                    xForecastIcon7_B = ""
                Else
                    xForecastIcon7_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If

                ' metric
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    ' The second pass reads the HiC and LoC pair for each day, 14 columns. Added
                    ' to the 35 above, that makes the 49 columns cleared in the empty-result
                    ' branch. If anything in this pass fails, every non-HiC/LoC field is already
                    ' updated while some HiC and LoC fields still hold old values.
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    ' LoC1 follows HiC1 within the same day. The pairs run from day 1 to day 7, so
                    ' a failure at LoC3, for example, leaves the pairs for days 1 and 2 and HiC3
                    ' updated.
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

                ' Day 2's pair uses the same DBNull-to-empty rule as the first pass, so a missing
                ' HiC or LoC value shows as empty text.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) Then
                    xForecastHiC2_B = ""
                Else
                    xForecastHiC2_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) Then
                    xForecastLoC2_B = ""
                Else
                    xForecastLoC2_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If

                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) Then
                    xForecastHiC3_B = ""
                Else
                    xForecastHiC3_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) Then
                    xForecastLoC3_B = ""
                Else
                    xForecastLoC3_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If

                ' Day 4's pair is read the same way. The order within each pair, HiC then LoC,
                ' matches the order of those columns in the SELECT list.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) Then
                    xForecastHiC4_B = ""
                Else
                    xForecastHiC4_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) Then
                    xForecastLoC4_B = ""
                Else
                    xForecastLoC4_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If

                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) Then
                    xForecastHiC5_B = ""
                Else
                    xForecastHiC5_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) Then
                    xForecastLoC5_B = ""
                Else
                    xForecastLoC5_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If

                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) Then
                    xForecastHiC6_B = ""
                Else
                    xForecastHiC6_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) Then
                    xForecastLoC6_B = ""
                Else
                    xForecastLoC6_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If

                ' Day 7's pair is the last read in the method. Once it succeeds, all 49 fields
                ' reflect the first matching row.
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) Then
                    xForecastHiC7_B = ""
                Else
                    xForecastHiC7_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If
                If IsDBNull(SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) Then
                    xForecastLoC7_B = ""
                Else
                    xForecastLoC7_B = SQLDS.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If
            End If
            ' This runs only after all assignments succeed; the catch block closes the connection
            ' on the failure path.
            SQLConn.Close()
        Catch ex As Exception
            ' If the failure came from Fill, Fill has usually closed the connection already.
            ' Calling Close on a SqlConnection that is already closed does not throw, so this call
            ' is harmless in either case.
            SQLConn.Close()
            ' The failure is only reported, never rethrown. Callers see the same outcome as an
            ' empty result.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are shared form fields, overwritten on every logged error.
            ' They hold only the most recent message once UpdateStatusLog returns.
            xFunctionName = "Get7DaysForecasts_B"
            ' The message is prefixed so the log shows it as an error. For example, a message of
            ' "Timeout expired" becomes "Error: Timeout expired".
            xValue = "Error: " & ex.Message
            ' The method name is passed as a hard-coded string, so renaming this Sub needs this
            ' literal changed as well. There is no handler around this call, so an exception
            ' thrown inside UpdateStatusLog would leave the Catch block and reach the caller.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
