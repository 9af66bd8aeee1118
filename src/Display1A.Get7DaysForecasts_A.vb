' Loads a seven-day forecast for one zip code from the WeatherData table and copies each day's
' values into the form's xForecast…_A fields, where other code in the form can read them.
' Get7DaysForecasts_A runs a parameterized SELECT through a SqlDataAdapter and fills a DataSet
' table. It then reads only the first returned row, column by column, turning database NULLs into
' empty strings. xWeatherZipCode1 must be set before the call because it supplies the filter.
' Failures are not rethrown; they are reported through Main.UpdateStatusLog using the shared
' xFunctionName and xValue fields.
Imports System.Data.SqlClient

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its inputs are the connection setting and
    ''' xWeatherZipCode1. Its outputs are forty-nine fields, seven days times seven values (Day, Wx,
    ''' HiF, LoF, HiC, LoC, Icon), plus xFunctionName and xValue when something fails.
    ''' </summary>
    Private Sub Get7DaysForecasts_A()
        Dim cnWeatherData As SqlConnection
        ' The connection string is read from application settings on every call, so a changed
        ' setting takes effect the next time this runs.
        Dim xConnString As String = My.Settings.ixsaVexConnectionString
        ' The connection is created before the Try so the Catch block can call Close on it.
        ' Because it sits outside the Try, an exception thrown by this constructor, such as for a
        ' malformed connection string, is not caught here. The code never opens the connection
        ' itself; Fill does that.
        cnWeatherData = New SqlConnection(xConnString)
        Try
            Dim daForecasts As SqlDataAdapter
            Dim dsForecasts As DataSet
            Dim SQL As String
            ' The query selects the seven columns for each of days 1 through 7. Every column name
            ' read through Item further down must also appear in this list; if one is missing,
            ' Item throws and the Catch block runs. The zip is bound as @Zip rather than
            ' concatenated into the text.
            SQL = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip"
            daForecasts = New SqlDataAdapter(SQL, cnWeatherData)
            ' If() replaces a Nothing zip with "", so the parameter always carries a value. With
            ' "", only rows whose Zip equals the empty string can match. AddWithValue infers the
            ' SQL type from the .NET value passed in.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            ' A new DataSet is created on each call, so no rows from a previous call can be mixed
            ' into this result.
            dsForecasts = New DataSet

            ' Fill finds the connection closed, opens it, runs the query, loads every matching row
            ' into a table named "daForecasts", and closes the connection again. That table name
            ' is only the lookup key used below; it has nothing to do with the adapter variable's
            ' name.
            daForecasts.Fill(dsForecasts, "daForecasts")

            Dim myCount As Integer = 0
            ' The row count decides whether any field is touched at all.
            myCount = dsForecasts.Tables("daForecasts").Rows.Count
            ' When no row matches, this empty branch does nothing. Every xForecast…_A field then
            ' keeps the value it held before the call, for example the previous zip's forecast.
            ' Nothing is cleared.
            If myCount = 0 Then
            Else
                ' Only Rows(0) is read; any further rows with the same zip are ignored. Every
                ' column follows this pattern: a DBNull becomes "", and any other cell value is
                ' assigned as-is, relying on implicit conversion to the field's type. For example,
                ' a NULL ForecastDay1 leaves xForecastDay1_A equal to "".
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")) Then
                    xForecastDay1_A = ""
                Else
                    ' A non-null cell is assigned without checking its content, so an empty or odd
                    ' value in the table passes straight through to the field.
                    xForecastDay1_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")) Then
                    xForecastWx1_A = ""
                Else
                    xForecastWx1_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                ' The icon column is read right after the day's Fahrenheit low, and the Celsius
                ' columns are left until after day 7. This order differs from the SELECT list but
                ' has no effect, because each cell is looked up by name.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) Then
                    xForecastIcon1_A = ""
                Else
                    xForecastIcon1_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If

                ' Day 2 repeats the day 1 blocks with suffix 2, and days 3 to 7 do the same.
                ' Adding a per-day value means adding it to the SELECT text and adding one block
                ' for each day.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")) Then
                    xForecastDay2_A = ""
                Else
                    xForecastDay2_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")) Then
                    xForecastWx2_A = ""
                Else
                    xForecastWx2_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) Then
                    xForecastHiF2_A = ""
                Else
                    xForecastHiF2_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) Then
                    xForecastLoF2_A = ""
                Else
                    xForecastLoF2_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) Then
                    xForecastIcon2_A = ""
                Else
                    xForecastIcon2_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")) Then
                    xForecastDay3_A = ""
                Else
                    xForecastDay3_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")) Then
                    xForecastWx3_A = ""
                Else
                    xForecastWx3_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) Then
                    xForecastHiF3_A = ""
                Else
                    xForecastHiF3_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) Then
                    xForecastLoF3_A = ""
                Else
                    xForecastLoF3_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) Then
                    xForecastIcon3_A = ""
                Else
                    xForecastIcon3_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If

                ' The fields are assigned one at a time. If a conversion fails partway, for
                ' instance at day 4, the fields already assigned hold values from the new row,
                ' while the later ones keep their old values.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")) Then
                    xForecastDay4_A = ""
                Else
                    xForecastDay4_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")) Then
                    xForecastWx4_A = ""
                Else
                    xForecastWx4_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) Then
                    xForecastHiF4_A = ""
                Else
                    xForecastHiF4_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) Then
                    xForecastLoF4_A = ""
                Else
                    xForecastLoF4_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) Then
                    xForecastIcon4_A = ""
                Else
                    xForecastIcon4_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")) Then
                    xForecastDay5_A = ""
                Else
                    xForecastDay5_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")) Then
                    xForecastWx5_A = ""
                Else
                    xForecastWx5_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) Then
                    xForecastHiF5_A = ""
                Else
                    xForecastHiF5_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) Then
                    xForecastLoF5_A = ""
                Else
                    xForecastLoF5_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) Then
                    xForecastIcon5_A = ""
                Else
                    xForecastIcon5_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")) Then
                    xForecastDay6_A = ""
                Else
                    xForecastDay6_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")) Then
                    xForecastWx6_A = ""
                Else
                    xForecastWx6_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) Then
                    xForecastHiF6_A = ""
                Else
                    xForecastHiF6_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) Then
                    xForecastLoF6_A = ""
                Else
                    xForecastLoF6_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) Then
                    xForecastIcon6_A = ""
                Else
                    xForecastIcon6_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If

                ' Day 7 is the last day read. There is no loop or day count, so supporting more
                ' days means adding both columns and blocks by hand.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")) Then
                    xForecastDay7_A = ""
                Else
                    xForecastDay7_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")) Then
                    xForecastWx7_A = ""
                Else
                    xForecastWx7_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) Then
                    xForecastHiF7_A = ""
                Else
                    xForecastHiF7_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) Then
                    xForecastLoF7_A = ""
                Else
                    xForecastLoF7_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) Then
                    xForecastIcon7_A = ""
                Else
                    xForecastIcon7_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If

                ' The Celsius highs and lows for all seven days are read in their own run here.
                ' They come from separate columns in the row and are not calculated from the
                ' Fahrenheit values, so the two scales can disagree if the table does.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) Then
                    xForecastHiC2_A = ""
                Else
                    xForecastHiC2_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) Then
                    xForecastLoC2_A = ""
                Else
                    xForecastLoC2_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) Then
                    xForecastHiC3_A = ""
                Else
                    xForecastHiC3_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) Then
                    xForecastLoC3_A = ""
                Else
                    xForecastLoC3_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) Then
                    xForecastHiC4_A = ""
                Else
                    xForecastHiC4_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) Then
                    xForecastLoC4_A = ""
                Else
                    xForecastLoC4_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) Then
                    xForecastHiC5_A = ""
                Else
                    xForecastHiC5_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) Then
                    xForecastLoC5_A = ""
                Else
                    xForecastLoC5_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) Then
                    xForecastHiC6_A = ""
                Else
                    xForecastHiC6_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) Then
                    xForecastLoC6_A = ""
                Else
                    xForecastLoC6_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) Then
                    xForecastHiC7_A = ""
                Else
                    xForecastHiC7_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If

                ' ForecastLoC7 is the final column read. Only when this assignment completes do
                ' all forty-nine fields come from the same row.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) Then
                    xForecastLoC7_A = ""
                Else
                    xForecastLoC7_A = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If

            End If

            ' Fill has already closed the connection, and calling Close on a closed SqlConnection
            ' does nothing. This line therefore only matters if the connection were opened
            ' explicitly earlier in the Try.
            cnWeatherData.Close()

        Catch ex As Exception
            ' The Catch block handles any exception raised inside the Try, including a failed
            ' Fill, a missing column name, or a failed conversion. Closing here is harmless when
            ' Fill already closed the connection.
            cnWeatherData.Close()
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are fields shared with other code in the form, and they are
            ' overwritten here. For example, a query timeout leaves xValue holding "Error: "
            ' followed by the exception's message text.
            xFunctionName = "Get7DaysForecasts_A"
            xValue = "Error: " & ex.Message
            ' The exception is not rethrown, so the caller finishes normally whether or not the
            ' fields were updated. This log call and the console line are the only traces of a
            ' failure.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
