' Reads the stored seven-day forecast for the zip code in xWeatherZipCode1 from the WeatherData
' table and copies it into the form's per-day string fields ending in _A. One parameterised query
' fills a DataSet, then each of the 49 columns of the first returned row is copied into its
' matching field, with database nulls turned into empty strings. The zip code must be set before
' the call, and the fields are only overwritten when a row is found. Any failure inside the Try is
' printed to the console and handed to Main.UpdateStatusLog with this method's name instead of
' being raised to the caller.
Imports System.Data.SqlClient

Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing; its result is the set of _A fields it assigns, so callers read those fields
    ''' after it returns.
    ''' </summary>
    Private Sub Get7DaysForecasts_A()
        ' The connection string comes from application settings, so pointing the form at another
        ' database needs only a settings change.
        Dim XcurrentConnection As String = My.Settings.ixsaVexConnectionString
        ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when it finishes, so the Close calls below act on a
        ' connection Fill has already closed, which SqlConnection allows without error.
        Dim Xcon As New SqlConnection(XcurrentConnection)

        ' Query building, filling and field copying all sit inside this Try, so an unreachable
        ' server, a missing table or column, or a timeout all end in the Catch block rather than
        ' escaping to the caller.
        Try
            ' The query names 49 columns, seven per day for days 1 to 7: day label, weather text,
            ' Fahrenheit high and low, Celsius high and low, and icon. Values are later read by
            ' column name, so the order of this list need not match the copying code below, but
            ' every name read later must appear here or the Item lookup throws.
            Dim XdaForecasts As New SqlDataAdapter("SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip", Xcon)
            ' The zip travels as a parameter rather than being concatenated into the SQL text. If
            ' xWeatherZipCode1 is Nothing the If operator substitutes an empty string, so the
            ' parameter always has a value to send.
            XdaForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            Dim XdtForecasts As New DataSet
            ' The DataTable is named daForecasts here and every lookup below uses that exact name;
            ' if one is renamed without the other, Tables returns Nothing and the next access
            ' throws, which lands in the Catch block.
            XdaForecasts.Fill(XdtForecasts, "daForecasts")
            Dim XRowCount As Integer
            ' When no row matches the zip, none of the _A fields is touched, so each keeps
            ' whatever value an earlier call left in it rather than being blanked.
            XRowCount = XdtForecasts.Tables("daForecasts").Rows.Count
            ' If several rows share the zip, only row 0 is used and the rest are ignored; which
            ' row comes first is up to the database, since the query has no ORDER BY.
            If XRowCount <> 0 Then
                ' Every field follows the same two-step pattern: CStr on a DBNull value throws
                ' InvalidCastException, so nulls are tested first and mapped to an empty string.
                ' For example a null ForecastHiF1 gives xForecastHiF1_A = "", while a stored 72
                ' gives "72".
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")) Then
                    xForecastDay1_A = ""
                Else
                    ' CStr formats numbers with the current culture, so a decimal value such as
                    ' 21.5 can come out as "21,5" on a machine whose decimal separator is a comma.
                    xForecastDay1_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")) Then
                    xForecastWx1_A = ""
                Else
                    xForecastWx1_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) Then
                    xForecastIcon1_A = ""
                Else
                    xForecastIcon1_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1"))
                End If
                ' Day 2 repeats the day 1 block for the same five columns; days 3 to 7 below
                ' follow identically, and the Celsius columns are handled in a separate run after
                ' day 7.
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")) Then
                    xForecastDay2_A = ""
                Else
                    xForecastDay2_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")) Then
                    xForecastWx2_A = ""
                Else
                    xForecastWx2_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) Then
                    xForecastHiF2_A = ""
                Else
                    xForecastHiF2_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) Then
                    xForecastLoF2_A = ""
                Else
                    xForecastLoF2_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) Then
                    xForecastIcon2_A = ""
                Else
                    xForecastIcon2_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")) Then
                    xForecastDay3_A = ""
                Else
                    xForecastDay3_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")) Then
                    xForecastWx3_A = ""
                Else
                    xForecastWx3_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) Then
                    xForecastHiF3_A = ""
                Else
                    xForecastHiF3_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) Then
                    xForecastLoF3_A = ""
                Else
                    xForecastLoF3_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) Then
                    xForecastIcon3_A = ""
                Else
                    xForecastIcon3_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")) Then
                    xForecastDay4_A = ""
                Else
                    xForecastDay4_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")) Then
                    xForecastWx4_A = ""
                Else
                    xForecastWx4_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) Then
                    xForecastHiF4_A = ""
                Else
                    xForecastHiF4_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) Then
                    xForecastLoF4_A = ""
                Else
                    xForecastLoF4_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) Then
                    xForecastIcon4_A = ""
                Else
                    xForecastIcon4_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")) Then
                    xForecastDay5_A = ""
                Else
                    xForecastDay5_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")) Then
                    xForecastWx5_A = ""
                Else
                    xForecastWx5_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) Then
                    xForecastHiF5_A = ""
                Else
                    xForecastHiF5_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) Then
                    xForecastLoF5_A = ""
                Else
                    xForecastLoF5_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) Then
                    xForecastIcon5_A = ""
                Else
                    xForecastIcon5_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")) Then
                    xForecastDay6_A = ""
                Else
                    xForecastDay6_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")) Then
                    xForecastWx6_A = ""
                Else
                    xForecastWx6_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) Then
                    xForecastHiF6_A = ""
                Else
                    xForecastHiF6_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) Then
                    xForecastLoF6_A = ""
                Else
                    xForecastLoF6_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) Then
                    xForecastIcon6_A = ""
                Else
                    xForecastIcon6_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")) Then
                    xForecastDay7_A = ""
                Else
                    xForecastDay7_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")) Then
                    xForecastWx7_A = ""
                Else
                    xForecastWx7_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) Then
                    xForecastHiF7_A = ""
                Else
                    xForecastHiF7_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) Then
                    xForecastLoF7_A = ""
                Else
                    xForecastLoF7_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7"))
                End If
                ' Day 7's icon is the last of the 35 non-Celsius fields, five per day; the 14
                ' Celsius fields follow.
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) Then
                    xForecastIcon7_A = ""
                Else
                    xForecastIcon7_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7"))
                End If
                ' The Celsius highs and lows are copied after all other fields. Each assignment is
                ' independent, so the order has no effect on a successful run, but if a lookup
                ' throws part-way, fields before it hold new values while fields after it keep old
                ' ones.
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) Then
                    xForecastHiC2_A = ""
                Else
                    xForecastHiC2_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) Then
                    xForecastLoC2_A = ""
                Else
                    xForecastLoC2_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) Then
                    xForecastHiC3_A = ""
                Else
                    xForecastHiC3_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) Then
                    xForecastLoC3_A = ""
                Else
                    xForecastLoC3_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) Then
                    xForecastHiC4_A = ""
                Else
                    xForecastHiC4_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) Then
                    xForecastLoC4_A = ""
                Else
                    xForecastLoC4_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) Then
                    xForecastHiC5_A = ""
                Else
                    xForecastHiC5_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) Then
                    xForecastLoC5_A = ""
                Else
                    xForecastLoC5_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) Then
                    xForecastHiC6_A = ""
                Else
                    xForecastHiC6_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) Then
                    xForecastLoC6_A = ""
                Else
                    xForecastLoC6_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6"))
                End If
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) Then
                    xForecastHiC7_A = ""
                Else
                    xForecastHiC7_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7"))
                End If
                ' Last of the 49 copies; once it runs, every _A field reflects row 0 of this
                ' query.
                If IsDBNull(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) Then
                    xForecastLoC7_A = ""
                Else
                    xForecastLoC7_A = CStr(XdtForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7"))
                End If
            End If
            ' Reached only when nothing above threw; it leaves the connection closed on the
            ' success path whatever state Fill left it in.
            Xcon.Close()

        Catch exErr As Exception
            Xcon.Close()                                                          'Close connection
            ' The message goes to the console as well as to the status log below; only the message
            ' text is kept, not the exception type or stack trace.
            Console.WriteLine(exErr.Message)
            ' xFunctionName and xValue are not declared in this method, so after an error they
            ' keep these values until something else assigns them.
            xFunctionName = "Get7DaysForecasts_A"
            ' The logged text is the exception message with an "Error: " prefix, so a timeout, for
            ' example, is recorded as "Error: " followed by the provider's timeout message.
            xValue = "Error: " & exErr.Message
            ' The exception is not rethrown after logging, so a caller cannot tell from the call
            ' itself that the fetch failed; the status log entry is the only record.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
