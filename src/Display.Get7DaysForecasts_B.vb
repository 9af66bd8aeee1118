Imports System
Imports System.Windows.Forms
Imports System.Management
Imports System.Runtime.InteropServices
Imports WMPLib
Imports System.Linq
Imports System.Xml.XPath
Imports System.Media
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class Display
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one zip code's seven-day forecast into the _B fields. If no row matches, every field
    ''' is set to empty text. If an error occurs partway, fields copied before the failure hold
    ''' new values and the rest keep old ones, so a partial update is possible.
    ''' </summary>
    Private Sub Get7DaysForecasts_B()
        ' The connection string is read from the application settings on every call, so a change
        ' to that setting takes effect the next time this method runs. Get7DaysForecasts_C reads
        ' the same setting.
        Dim connectionString7 As String = My.Settings.ixsaVexConnectionString
        ' Declared before the Try so that both the normal path and the Catch block can close the
        ' same object. Creating it does not open it. This line sits outside the Try, so an
        ' exception from the constructor, such as one from a malformed connection string, reaches
        ' the caller instead of the status log.
        Dim conn7 As New SqlClient.SqlConnection(connectionString7)
        ' From here on, any exception from the query, the fill or the column reads is caught
        ' below, logged and not rethrown. The method then returns normally either way, and the
        ' caller sees only the field values and the log entry.
        Try
            ' Each column named here must exist in WeatherData, or Fill throws and the catch block
            ' runs before any field changes. The order of columns does not matter, since values
            ' are read back by name.
            Dim sqlStringForecasts As String = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, " & _
                                               "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, " & _
                                               "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, " & _
                                               "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, " & _
                                               "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, " & _
                                               "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, " & _
                                               "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 " & _
                                               "FROM WeatherData WHERE Zip = @Zip"
            ' Fill opens the connection itself when it is closed and returns it to that state
            ' afterwards, so no explicit Open is needed.
            Dim dscmd33 As New SqlClient.SqlDataAdapter(sqlStringForecasts, conn7)
            ' A parameter whose value is Nothing is treated as not supplied and the query fails.
            ' Coalescing to an empty string keeps it valid; it then matches no row unless one has
            ' an empty Zip.
            dscmd33.SelectCommand.Parameters.AddWithValue("@Zip", If(Me.xWeatherZipCode2, ""))
            ' The DataSet lives only for this call. The _B fields receive the column values, so
            ' nothing refers back to this DataSet once the method ends.
            Dim ds7 As New DataSet()
            ' Holds the number of rows the query returned. Zero selects the clearing branch
            ' further down, and any other count reads row 0.
            Dim nRecs33 As Integer
            ' The table name "daForecasts" must match every lookup below.
            dscmd33.Fill(ds7, "daForecasts")
            ' Fill adds the daForecasts table even when no row matches, so this lookup finds a
            ' table with zero rows rather than Nothing. For example, a zip with no WeatherData row
            ' gives nRecs33 = 0.
            nRecs33 = ds7.Tables("daForecasts").Rows.Count
            ' Only row 0 is read. If several rows share a Zip, the rest are ignored, and with no
            ' ORDER BY the row returned first is not fixed.
            If nRecs33 <> 0 Then
                ' DBNull cannot be assigned to a String, so each column is checked first. Non-null
                ' values are converted implicitly to text; for example, a numeric 72 becomes "72",
                ' and fractional numbers follow the current culture's decimal separator. A
                ' misspelled column name in any lookup throws ArgumentException here, after
                ' earlier fields have already been updated.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastDay1")) Then
                    ' Each column is looked up twice, once for the test and once for the value,
                    ' and both lookups go through the table name and row 0. Renaming the table or
                    ' a column means editing both lookups in every block.
                    xForecastDay1_B = ""
                Else
                    ' Day 1 is read in the order Day, Wx, HiF, LoF and Icon, and its Celsius pair
                    ' is read in the later block. Reordering these reads only changes which fields
                    ' are already updated when an exception stops the sequence.
                    xForecastDay1_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If

                ' Conditions text for day 1. A NULL gives "", the same value the no-row branch
                ' gives this field, so a caller cannot tell a missing row from a NULL column by
                ' this field alone.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastWx1")) Then
                    xForecastWx1_B = ""
                Else
                    xForecastWx1_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If

                ' Fahrenheit high for day 1. A value of 72 makes the field "72", and NULL makes it
                ' "". The Fahrenheit and Celsius values come from separate columns and are not
                ' computed from each other here.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                ' Fahrenheit low for day 1. Nothing compares it with the high, so a low above the
                ' high is stored as given.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                ' Icon value for day 1, copied as text with no check of its content.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) Then
                    xForecastIcon1_B = ""
                Else
                    xForecastIcon1_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If

                ' Day 2 starts here and repeats day 1's five-field pattern with the digit 2. Each
                ' block must use the same digit in the column name and the field name. A mismatch,
                ' such as reading ForecastDay3 into xForecastDay2_B, would compile and run without
                ' error.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastDay2")) Then
                    xForecastDay2_B = ""
                Else
                    xForecastDay2_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastWx2")) Then
                    xForecastWx2_B = ""
                Else
                    xForecastWx2_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) Then
                    xForecastHiF2_B = ""
                Else
                    xForecastHiF2_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) Then
                    xForecastLoF2_B = ""
                Else
                    xForecastLoF2_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) Then
                    xForecastIcon2_B = ""
                Else
                    xForecastIcon2_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If

                ' Day 3 block. With ForecastWx3 NULL and ForecastHiF3 = 88, xForecastWx3_B becomes
                ' "" and xForecastHiF3_B becomes "88", so one day can hold blanks beside real
                ' values.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastDay3")) Then
                    xForecastDay3_B = ""
                Else
                    xForecastDay3_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastWx3")) Then
                    xForecastWx3_B = ""
                Else
                    xForecastWx3_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) Then
                    xForecastHiF3_B = ""
                Else
                    xForecastHiF3_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) Then
                    xForecastLoF3_B = ""
                Else
                    xForecastLoF3_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) Then
                    xForecastIcon3_B = ""
                Else
                    xForecastIcon3_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If

                ' Day 4 block. Each assignment overwrites the field outright, so a value from an
                ' earlier call survives only if an exception stops the reads before this field.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastDay4")) Then
                    xForecastDay4_B = ""
                Else
                    xForecastDay4_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastWx4")) Then
                    xForecastWx4_B = ""
                Else
                    xForecastWx4_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) Then
                    xForecastHiF4_B = ""
                Else
                    xForecastHiF4_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) Then
                    xForecastLoF4_B = ""
                Else
                    xForecastLoF4_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) Then
                    xForecastIcon4_B = ""
                Else
                    xForecastIcon4_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If

                ' Day 5 block. The digit 5 appears in both the column names and the _B field
                ' names, and it must stay matched in all five reads for the day.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastDay5")) Then
                    xForecastDay5_B = ""
                Else
                    xForecastDay5_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastWx5")) Then
                    xForecastWx5_B = ""
                Else
                    xForecastWx5_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) Then
                    xForecastHiF5_B = ""
                Else
                    xForecastHiF5_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) Then
                    xForecastLoF5_B = ""
                Else
                    xForecastLoF5_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) Then
                    xForecastIcon5_B = ""
                Else
                    xForecastIcon5_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If

                ' Day 6 block. Every day reads the same row 0: the days are columns of one row,
                ' not separate rows, so seven days need only one matching record.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastDay6")) Then
                    xForecastDay6_B = ""
                Else
                    xForecastDay6_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastWx6")) Then
                    xForecastWx6_B = ""
                Else
                    xForecastWx6_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) Then
                    xForecastHiF6_B = ""
                Else
                    xForecastHiF6_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) Then
                    xForecastLoF6_B = ""
                Else
                    xForecastLoF6_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) Then
                    xForecastIcon6_B = ""
                Else
                    xForecastIcon6_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If

                ' Day 7 is the last day the query selects. A further day would need new columns in
                ' the SELECT text, plus new fields, read blocks and clearing entries here.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastDay7")) Then
                    xForecastDay7_B = ""
                Else
                    xForecastDay7_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastWx7")) Then
                    xForecastWx7_B = ""
                Else
                    xForecastWx7_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) Then
                    xForecastHiF7_B = ""
                Else
                    xForecastHiF7_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) Then
                    xForecastLoF7_B = ""
                Else
                    xForecastLoF7_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) Then
                    xForecastIcon7_B = ""
                Else
                    xForecastIcon7_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If

                ' The Celsius columns come after all seven days' other fields. Each assignment is
                ' independent, so this order has no effect on the result.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    ' Celsius high for day 1. The Celsius reads come last, so an exception in any
                    ' earlier block leaves every Celsius field with its old value.
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) Then
                    xForecastHiC2_B = ""
                Else
                    xForecastHiC2_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) Then
                    xForecastLoC2_B = ""
                Else
                    xForecastLoC2_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) Then
                    xForecastHiC3_B = ""
                Else
                    xForecastHiC3_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) Then
                    xForecastLoC3_B = ""
                Else
                    xForecastLoC3_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) Then
                    xForecastHiC4_B = ""
                Else
                    xForecastHiC4_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) Then
                    xForecastLoC4_B = ""
                Else
                    xForecastLoC4_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) Then
                    xForecastHiC5_B = ""
                Else
                    xForecastHiC5_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) Then
                    xForecastLoC5_B = ""
                Else
                    xForecastLoC5_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) Then
                    xForecastHiC6_B = ""
                Else
                    xForecastHiC6_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) Then
                    xForecastLoC6_B = ""
                Else
                    xForecastLoC6_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If

                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) Then
                    xForecastHiC7_B = ""
                Else
                    xForecastHiC7_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If

                ' Last read. Once this block completes, all 49 fields reflect row 0 for the
                ' current zip.
                If IsDBNull(ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) Then
                    xForecastLoC7_B = ""
                Else
                    xForecastLoC7_B = ds7.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If

            Else
                ' The no-row branch clears the same 49 fields the read branch sets, one day per
                ' line in the order Day, Wx, HiF, LoF, HiC, LoC, Icon. A field added to the read
                ' branch must be added here too, or it keeps the previous zip's value when the new
                ' zip has no row.
                xForecastDay1_B = "" : xForecastWx1_B = "" : xForecastHiF1_B = "" : xForecastLoF1_B = "" : xForecastHiC1_B = "" : xForecastLoC1_B = "" : xForecastIcon1_B = ""
                xForecastDay2_B = "" : xForecastWx2_B = "" : xForecastHiF2_B = "" : xForecastLoF2_B = "" : xForecastHiC2_B = "" : xForecastLoC2_B = "" : xForecastIcon2_B = ""
                xForecastDay3_B = "" : xForecastWx3_B = "" : xForecastHiF3_B = "" : xForecastLoF3_B = "" : xForecastHiC3_B = "" : xForecastLoC3_B = "" : xForecastIcon3_B = ""
                xForecastDay4_B = "" : xForecastWx4_B = "" : xForecastHiF4_B = "" : xForecastLoF4_B = "" : xForecastHiC4_B = "" : xForecastLoC4_B = "" : xForecastIcon4_B = ""
                xForecastDay5_B = "" : xForecastWx5_B = "" : xForecastHiF5_B = "" : xForecastLoF5_B = "" : xForecastHiC5_B = "" : xForecastLoC5_B = "" : xForecastIcon5_B = ""
                xForecastDay6_B = "" : xForecastWx6_B = "" : xForecastHiF6_B = "" : xForecastLoF6_B = "" : xForecastHiC6_B = "" : xForecastLoC6_B = "" : xForecastIcon6_B = ""
                xForecastDay7_B = "" : xForecastWx7_B = "" : xForecastHiF7_B = "" : xForecastLoF7_B = "" : xForecastHiC7_B = "" : xForecastLoC7_B = "" : xForecastIcon7_B = ""
            End If
            ' Closing a connection that Fill already closed does nothing, so this is safe whether
            ' or not Fill left it open.
            conn7.Close()
        Catch ex As Exception
            ' Closed again here because an exception skips the Close above. Calling Close on an
            ' already closed connection is harmless.
            conn7.Close()
            ' Only the message text is written. The exception type and stack trace are dropped
            ' both here and in the log.
            Console.WriteLine(ex.Message)
            ' The method name is passed as text so the status log shows which loader failed; keep
            ' it in step if the method is renamed.
            xFunctionName = "Get7DaysForecasts_B"
            ' For a SQL error, such as a missing column, the value reads "Error: " followed by the
            ' server's message. An empty zip raises no error and does not reach this line; it
            ' takes the no-row branch instead.
            xValue = "Error: " & ex.Message
            ' Both class-level fields are set just before this call and passed as its arguments.
            ' The call is inside the Catch, so an exception it throws is not caught here and
            ' leaves the method.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
