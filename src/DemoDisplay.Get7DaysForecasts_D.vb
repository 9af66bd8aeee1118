Partial Public Class DemoDisplay
    Inherits Form

    ''' <summary>
    ''' Loads the seven-day forecast for xWeatherZipCode4 into the xForecast…_D fields. Only the
    ''' first matching row is read. If no row matches, every field is set to empty text. Errors
    ''' are caught here and logged, never thrown to the caller.
    ''' </summary>
    Private Sub Get7DaysForecasts_D()
        ' The connection string is read from the application settings each time the method runs.
        ' So every call uses whatever value My.Settings holds at that moment, and no connection is
        ' kept between calls.
        Dim sConnStr As String = My.Settings.ixsaVexConnectionString

        'Connection object
        Dim connection As New SqlClient.SqlConnection(sConnStr)

        ' Everything from building the query to the last field assignment sits inside this Try.
        ' The first exception jumps straight to the Catch, so the assignments after the failing
        ' one do not run on that call.
        Try
            ' 49 columns, seven per day. Each is read back by name below, so the order here does
            ' not matter, but every name must match the WeatherData table and the lookups below.
            Dim xSqlStatement As String = _
                "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, " & _
                "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, " & _
                "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, " & _
                "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, " & _
                "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, " & _
                "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, " & _
                "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 " & _
                "FROM WeatherData WHERE Zip = @Zip"

            ' The adapter wraps the query text and the connection in its SelectCommand. The zip
            ' code is bound to @Zip as a parameter instead of being pasted into the SQL text, so
            ' any quote characters in it reach the server as data.
            Dim dataAdapter As New SqlClient.SqlDataAdapter(xSqlStatement, connection)
            ' An unset zip code is sent as an empty string so that the parameter always carries a
            ' value. It then matches only rows whose Zip is empty.
            dataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))

            ' the DataAdapter will open the connection
            ' and load the data into a DataSet
            Dim dataSet As New DataSet
            ' Fill opens the closed connection itself and closes it again when done. The table
            ' name "daForecasts" must match every Tables lookup below.
            dataAdapter.Fill(dataSet, "daForecasts")

            'Read first row into fields
            Dim xCount As Integer = dataSet.Tables("daForecasts").Rows.Count
            ' With no matching row, every field is set to empty text (the Else below). Without an
            ' ORDER BY, which row counts as first among duplicate Zip rows is not fixed.
            If xCount <> 0 Then
                ' Each column is copied as text. A database NULL becomes an empty string, so the
                ' fields never hold DBNull. Numeric columns become their string form, for example
                ' an integer 72 becomes "72".
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastDay1")) Then
                    ' A NULL column sets the field to empty text instead of leaving it as it was.
                    ' So a NULL replaces the previous call's value just as a real value would.
                    xForecastDay1_D = ""
                Else
                    ' CType from Object to String throws an InvalidCastException on a DBNull
                    ' value. That is why every read is guarded by the IsDBNull test before it
                    ' instead of being converted directly.
                    xForecastDay1_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastDay1"), String)
                End If
                ' Rows(0)(name) throws an ArgumentException when the name is not a column of the
                ' filled table. For example, if ForecastWx1 were missing from the query,
                ' xForecastDay1_D would already hold the new day text when the Catch runs, while
                ' every later field kept its old value.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastWx1")) Then
                    xForecastWx1_D = ""
                Else
                    ' The condition column is copied exactly as stored. Nothing here trims it,
                    ' shortens it or checks it against a set of known values.
                    xForecastWx1_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastWx1"), String)
                End If
                ' HiF and LoF are read as independent columns and nothing compares them. A low
                ' above the high is copied as it is.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_D = ""
                Else
                    ' A numeric high is turned into text by the Visual Basic conversion rules, so
                    ' a whole-number column holding 85 gives "85". No unit or degree sign is
                    ' added.
                    xForecastHiF1_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF1"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF1"), String)
                End If
                ' The icon column is also kept as plain text. This method does not check that it
                ' names an existing image; the field simply holds whatever string the row has.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon1")) Then
                    xForecastIcon1_D = ""
                Else
                    ' Icon1 is the fifth and last field of day 1 read in this first pass. Day 1's
                    ' Celsius pair is read only in the later block, after day 7.
                    xForecastIcon1_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon1"), String)
                End If

                ' Day 2 follows the same pattern as day 1, with column names suffixed 2.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastDay2")) Then
                    ' The table and row are looked up again for every test and every read: 49
                    ' IsDBNull tests plus 49 conversions make 98 lookups of
                    ' dataSet.Tables("daForecasts").Rows(0) when a row is found.
                    xForecastDay2_D = ""
                Else
                    xForecastDay2_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastDay2"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastWx2")) Then
                    xForecastWx2_D = ""
                Else
                    xForecastWx2_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastWx2"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF2")) Then
                    xForecastHiF2_D = ""
                Else
                    xForecastHiF2_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF2"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF2")) Then
                    xForecastLoF2_D = ""
                Else
                    xForecastLoF2_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF2"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon2")) Then
                    xForecastIcon2_D = ""
                Else
                    xForecastIcon2_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon2"), String)
                End If

                ' Day 3, same pattern, suffix 3.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastDay3")) Then
                    ' The digit in the column name and the digit in the field name must match.
                    ' Nothing else in the code links a column to the day slot it fills.
                    xForecastDay3_D = ""
                Else
                    xForecastDay3_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastDay3"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastWx3")) Then
                    xForecastWx3_D = ""
                Else
                    xForecastWx3_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastWx3"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF3")) Then
                    xForecastHiF3_D = ""
                Else
                    xForecastHiF3_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF3"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF3")) Then
                    xForecastLoF3_D = ""
                Else
                    xForecastLoF3_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF3"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon3")) Then
                    xForecastIcon3_D = ""
                Else
                    xForecastIcon3_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon3"), String)
                End If

                ' Day 4, same pattern, suffix 4.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastDay4")) Then
                    ' A row with values in some of day 4's columns and NULL in others leaves a mix
                    ' of text and empty strings. The fields of one day are not cleared together.
                    xForecastDay4_D = ""
                Else
                    xForecastDay4_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastDay4"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastWx4")) Then
                    xForecastWx4_D = ""
                Else
                    xForecastWx4_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastWx4"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF4")) Then
                    xForecastHiF4_D = ""
                Else
                    xForecastHiF4_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF4"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF4")) Then
                    xForecastLoF4_D = ""
                Else
                    xForecastLoF4_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF4"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon4")) Then
                    xForecastIcon4_D = ""
                Else
                    xForecastIcon4_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon4"), String)
                End If

                ' Day 5, same pattern, suffix 5.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastDay5")) Then
                    ' A worked case of the NULL rule: if ForecastHiF5 is NULL and ForecastLoF5
                    ' holds 61, xForecastHiF5_D becomes "" and xForecastLoF5_D becomes "61".
                    xForecastDay5_D = ""
                Else
                    xForecastDay5_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastDay5"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastWx5")) Then
                    xForecastWx5_D = ""
                Else
                    xForecastWx5_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastWx5"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF5")) Then
                    xForecastHiF5_D = ""
                Else
                    xForecastHiF5_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF5"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF5")) Then
                    xForecastLoF5_D = ""
                Else
                    xForecastLoF5_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF5"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon5")) Then
                    xForecastIcon5_D = ""
                Else
                    xForecastIcon5_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon5"), String)
                End If

                ' Day 6, same pattern, suffix 6.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastDay6")) Then
                    ' The 35 Day, Wx, HiF, LoF and Icon reads form seven identical groups of five,
                    ' one group per day suffix. Day 6 has no special case.
                    xForecastDay6_D = ""
                Else
                    xForecastDay6_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastDay6"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastWx6")) Then
                    xForecastWx6_D = ""
                Else
                    xForecastWx6_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastWx6"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF6")) Then
                    xForecastHiF6_D = ""
                Else
                    xForecastHiF6_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF6"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF6")) Then
                    xForecastLoF6_D = ""
                Else
                    xForecastLoF6_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF6"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon6")) Then
                    xForecastIcon6_D = ""
                Else
                    xForecastIcon6_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon6"), String)
                End If

                ' Day 7, same pattern, suffix 7.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastDay7")) Then
                    ' Day 7 is the last day read. The SELECT has no columns past suffix 7, so a
                    ' longer forecast needs new columns in the query, new blocks here and new
                    ' assignments in the Else.
                    xForecastDay7_D = ""
                Else
                    xForecastDay7_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastDay7"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastWx7")) Then
                    xForecastWx7_D = ""
                Else
                    xForecastWx7_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastWx7"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF7")) Then
                    xForecastHiF7_D = ""
                Else
                    xForecastHiF7_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiF7"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF7")) Then
                    xForecastLoF7_D = ""
                Else
                    xForecastLoF7_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoF7"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon7")) Then
                    xForecastIcon7_D = ""
                Else
                    ' Once this line has run, all 35 Day, Wx, HiF, LoF and Icon fields have been
                    ' replaced. Only the 14 Celsius fields below remain.
                    xForecastIcon7_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastIcon7"), String)
                End If

                ' The Celsius columns are read after all seven Fahrenheit days. No conversion is
                ' done between the two scales; both come from the stored row as is, so they agree
                ' only if the table does.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    ' Because this block comes after all seven days above, a failure here leaves
                    ' each day's HiF and LoF from this call alongside HiC and LoC from the
                    ' previous call.
                    xForecastHiC1_D = ""
                Else
                    ' Celsius values go through the same CType conversion to text, so a value
                    ' stored as -3 becomes "-3".
                    xForecastHiC1_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC1"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_D = ""
                Else
                    xForecastLoC1_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC1"), String)
                End If

                ' Only the high and low are read for the Celsius scale. The day name, condition
                ' and icon serve both scales and were read above.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC2")) Then
                    xForecastHiC2_D = ""
                Else
                    xForecastHiC2_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC2"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC2")) Then
                    xForecastLoC2_D = ""
                Else
                    xForecastLoC2_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC2"), String)
                End If

                ' The Celsius reads keep the high-then-low order for each day, from day 1 to day
                ' 7. So a failure on LoC3 leaves HiC3 from this call and LoC3 from the previous
                ' one.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC3")) Then
                    xForecastHiC3_D = ""
                Else
                    xForecastHiC3_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC3"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC3")) Then
                    xForecastLoC3_D = ""
                Else
                    xForecastLoC3_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC3"), String)
                End If

                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC4")) Then
                    xForecastHiC4_D = ""
                Else
                    xForecastHiC4_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC4"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC4")) Then
                    xForecastLoC4_D = ""
                Else
                    xForecastLoC4_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC4"), String)
                End If

                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC5")) Then
                    xForecastHiC5_D = ""
                Else
                    xForecastHiC5_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC5"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC5")) Then
                    xForecastLoC5_D = ""
                Else
                    xForecastLoC5_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC5"), String)
                End If

                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC6")) Then
                    xForecastHiC6_D = ""
                Else
                    xForecastHiC6_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC6"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC6")) Then
                    xForecastLoC6_D = ""
                Else
                    xForecastLoC6_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC6"), String)
                End If

                ' HiC7 and LoC7 are the last two columns read. When both succeed, all 49 columns
                ' named in the SELECT have been copied from the one row.
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC7")) Then
                    xForecastHiC7_D = ""
                Else
                    xForecastHiC7_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastHiC7"), String)
                End If
                If IsDBNull(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC7")) Then
                    xForecastLoC7_D = ""
                Else
                    xForecastLoC7_D = CType(dataSet.Tables("daForecasts").Rows(0)("ForecastLoC7"), String)
                End If

            Else
                ' The Else clears the same 49 fields the If branch assigns, seven per line and one
                ' line per day. So on any normal return no field is Nothing, whether or not a row
                ' was found.
                xForecastDay1_D = "" : xForecastWx1_D = "" : xForecastHiF1_D = "" : xForecastLoF1_D = "" : xForecastHiC1_D = "" : xForecastLoC1_D = "" : xForecastIcon1_D = ""
                xForecastDay2_D = "" : xForecastWx2_D = "" : xForecastHiF2_D = "" : xForecastLoF2_D = "" : xForecastHiC2_D = "" : xForecastLoC2_D = "" : xForecastIcon2_D = ""
                xForecastDay3_D = "" : xForecastWx3_D = "" : xForecastHiF3_D = "" : xForecastLoF3_D = "" : xForecastHiC3_D = "" : xForecastLoC3_D = "" : xForecastIcon3_D = ""
                xForecastDay4_D = "" : xForecastWx4_D = "" : xForecastHiF4_D = "" : xForecastLoF4_D = "" : xForecastHiC4_D = "" : xForecastLoC4_D = "" : xForecastIcon4_D = ""
                xForecastDay5_D = "" : xForecastWx5_D = "" : xForecastHiF5_D = "" : xForecastLoF5_D = "" : xForecastHiC5_D = "" : xForecastLoC5_D = "" : xForecastIcon5_D = ""
                xForecastDay6_D = "" : xForecastWx6_D = "" : xForecastHiF6_D = "" : xForecastLoF6_D = "" : xForecastHiC6_D = "" : xForecastLoC6_D = "" : xForecastIcon6_D = ""
                ' A field added to the forecast must also be cleared here. Otherwise a zip code
                ' with no row would leave that field showing the value read on an earlier call.
                xForecastDay7_D = "" : xForecastWx7_D = "" : xForecastHiF7_D = "" : xForecastLoF7_D = "" : xForecastHiC7_D = "" : xForecastLoC7_D = "" : xForecastIcon7_D = ""
            End If

            ' Fill has already closed the connection. Calling Close on a closed connection has no
            ' effect.
            connection.Close()

        Catch ex As Exception
            ' Close here as well, because Fill may fail after the connection was opened.
            connection.Close()
            ' The message goes to the console and the status log alike.
            Console.WriteLine(ex.Message)

            ' The name and text are passed through the shared fields below into the status log.
            xFunctionName = "Get7DaysForecasts_D"
            ' The log text is the exception message with a fixed prefix. For example, a message
            ' "Invalid column name 'ForecastWx1'." is logged as "Error: Invalid column name
            ' 'ForecastWx1'.".
            xValue = "Error: " & ex.Message
            ' UpdateStatusLog is the last step of the Catch. Once it returns, the method ends
            ' normally, and the fields stay in whatever state the failure left them.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
