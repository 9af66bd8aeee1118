' Loads the seven-day forecast for the zip code in xWeatherZipCode2 from the WeatherData table and
' copies it into form-level fields ending in _B. Each of days 1 to 7 has a day label, weather
' text, Fahrenheit high and low, Celsius high and low, and an icon value, and any database NULL
' becomes an empty string. The SqlDataAdapter opens the connection, runs the parameterized query
' and fills a DataSet. Only the first returned row is read. An error goes to the console and to
' Main.UpdateStatusLog through the shared xFunctionName and xValue fields, so the method never
' throws to its caller.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Management
Imports WMPLib
Imports AxWMPLib

Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

    'BELOW SUB IS USED TO GET THE 7 DAYS FORECASTS DATA FOR ANY ZIPCODE SELECTED
    Private Sub Get7DaysForecasts_B()

        'CREATE the SQL connection.
        Dim MyCon11 As SqlConnection
        ' The connection string comes from application settings, so changing the database target
        ' needs no code change here.
        Dim ConnectionString11 As String
        ' If this setting is missing or malformed, the error appears here, before the Try block,
        ' and is not caught by this method's handler.
        ConnectionString11 = My.Settings.ixsaVexConnectionString
        ' The connection is only constructed here. Fill opens it when the query runs.
        MyCon11 = New SqlConnection(ConnectionString11)

        'CREATE DATASET.
        'LOAD THE DATASET FROM SQL DB TABLE.
        Try
            ' The query text lists every column that is read by name below.
            Dim sSql11 As String
            ' Each column named here is read later with Item("name"). Reading a column that is not
            ' in this list raises an ArgumentException, which the Catch block logs. Adding a
            ' column here without a matching read has no effect on the form.
            sSql11 = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip"

            ' The adapter uses MyCon11 for its SelectCommand. Because the connection is closed at
            ' this point, Fill opens it and closes it again itself.
            Dim da11 As New SqlDataAdapter(sSql11, MyCon11)
            ' If xWeatherZipCode2 is Nothing, "" is passed instead, because a parameter whose
            ' value is Nothing counts as not supplied and makes the query fail. With "" the query
            ' matches only rows whose Zip is empty, so an unset zip normally returns no row.
            da11.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            ' The DataSet is local, so each call starts from an empty table and data from an
            ' earlier zip code cannot carry over through it.
            Dim ds11 As New DataSet
            ' The table is named "daForecasts", and every lookup below uses that exact name.
            ' Renaming it in only one place would make Tables(...) return Nothing and end the
            ' method through the Catch block.
            da11.Fill(ds11, "daForecasts")
            ' When no row matches, nothing below runs, and every _B field keeps its value from the
            ' previous call. With no ORDER BY, if several rows share the zip, the row that arrives
            ' first is the one read.
            If ds11.Tables("daForecasts").Rows.Count <> 0 Then

                ' Every block has the same shape: a NULL column gives "", and any other value is
                ' assigned as is and converted implicitly to the field's type.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastDay1")) Then
                    ' An empty string lets the display treat a missing value as blank rather than
                    ' handling DBNull.
                    xForecastDay1_B = ""
                Else
                    ' Any failure while reading or converting these columns jumps to the Catch
                    ' block. Fields assigned before the failure keep their new values, and later
                    ' fields keep their old ones.
                    xForecastDay1_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastWx1")) Then
                    xForecastWx1_B = ""
                Else
                    xForecastWx1_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) Then
                    xForecastIcon1_B = ""
                Else
                    xForecastIcon1_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If

                ' Day 2 follows the same pattern as day 1, covering the label, weather text,
                ' Fahrenheit high and low, and icon.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastDay2")) Then
                    xForecastDay2_B = ""
                Else
                    xForecastDay2_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastWx2")) Then
                    xForecastWx2_B = ""
                Else
                    xForecastWx2_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) Then
                    xForecastHiF2_B = ""
                Else
                    xForecastHiF2_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) Then
                    xForecastLoF2_B = ""
                Else
                    xForecastLoF2_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) Then
                    xForecastIcon2_B = ""
                Else
                    xForecastIcon2_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If

                ' Day 3 uses the same five columns with the suffix 3.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastDay3")) Then
                    xForecastDay3_B = ""
                Else
                    xForecastDay3_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastWx3")) Then
                    xForecastWx3_B = ""
                Else
                    xForecastWx3_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) Then
                    xForecastHiF3_B = ""
                Else
                    xForecastHiF3_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) Then
                    xForecastLoF3_B = ""
                Else
                    xForecastLoF3_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) Then
                    xForecastIcon3_B = ""
                Else
                    xForecastIcon3_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If

                ' Day 4 is next. Each field depends only on its own column, so the order of these
                ' blocks has no effect on the result.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastDay4")) Then
                    xForecastDay4_B = ""
                Else
                    xForecastDay4_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastWx4")) Then
                    xForecastWx4_B = ""
                Else
                    xForecastWx4_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) Then
                    xForecastHiF4_B = ""
                Else
                    xForecastHiF4_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) Then
                    xForecastLoF4_B = ""
                Else
                    xForecastLoF4_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) Then
                    xForecastIcon4_B = ""
                Else
                    xForecastIcon4_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If

                ' Day 5 is handled the same way. A NULL in one column blanks only that field, so a
                ' day can show a label with no temperatures.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastDay5")) Then
                    xForecastDay5_B = ""
                Else
                    xForecastDay5_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastWx5")) Then
                    xForecastWx5_B = ""
                Else
                    xForecastWx5_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) Then
                    xForecastHiF5_B = ""
                Else
                    xForecastHiF5_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) Then
                    xForecastLoF5_B = ""
                Else
                    xForecastLoF5_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) Then
                    xForecastIcon5_B = ""
                Else
                    xForecastIcon5_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If

                ' Day 6 uses the same five-field pattern.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastDay6")) Then
                    xForecastDay6_B = ""
                Else
                    xForecastDay6_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastWx6")) Then
                    xForecastWx6_B = ""
                Else
                    xForecastWx6_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) Then
                    xForecastHiF6_B = ""
                Else
                    xForecastHiF6_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) Then
                    xForecastLoF6_B = ""
                Else
                    xForecastLoF6_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) Then
                    xForecastIcon6_B = ""
                Else
                    xForecastIcon6_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If

                ' Day 7 is the last of the Fahrenheit, weather and icon blocks. The Celsius pairs
                ' for all seven days follow after it.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastDay7")) Then
                    xForecastDay7_B = ""
                Else
                    xForecastDay7_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastWx7")) Then
                    xForecastWx7_B = ""
                Else
                    xForecastWx7_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) Then
                    xForecastHiF7_B = ""
                Else
                    xForecastHiF7_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) Then
                    xForecastLoF7_B = ""
                Else
                    xForecastLoF7_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) Then
                    xForecastIcon7_B = ""
                Else
                    xForecastIcon7_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If

                ' The Celsius high and low values for days 1 to 7 are read here as a separate
                ' group, after the other fields. Mixing the groups causes no problem, because each
                ' assignment stands alone.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

                ' The day 2 Celsius high and low use the same NULL-to-empty rule as the Fahrenheit
                ' values.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) Then
                    xForecastHiC2_B = ""
                Else
                    xForecastHiC2_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) Then
                    xForecastLoC2_B = ""
                Else
                    xForecastLoC2_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If

                ' The day 3 Celsius pair follows.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) Then
                    xForecastHiC3_B = ""
                Else
                    xForecastHiC3_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) Then
                    xForecastLoC3_B = ""
                Else
                    xForecastLoC3_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If

                ' The day 4 Celsius pair follows.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) Then
                    xForecastHiC4_B = ""
                Else
                    xForecastHiC4_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) Then
                    xForecastLoC4_B = ""
                Else
                    xForecastLoC4_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If

                ' The day 5 Celsius pair follows.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) Then
                    xForecastHiC5_B = ""
                Else
                    xForecastHiC5_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) Then
                    xForecastLoC5_B = ""
                Else
                    xForecastLoC5_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If

                ' The day 6 Celsius pair follows.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) Then
                    xForecastHiC6_B = ""
                Else
                    xForecastHiC6_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) Then
                    xForecastLoC6_B = ""
                Else
                    xForecastLoC6_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If

                ' The day 7 Celsius pair is the last read. A day whose Fahrenheit value is present
                ' can still show a blank Celsius value if that column is NULL.
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) Then
                    xForecastHiC7_B = ""
                Else
                    xForecastHiC7_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If
                If IsDBNull(ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) Then
                    xForecastLoC7_B = ""
                Else
                    xForecastLoC7_B = ds11.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If
            End If


            ' Close runs whether or not a row was found. Because Fill already returns the
            ' connection to its closed state, this call leaves it closed.
            MyCon11.Close()


        Catch e As Exception
            ' Close is called again on the error path, and closing a connection that is already
            ' closed or was never opened does nothing.
            MyCon11.Close()
            ' The message is written to the console for debugging, apart from the status log.
            Console.WriteLine(e.Message)
            ' xFunctionName is a shared field that the status log call below reads, so it is set
            ' first.
            xFunctionName = "Get7DaysForecasts_B"
            ' The message is prefixed with "Error: ", so status log entries from this method can
            ' be told apart from normal values.
            xValue = "Error: " & e.Message
            ' The error is recorded by the Main.UpdateStatusLog helper and then the method returns
            ' normally, so the caller cannot tell from the call itself that the forecast fields
            ' were not refreshed.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
