Imports System.Data.SqlClient

Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the WeatherData row for xWeatherZipCode1 into 49 form fields: 7 days times 7 values
    ''' (day, conditions, Fahrenheit high and low, Celsius high and low, icon). Errors are logged,
    ''' not thrown, so the caller cannot tell a failed load from a successful one. In both cases the
    ''' fields may still hold values from an earlier call.
    ''' </summary>
    Private Sub Get7DaysForecasts_A()
        ' Open database
        Dim xFileName As String = My.Settings.ixsaVexConnectionString
        ' Declared outside the Try so the Catch can still reach and close it.
        Dim conZ As New SqlConnection(xFileName)
        ' Everything that can fail sits inside this one Try: building the adapter, Fill reaching
        ' the server and running the query, and each lookup and conversion below. Any such failure
        ' stops the loading at that step and runs the single Catch, which logs it.
        Try
            ' The 49 columns come in seven groups of seven, one group per day, each in the order
            ' Day, Wx, HiF, LoF, HiC, LoC, Icon. The zip reaches the server only through @Zip, so
            ' the query text is the same on every call. Adding a column here loads nothing by
            ' itself. It also needs a read below and a field to hold it.
            Dim daForecasts As SqlDataAdapter = New SqlDataAdapter("SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip", conZ)
            ' A Nothing zip is sent as an empty string, so the parameter always carries a value
            ' and the query runs instead of failing for an unsupplied parameter.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))

            ' Create and fill Data Set
            Dim daForecasts_dataset As New DataSet
            ' Fill opens the closed connection itself and closes it again when done, so no
            ' explicit Open is needed before this call.
            daForecasts.Fill(daForecasts_dataset, "daForecasts")

            ' Read data
            Dim t1 As Integer = daForecasts_dataset.Tables("daForecasts").Rows.Count
            ' When no row matches the zip, nothing below runs, and every forecast field keeps what
            ' it held before: values from an earlier call, or Nothing if no load has succeeded.
            ' Only Rows(0) is read, and further rows for the same zip are ignored. With no ORDER
            ' BY, which row comes first is not fixed.
            If t1 <> 0 Then
                ' Each column follows the same rule. DBNull becomes "", and any other value is
                ' converted to String on assignment, so a numeric 72 is stored as "72". Every name
                ' given to Rows(0) must match a column in the SELECT list. An unknown name throws
                ' and the Catch runs; fields assigned before it keep their new values, while later
                ' ones keep their old ones.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay1")) = True Then
                    ' Storing "" makes a null column look the same as a column that holds an empty
                    ' string. Code that reads these fields cannot tell a missing day name from a
                    ' blank one.
                    xForecastDay1_A = ""
                Else
                    xForecastDay1_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay1")
                End If
                ' Wx holds whatever conditions text the column stores. Nothing here trims it or
                ' limits its length, so a long value reaches the display exactly as stored.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx1")) = True Then
                    xForecastWx1_A = ""
                Else
                    xForecastWx1_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx1")
                End If
                ' The string takes the form that the column's type gives on conversion. An integer
                ' 72 gives "72", but a decimal column with one decimal place gives "72.0", so code
                ' that compares or parses these fields must allow for both forms.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF1")) = True Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If
                ' High and low are read separately and nothing ties them together. A null low
                ' beside a non-null high leaves xForecastLoF1_A as "" and xForecastHiF1_A as "72",
                ' and nothing checks that the low is below the high.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF1")) = True Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If
                ' A null icon gives "" and no fallback icon is chosen here. Whatever uses the icon
                ' field has to cope with an empty name.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon1")) = True Then
                    xForecastIcon1_A = ""
                Else
                    xForecastIcon1_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon1")
                End If

                ' Each day block repeats the day 1 pattern. The digit in the column name must
                ' match the digit in the field name. If they differ, one day's value lands in
                ' another day's field with no error raised, because both names still exist.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay2")) = True Then
                    xForecastDay2_A = ""
                Else
                    xForecastDay2_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay2")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx2")) = True Then
                    xForecastWx2_A = ""
                Else
                    xForecastWx2_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx2")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF2")) = True Then
                    xForecastHiF2_A = ""
                Else
                    xForecastHiF2_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF2")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF2")) = True Then
                    xForecastLoF2_A = ""
                Else
                    xForecastLoF2_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF2")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon2")) = True Then
                    xForecastIcon2_A = ""
                Else
                    xForecastIcon2_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon2")
                End If

                ' The day blocks are independent of one another, so a null in one day only blanks
                ' that day's own field and leaves every other day's fields untouched.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay3")) = True Then
                    xForecastDay3_A = ""
                Else
                    xForecastDay3_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay3")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx3")) = True Then
                    xForecastWx3_A = ""
                Else
                    xForecastWx3_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx3")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF3")) = True Then
                    xForecastHiF3_A = ""
                Else
                    xForecastHiF3_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF3")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF3")) = True Then
                    xForecastLoF3_A = ""
                Else
                    xForecastLoF3_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF3")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon3")) = True Then
                    xForecastIcon3_A = ""
                Else
                    xForecastIcon3_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon3")
                End If

                ' Worked example of a partial load: an unknown column name at ForecastWx4 leaves
                ' days 1 to 3 and xForecastDay4_A with new values. Wx4 onward and all 14 Celsius
                ' fields stay as they were.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay4")) = True Then
                    xForecastDay4_A = ""
                Else
                    xForecastDay4_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay4")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx4")) = True Then
                    xForecastWx4_A = ""
                Else
                    xForecastWx4_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx4")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF4")) = True Then
                    xForecastHiF4_A = ""
                Else
                    xForecastHiF4_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF4")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF4")) = True Then
                    xForecastLoF4_A = ""
                Else
                    xForecastLoF4_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF4")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon4")) = True Then
                    xForecastIcon4_A = ""
                Else
                    xForecastIcon4_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon4")
                End If

                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay5")) = True Then
                    xForecastDay5_A = ""
                Else
                    xForecastDay5_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay5")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx5")) = True Then
                    xForecastWx5_A = ""
                Else
                    xForecastWx5_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx5")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF5")) = True Then
                    xForecastHiF5_A = ""
                Else
                    xForecastHiF5_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF5")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF5")) = True Then
                    xForecastLoF5_A = ""
                Else
                    xForecastLoF5_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF5")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon5")) = True Then
                    xForecastIcon5_A = ""
                Else
                    xForecastIcon5_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon5")
                End If

                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay6")) = True Then
                    xForecastDay6_A = ""
                Else
                    xForecastDay6_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay6")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx6")) = True Then
                    xForecastWx6_A = ""
                Else
                    xForecastWx6_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx6")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF6")) = True Then
                    xForecastHiF6_A = ""
                Else
                    xForecastHiF6_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF6")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF6")) = True Then
                    xForecastLoF6_A = ""
                Else
                    xForecastLoF6_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF6")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon6")) = True Then
                    xForecastIcon6_A = ""
                Else
                    xForecastIcon6_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon6")
                End If

                ' Day 7 is the last slot. The query has no eighth group, so a longer forecast
                ' needs new columns, new reads and new fields, all added together.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay7")) = True Then
                    xForecastDay7_A = ""
                Else
                    xForecastDay7_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastDay7")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx7")) = True Then
                    xForecastWx7_A = ""
                Else
                    xForecastWx7_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastWx7")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF7")) = True Then
                    xForecastHiF7_A = ""
                Else
                    xForecastHiF7_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiF7")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF7")) = True Then
                    xForecastLoF7_A = ""
                Else
                    xForecastLoF7_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoF7")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon7")) = True Then
                    xForecastIcon7_A = ""
                Else
                    xForecastIcon7_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastIcon7")
                End If

                ' The Celsius values are read after all seven days rather than beside them. The
                ' order does not matter here because every read is by column name.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC1")) = True Then
                    ' Celsius values come from their own columns and are not computed from the
                    ' Fahrenheit ones. A row with HiF1 set and HiC1 null therefore shows a
                    ' Fahrenheit high and an empty Celsius high for the same day.
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                ' Because the Celsius reads come last, a failure in any Fahrenheit, conditions or
                ' icon read leaves all 14 Celsius fields holding values from an earlier call. This
                ' happens even for days whose Fahrenheit fields were just refreshed.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC1")) = True Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC2")) = True Then
                    xForecastHiC2_A = ""
                Else
                    xForecastHiC2_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC2")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC2")) = True Then
                    xForecastLoC2_A = ""
                Else
                    xForecastLoC2_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC2")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC3")) = True Then
                    xForecastHiC3_A = ""
                Else
                    xForecastHiC3_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC3")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC3")) = True Then
                    xForecastLoC3_A = ""
                Else
                    xForecastLoC3_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC3")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC4")) = True Then
                    xForecastHiC4_A = ""
                Else
                    xForecastHiC4_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC4")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC4")) = True Then
                    xForecastLoC4_A = ""
                Else
                    xForecastLoC4_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC4")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC5")) = True Then
                    xForecastHiC5_A = ""
                Else
                    xForecastHiC5_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC5")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC5")) = True Then
                    xForecastLoC5_A = ""
                Else
                    xForecastLoC5_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC5")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC6")) = True Then
                    xForecastHiC6_A = ""
                Else
                    xForecastHiC6_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC6")
                End If
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC6")) = True Then
                    xForecastLoC6_A = ""
                Else
                    xForecastLoC6_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC6")
                End If
                ' The seventh Celsius pair is read last, so a failure here leaves only
                ' xForecastHiC7_A or xForecastLoC7_A stale while the other 47 or 48 fields are
                ' new.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC7")) = True Then
                    xForecastHiC7_A = ""
                Else
                    xForecastHiC7_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastHiC7")
                End If
                ' This is the last assignment. Once it runs without error, all 49 fields hold
                ' values from the same database row.
                If IsDBNull(daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC7")) = True Then
                    xForecastLoC7_A = ""
                Else
                    xForecastLoC7_A = daForecasts_dataset.Tables("daForecasts").Rows(0)("ForecastLoC7")
                End If

            End If
            ' Close is called on both paths because an exception skips this line. Closing a
            ' connection that is already closed has no effect.
            conZ.Close()

        Catch ex As Exception
            ' Close runs before the logging below, so the connection is released even if
            ' UpdateStatusLog later throws.
            conZ.Close()
            ' The message goes to the console and to the main window's status log. The exception
            ' is not rethrown, so execution returns normally to the caller.
            Console.WriteLine(ex.Message)

            ' xFunctionName and xValue are form-level fields, not locals. They are overwritten
            ' here and keep this error's text after the method returns, until another routine sets
            ' them.
            xFunctionName = "Get7DaysForecasts_A"
            ' Only ex.Message is kept; the exception type and stack trace are dropped. A missing
            ' column, for example, gives a value like "Error: Column 'ForecastWx4' does not belong
            ' to table daForecasts."
            xValue = "Error: " & ex.Message
            ' UpdateStatusLog is called from inside the Catch, so an exception that it raises is
            ' not caught here and passes up to the caller of this method.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
