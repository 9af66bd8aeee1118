Imports System.Data.SqlClient

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the seven-day forecast for xWeatherZipCode3 from WeatherData into the *_C fields. Only
    ''' the first matching row is used. Failures are reported to the status log rather than thrown
    ''' to the caller.
    ''' </summary>
    Private Sub Get7DaysForecasts_C()
        Dim xMySQLServerWeather As String
        xMySQLServerWeather = My.Settings.ixsaVexConnectionString
        ' The connection is declared before Try so that the normal path and Catch can both call
        ' Close on the same object. Creating a SqlConnection does not open it. A badly formed
        ' connection string makes this constructor throw, and because that happens outside Try,
        ' the exception reaches the caller instead of the status log.
        Dim xMyConnectionWeather As New SqlConnection(xMySQLServerWeather)
        ' Everything from building the query to the last field assignment runs inside this Try. A
        ' database error, a missing column and a failed conversion all end in Catch, and the
        ' method then returns normally to its caller.
        Try
            ' Seven columns per day for seven days gives 49 columns. Their order in the SELECT
            ' only fixes column positions in the DataTable, and nothing here uses those positions,
            ' since every read looks the column up by name.
            Dim xMySQLQuery As String
            ' Every column named here is later read by name. Renaming or dropping a column means
            ' changing both the query and the matching Item(...) call, or the read throws and
            ' falls into Catch.
            xMySQLQuery = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip"
            ' The adapter puts the query into its SelectCommand on this connection. The @Zip
            ' parameter must be added to that command before Fill runs it, or SQL Server rejects
            ' the query because the variable is not declared.
            Dim xDataAdapter As New SqlDataAdapter(xMySQLQuery, xMyConnectionWeather)
            ' A Nothing zip code is sent as "" so the parameter always has a value. It then
            ' matches only rows whose Zip is empty.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            ' A new DataSet is built on each call, so no rows from an earlier call are carried
            ' over. The only state that survives between calls is the set of _C fields.
            Dim xDataSet As New DataSet()
            ' Fill opens the closed connection itself and closes it again when done, so no
            ' explicit Open is needed.
            xDataAdapter.Fill(xDataSet, "daForecasts")
            ' Only zero versus non-zero matters here. With 0 the empty Then branch runs. With 1, 2
            ' or more rows the Else branch runs and reads only Rows(0), so with a count of 2 the
            ' second row is ignored.
            Dim xRowCount As Integer
            ' Fill adds the daForecasts table to the DataSet even when the query returns no rows.
            ' This lookup therefore finds a table whose Rows.Count is 0 rather than getting
            ' Nothing.
            xRowCount = xDataSet.Tables("daForecasts").Rows.Count
            ' With no matching row, nothing is assigned. Every forecast field keeps whatever the
            ' previous call left in it.
            If xRowCount = 0 Then
            Else
                ' DBNull is mapped to "" so callers see an empty string rather than Nothing.
                ' Non-null values are converted implicitly to String, so numeric temperature
                ' columns arrive in their default string form.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay1")) Then
                    ' A NULL column and a column that really holds an empty string both end up as
                    ' "", so code that reads xForecastDay1_C cannot tell them apart.
                    xForecastDay1_C = ""
                Else
                    ' If a conversion here or below throws, fields already assigned keep the new
                    ' row's values and later ones keep old values, leaving a mixed set.
                    xForecastDay1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If
                ' Each block looks the value up twice, once for the test and once for the read,
                ' through the table name, Rows(0) and the column name. A misspelled table name
                ' gives Nothing and a NullReferenceException. A misspelled column name throws
                ' ArgumentException. Either one only appears at run time and ends in Catch.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx1")) Then
                    xForecastWx1_C = ""
                Else
                    xForecastWx1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If
                ' If ForecastHiF1 is a decimal column holding 72.50, the field receives text that
                ' keeps the stored scale, such as "72.50", not a number. Any arithmetic or
                ' comparison on it later needs the text parsed first.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If
                ' The icon value is copied as text with no check that it names an existing image.
                ' Whatever the row holds, including "", is what later display code receives.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) Then
                    xForecastIcon1_C = ""
                Else
                    xForecastIcon1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If
                ' From here each day repeats the day 1 pattern, with the digit changed in both the
                ' column name and the field name. The two digits must match, because reading
                ' ForecastWx2 into a day 3 field would compile and run without any error.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay2")) Then
                    xForecastDay2_C = ""
                Else
                    xForecastDay2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx2")) Then
                    xForecastWx2_C = ""
                Else
                    xForecastWx2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) Then
                    xForecastHiF2_C = ""
                Else
                    xForecastHiF2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) Then
                    xForecastLoF2_C = ""
                Else
                    xForecastLoF2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) Then
                    xForecastIcon2_C = ""
                Else
                    xForecastIcon2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay3")) Then
                    xForecastDay3_C = ""
                Else
                    xForecastDay3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx3")) Then
                    xForecastWx3_C = ""
                Else
                    xForecastWx3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) Then
                    xForecastHiF3_C = ""
                Else
                    ' Lows and highs are tested separately. A row with a NULL low and a non-NULL
                    ' high leaves text in one field and "" in the other, so display code can meet
                    ' a day that has only half its temperatures.
                    xForecastHiF3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) Then
                    xForecastLoF3_C = ""
                Else
                    xForecastLoF3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) Then
                    xForecastIcon3_C = ""
                Else
                    xForecastIcon3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If
                ' Each Item lookup by name searches the table's columns. Each block does this
                ' twice, so one successful call makes 98 lookups against the single row.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay4")) Then
                    xForecastDay4_C = ""
                Else
                    xForecastDay4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx4")) Then
                    xForecastWx4_C = ""
                Else
                    xForecastWx4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) Then
                    xForecastHiF4_C = ""
                Else
                    xForecastHiF4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) Then
                    xForecastLoF4_C = ""
                Else
                    xForecastLoF4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) Then
                    xForecastIcon4_C = ""
                Else
                    xForecastIcon4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay5")) Then
                    xForecastDay5_C = ""
                Else
                    xForecastDay5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx5")) Then
                    xForecastWx5_C = ""
                Else
                    xForecastWx5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) Then
                    xForecastHiF5_C = ""
                Else
                    xForecastHiF5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) Then
                    xForecastLoF5_C = ""
                Else
                    xForecastLoF5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) Then
                    xForecastIcon5_C = ""
                Else
                    xForecastIcon5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If
                ' These reads touch only the row already loaded into the DataSet. After Fill there
                ' is no further database traffic, so a connection dropping at this point does not
                ' affect the remaining assignments.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay6")) Then
                    xForecastDay6_C = ""
                Else
                    xForecastDay6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx6")) Then
                    xForecastWx6_C = ""
                Else
                    xForecastWx6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) Then
                    xForecastHiF6_C = ""
                Else
                    xForecastHiF6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) Then
                    xForecastLoF6_C = ""
                Else
                    xForecastLoF6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) Then
                    xForecastIcon6_C = ""
                Else
                    xForecastIcon6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If
                ' After the ForecastIcon7 block, 35 columns (Day, Wx, HiF, LoF and Icon for seven
                ' days) have been copied. Only the 14 Celsius columns remain, for the 49 in the
                ' SELECT.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay7")) Then
                    xForecastDay7_C = ""
                Else
                    xForecastDay7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx7")) Then
                    xForecastWx7_C = ""
                Else
                    xForecastWx7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) Then
                    xForecastHiF7_C = ""
                Else
                    xForecastHiF7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) Then
                    xForecastLoF7_C = ""
                Else
                    xForecastLoF7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) Then
                    xForecastIcon7_C = ""
                Else
                    xForecastIcon7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If
                ' These Celsius reads come after day 7 only by layout. Values are read by column
                ' name, so the order of these blocks does not affect results.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    ' The Celsius fields follow the same DBNull rule. Nothing here converts
                    ' between the scales. The C and F values come from their own columns, so they
                    ' agree only if the table already holds agreeing values, and a day can have
                    ' Fahrenheit text with "" for Celsius or the reverse.
                    xForecastHiC1_C = ""
                Else
                    xForecastHiC1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) Then
                    xForecastHiC2_C = ""
                Else
                    xForecastHiC2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) Then
                    xForecastLoC2_C = ""
                Else
                    xForecastLoC2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) Then
                    xForecastHiC3_C = ""
                Else
                    xForecastHiC3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) Then
                    xForecastLoC3_C = ""
                Else
                    xForecastLoC3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) Then
                    xForecastHiC4_C = ""
                Else
                    xForecastHiC4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) Then
                    xForecastLoC4_C = ""
                Else
                    xForecastLoC4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) Then
                    xForecastHiC5_C = ""
                Else
                    xForecastHiC5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) Then
                    xForecastLoC5_C = ""
                Else
                    xForecastLoC5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) Then
                    xForecastHiC6_C = ""
                Else
                    xForecastHiC6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) Then
                    xForecastLoC6_C = ""
                Else
                    xForecastLoC6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) Then
                    xForecastHiC7_C = ""
                Else
                    xForecastHiC7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If
                ' Only when this last block completes without throwing have all 49 _C fields been
                ' set from the same row during this call.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) Then
                    xForecastLoC7_C = ""
                Else
                    xForecastLoC7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If
            End If
            ' Closing an already closed connection is harmless, so this call and the one in Catch
            ' both work after Fill has closed it.
            xMyConnectionWeather.Close()
        Catch ex As Exception
            ' The connection is closed here too because there is no Finally block. A failure
            ' before or during Fill still leaves it closed.
            xMyConnectionWeather.Close()
            ' The message is written to the console and also sent to the status log below.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields reused as scratch values for the log
            ' call. They are overwritten on each error.
            xFunctionName = "Get7DaysForecasts_C"
            ' For example, an exception whose message is "Timeout expired." gives xValue "Error:
            ' Timeout expired.". The method name is a fixed literal, so it has to be edited by
            ' hand if the method is renamed, or the log will name the old method.
            xValue = "Error: " & ex.Message
            ' The status log receives the method name and the exception message prefixed with
            ' "Error: ".
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
