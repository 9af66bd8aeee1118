' Reads one row of forecast columns for the third weather zip code from the WeatherData table and
' copies each column into a matching form-level field with the _C suffix. The connection string
' comes from application settings, a SqlDataAdapter fills a DataSet, and the first row of its
' single table feeds the seven forecast periods. Each period has day, weather, Fahrenheit,
' Celsius, time and icon values. The method reads xWeatherZipCode3 and writes only the _C fields.
' On failure it writes only the shared xFunctionName and xValue fields, which it then passes to
' Main.UpdateStatusLog.
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Management

Partial Public Class Display
    Inherits System.Windows.Forms.Form

    'Variables to screen news and weather feeds and info
    ''' <summary>
    ''' Loads the seven forecast periods for xWeatherZipCode3 from WeatherData into the _C fields.
    ''' Only the first returned row is read, so with duplicate Zip rows the others are ignored. A
    ''' null column becomes an empty string. Any failure is sent to the main window's status log and
    ''' is not rethrown.
    ''' </summary>
    Private Sub Get3HourForecasts_C()
        'Connecting to database                
        Dim xConnection1 As String = My.Settings.ixsaVexConnectionString
        ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when it finishes, so the connection is already closed again
        ' once Fill returns.
        Dim sqlConnection1 As New SqlConnection(xConnection1)
        Try


            ' The query names 42 columns, six for each of the seven periods. There is no ORDER BY,
            ' so when several rows share a Zip, which one comes back first is up to the server.
            ' The zip is sent as a parameter rather than joined into the SQL text.
            Dim daForecasts As New SqlDataAdapter("SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip", sqlConnection1)
            ' AddWithValue infers the parameter type from the .NET value, here a String. When the
            ' zip field is Nothing, an empty string is sent instead, so the parameter still has a
            ' value and the query runs. It then matches only rows whose Zip equals that empty
            ' string.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            Dim dsForecasts As New DataSet()
            ' The DataSet table is named "daForecasts". Every lookup below indexes Tables by this
            ' same name, so renaming it here means changing every Tables(...) call as well.
            daForecasts.Fill(dsForecasts, "daForecasts")

            Dim iForecastsCount As Integer = dsForecasts.Tables("daForecasts").Rows.Count
            ' When no row matches, nothing is assigned, and every _C field keeps whatever value it
            ' held before this call.
            If iForecastsCount <> 0 Then
                ' Each column follows the same pattern. The value is first checked for DBNull,
                ' then assigned from Object, so it is converted at run time to the field's
                ' declared type. If a conversion throws, control jumps to the Catch, and fields
                ' already assigned earlier in this block keep their new values while later ones
                ' keep their old ones.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day1")) = True Then
                    xDay1_C = ""
                Else
                    xDay1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx1")) = True Then
                    xWx1_C = ""
                Else
                    xWx1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF1")) = True Then
                    xTempF1_C = ""
                Else
                    xTempF1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time1")) = True Then
                    xTime1_C = ""
                Else
                    xTime1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon1")) = True Then
                    xIcon1_C = ""
                Else
                    xIcon1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon1")
                End If

                ' Period 2 repeats the period 1 pattern on the columns suffixed 2. The Celsius
                ' column for each period is not read here but in the separate group further down.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day2")) = True Then
                    xDay2_C = ""
                Else
                    xDay2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx2")) = True Then
                    xWx2_C = ""
                Else
                    xWx2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF2")) = True Then
                    xTempF2_C = ""
                Else
                    xTempF2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time2")) = True Then
                    xTime2_C = ""
                Else
                    xTime2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon2")) = True Then
                    xIcon2_C = ""
                Else
                    xIcon2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon2")
                End If

                ' Period 3 uses the same five columns with suffix 3, written to the matching _C
                ' fields.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day3")) = True Then
                    xDay3_C = ""
                Else
                    xDay3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx3")) = True Then
                    xWx3_C = ""
                Else
                    xWx3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF3")) = True Then
                    xTempF3_C = ""
                Else
                    xTempF3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time3")) = True Then
                    xTime3_C = ""
                Else
                    xTime3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon3")) = True Then
                    xIcon3_C = ""
                Else
                    xIcon3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon3")
                End If

                ' Period 4 follows the same order: day, weather, Fahrenheit, time, icon.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day4")) = True Then
                    xDay4_C = ""
                Else
                    xDay4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx4")) = True Then
                    xWx4_C = ""
                Else
                    xWx4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF4")) = True Then
                    xTempF4_C = ""
                Else
                    xTempF4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time4")) = True Then
                    xTime4_C = ""
                Else
                    xTime4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon4")) = True Then
                    xIcon4_C = ""
                Else
                    xIcon4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon4")
                End If

                ' Period 5 follows the same order. A field for any column that was null in this
                ' row is set to an empty string, not left unchanged.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day5")) = True Then
                    xDay5_C = ""
                Else
                    xDay5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx5")) = True Then
                    xWx5_C = ""
                Else
                    xWx5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF5")) = True Then
                    xTempF5_C = ""
                Else
                    xTempF5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time5")) = True Then
                    xTime5_C = ""
                Else
                    xTime5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon5")) = True Then
                    xIcon5_C = ""
                Else
                    xIcon5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon5")
                End If

                ' Period 6 follows the same pattern. Only Rows(0) is ever indexed, which is safe
                ' here because the enclosing check guarantees at least one row.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day6")) = True Then
                    xDay6_C = ""
                Else
                    xDay6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx6")) = True Then
                    xWx6_C = ""
                Else
                    xWx6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF6")) = True Then
                    xTempF6_C = ""
                Else
                    xTempF6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time6")) = True Then
                    xTime6_C = ""
                Else
                    xTime6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon6")) = True Then
                    xIcon6_C = ""
                Else
                    xIcon6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon6")
                End If

                ' Period 7 is the last period the query returns. No column beyond suffix 7 is
                ' selected, so adding a period means changing both the SELECT list and these
                ' blocks.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day7")) = True Then
                    xDay7_C = ""
                Else
                    xDay7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx7")) = True Then
                    xWx7_C = ""
                Else
                    xWx7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF7")) = True Then
                    xTempF7_C = ""
                Else
                    xTempF7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time7")) = True Then
                    xTime7_C = ""
                Else
                    xTime7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon7")) = True Then
                    xIcon7_C = ""
                Else
                    xIcon7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon7")
                End If

                ' The Celsius values for all seven periods are read together after the other
                ' columns. Each assignment is independent, so this order changes nothing on
                ' success. On a conversion failure, though, every non-Celsius field will already
                ' have been updated before any Celsius field.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC1")) = True Then
                    xTempC1_C = ""
                Else
                    xTempC1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC2")) = True Then
                    xTempC2_C = ""
                Else
                    xTempC2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC3")) = True Then
                    xTempC3_C = ""
                Else
                    xTempC3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC4")) = True Then
                    xTempC4_C = ""
                Else
                    xTempC4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC5")) = True Then
                    xTempC5_C = ""
                Else
                    xTempC5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC6")) = True Then
                    xTempC6_C = ""
                Else
                    xTempC6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                ' TempC7 is the last column handled. After it, all 42 fields reflect the one row,
                ' each as its value or an empty string.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC7")) = True Then
                    xTempC7_C = ""
                Else
                    xTempC7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC7")
                End If

            End If
            ' Close is reached only when everything above succeeded. Because Fill has already
            ' closed the connection, this call finds it closed, and closing a closed SqlConnection
            ' has no effect.
            sqlConnection1.Close()
        Catch ex As System.Exception
            ' Close is repeated here for the failure path. An exception from Fill, such as a bad
            ' connection string or a timeout, skips the Close in the Try block.
            sqlConnection1.Close()
            ' The message is written to standard output as well as to the status log below.
            Console.WriteLine(ex.Message)
            ' The function name and message go into shared form fields rather than local
            ' variables. They therefore keep these values after the call, until the next writer
            ' overwrites them.
            xFunctionName = "Get3HourForecasts_C"
            ' The message gets a fixed prefix; for example, an exception whose message is "Timeout
            ' expired" produces the value "Error: Timeout expired".
            xValue = "Error: " & ex.Message
            ' The exception is handled here and not rethrown, so the caller always returns
            ' normally, with the _C fields in whatever state the failure left them.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
