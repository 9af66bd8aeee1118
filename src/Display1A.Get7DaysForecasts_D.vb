' Loads a seven-day forecast for one zip code from the WeatherData table and copies it into
' form-level fields ending in _D. Each day gets one field apiece for the day label, weather text,
' Fahrenheit high and low, Celsius high and low, and icon. The routine builds a parameterized
' query keyed on xWeatherZipCode4, fills a DataSet through a SqlDataAdapter, then reads the first
' returned row column by column, turning database nulls into empty strings. Nothing is returned,
' so any code that displays these fields has to run after this routine. Failures are reported
' through Main.UpdateStatusLog rather than thrown to the caller.
Imports System
Imports System.IO.Ports
Imports System.IO.File
Imports System.Data
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Security.Cryptography
Imports Dart.PowerTCP.Ftp
Imports Dart.PowerTCP.Sockets
Imports Dart.PowerTCP.Tcp
Imports Dart.PowerTCP.Zip
Imports Dart.PowerTCP.Zip.Compression

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

#Region "---------------------------- 7 Days Forecasts Data for Displaying ----------------------------"

    ''' <summary>
    ''' Takes no arguments and returns nothing. The zip code comes in through xWeatherZipCode4 and
    ''' every result goes out through the xForecast..._D fields, so the caller sets the zip first
    ''' and reads the fields afterwards. Every exception is caught and logged inside, so the call
    ''' itself gives the caller no sign of success or failure.
    ''' </summary>
    Private Sub Get7DaysForecasts_D()
        ' The connection is created but not opened here. Fill opens a closed connection itself and
        ' returns it to the closed state when it finishes.
        Dim connectionString As String = My.Settings.ixsaVexConnectionString
        Dim connection As New SqlConnection(connectionString)
        Try
            ' All 49 columns for the seven days come back in one query, seven per day, so a single
            ' round trip covers the whole forecast. Each column named here must exist in
            ' WeatherData, or Fill throws and the catch block below handles it.
            Dim sqlString As String = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1," & _
                                    " ForecastHiC1, ForecastLoC1, ForecastIcon1," & _
                                    " ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2," & _
                                    " ForecastHiC2, ForecastLoC2, ForecastIcon2," & _
                                    " ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3," & _
                                    " ForecastHiC3, ForecastLoC3, ForecastIcon3," & _
                                    " ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4," & _
                                    " ForecastHiC4, ForecastLoC4, ForecastIcon4," & _
                                    " ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5," & _
                                    " ForecastHiC5, ForecastLoC5, ForecastIcon5," & _
                                    " ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6," & _
                                    " ForecastHiC6, ForecastLoC6, ForecastIcon6," & _
                                    " ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7," & _
                                    " ForecastHiC7, ForecastLoC7, ForecastIcon7" & _
                                    " FROM WeatherData WHERE Zip = @Zip"

            ' The adapter holds the SQL text and connection in its SelectCommand, which is where
            ' the @Zip parameter gets attached on the next line.
            Dim daForecasts As New SqlDataAdapter(sqlString, connection)
            ' The zip is passed as a parameter rather than pasted into the SQL text. When
            ' xWeatherZipCode4 is Nothing, the If operator substitutes the literal instead,
            ' because a parameter whose value is Nothing is not sent and the command would fail
            ' for a missing @Zip.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            Dim dsForecasts As New DataSet
            ' The DataTable is named "daForecasts" inside the DataSet, and every later lookup uses
            ' that exact name. If the names disagree, Tables returns Nothing, the first Rows
            ' access throws, and the catch block logs it.
            daForecasts.Fill(dsForecasts, "daForecasts")

            ' The row count alone decides whether anything is copied. With zero matching rows the
            ' block is skipped, and every _D field keeps the value it held before the call, so
            ' data from an earlier run stays in place.
            Dim ctr As Int32 = dsForecasts.Tables("daForecasts").Rows.Count
            ' With more than one matching row only Rows(0) is read. The query has no ORDER BY, so
            ' which row comes first is up to the database.
            If ctr <> 0 Then
                'DAY-1
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay1")) = True Then
                    ' A database null becomes an empty string, so the field never holds
                    ' DBNull.Value. For example, a NULL ForecastDay1 leaves xForecastDay1_D as ""
                    ' instead of a DBNull object.
                    xForecastDay1_D = ""
                Else
                    ' Non-null values are assigned straight from the row, with no explicit
                    ' conversion in this code.
                    xForecastDay1_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay1")
                End If
                ' Each column has its own null test, so a null in one column leaves the others
                ' untouched. A day can therefore end up with weather text but an empty Fahrenheit
                ' high.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx1")) = True Then
                    xForecastWx1_D = ""
                Else
                    xForecastWx1_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx1")
                End If
                ' Fahrenheit values are copied as stored. The Celsius fields are filled later from
                ' their own columns, not computed from these.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF1")) = True Then
                    xForecastHiF1_D = ""
                Else
                    xForecastHiF1_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF1")) = True Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon1")) = True Then
                    ' A null icon column leaves xForecastIcon1_D empty, the same as the text
                    ' fields.
                    xForecastIcon1_D = ""
                Else
                    xForecastIcon1_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon1")
                End If
                'DAY-2
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay2")) = True Then
                    ' Days 2 to 7 repeat the day-1 pattern, with the column suffix matching the
                    ' day number. The names are written out rather than built in a loop, so a new
                    ' per-day column must be added to the SELECT list and to every day's block.
                    xForecastDay2_D = ""
                Else
                    xForecastDay2_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx2")) = True Then
                    xForecastWx2_D = ""
                Else
                    xForecastWx2_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF2")) = True Then
                    xForecastHiF2_D = ""
                Else
                    xForecastHiF2_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF2")) = True Then
                    xForecastLoF2_D = ""
                Else
                    xForecastLoF2_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon2")) = True Then
                    xForecastIcon2_D = ""
                Else
                    xForecastIcon2_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon2")
                End If
                'DAY-3
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay3")) = True Then
                    xForecastDay3_D = ""
                Else
                    xForecastDay3_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx3")) = True Then
                    xForecastWx3_D = ""
                Else
                    xForecastWx3_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF3")) = True Then
                    xForecastHiF3_D = ""
                Else
                    xForecastHiF3_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF3")) = True Then
                    xForecastLoF3_D = ""
                Else
                    xForecastLoF3_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon3")) = True Then
                    xForecastIcon3_D = ""
                Else
                    xForecastIcon3_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon3")
                End If
                'DAY-4
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay4")) = True Then
                    ' Day 4 follows the same five-field order as the other days: label, weather
                    ' text, Fahrenheit high, Fahrenheit low, icon.
                    xForecastDay4_D = ""
                Else
                    xForecastDay4_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx4")) = True Then
                    xForecastWx4_D = ""
                Else
                    xForecastWx4_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF4")) = True Then
                    xForecastHiF4_D = ""
                Else
                    xForecastHiF4_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF4")) = True Then
                    xForecastLoF4_D = ""
                Else
                    xForecastLoF4_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon4")) = True Then
                    xForecastIcon4_D = ""
                Else
                    xForecastIcon4_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon4")
                End If
                'DAY-5
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay5")) = True Then
                    xForecastDay5_D = ""
                Else
                    xForecastDay5_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx5")) = True Then
                    xForecastWx5_D = ""
                Else
                    xForecastWx5_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF5")) = True Then
                    xForecastHiF5_D = ""
                Else
                    xForecastHiF5_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF5")) = True Then
                    xForecastLoF5_D = ""
                Else
                    xForecastLoF5_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon5")) = True Then
                    xForecastIcon5_D = ""
                Else
                    xForecastIcon5_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon5")
                End If
                'DAY-6
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay6")) = True Then
                    xForecastDay6_D = ""
                Else
                    xForecastDay6_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx6")) = True Then
                    xForecastWx6_D = ""
                Else
                    xForecastWx6_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF6")) = True Then
                    xForecastHiF6_D = ""
                Else
                    xForecastHiF6_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF6")) = True Then
                    xForecastLoF6_D = ""
                Else
                    xForecastLoF6_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon6")) = True Then
                    xForecastIcon6_D = ""
                Else
                    xForecastIcon6_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon6")
                End If
                'DAY-7
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay7")) = True Then
                    ' Day 7 is the last block of this first pass. A column name used here but
                    ' absent from the SELECT list only fails at run time, as an ArgumentException
                    ' from the row indexer, which the catch block logs.
                    xForecastDay7_D = ""
                Else
                    xForecastDay7_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx7")) = True Then
                    xForecastWx7_D = ""
                Else
                    xForecastWx7_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF7")) = True Then
                    xForecastHiF7_D = ""
                Else
                    xForecastHiF7_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF7")) = True Then
                    xForecastLoF7_D = ""
                Else
                    xForecastLoF7_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon7")) = True Then
                    xForecastIcon7_D = ""
                Else
                    xForecastIcon7_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon7")
                End If

                '#### CELCIUS FOR DAY-1 to DAY-7 #####
                'DAY-1
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC1")) = True Then
                    ' Celsius highs and lows are handled in a second pass after all Fahrenheit and
                    ' icon fields. Each assignment reads only its own column and sets only its own
                    ' field, so the order of the two passes does not affect the results.
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC1")) = True Then
                    xForecastLoC1_D = ""
                Else
                    xForecastLoC1_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If
                'DAY-2
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC2")) = True Then
                    xForecastHiC2_D = ""
                Else
                    ' Same null rule as the Fahrenheit fields. For example, if ForecastHiC2 is
                    ' NULL but ForecastHiF2 holds a value, only xForecastHiC2_D becomes "".
                    xForecastHiC2_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC2")) = True Then
                    xForecastLoC2_D = ""
                Else
                    xForecastLoC2_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC2")
                End If
                'DAY-3
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC3")) = True Then
                    xForecastHiC3_D = ""
                Else
                    xForecastHiC3_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC3")) = True Then
                    xForecastLoC3_D = ""
                Else
                    xForecastLoC3_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC3")
                End If
                'DAY-4
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC4")) = True Then
                    xForecastHiC4_D = ""
                Else
                    xForecastHiC4_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC4")) = True Then
                    xForecastLoC4_D = ""
                Else
                    xForecastLoC4_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC4")
                End If
                'DAY-5
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC5")) = True Then
                    xForecastHiC5_D = ""
                Else
                    xForecastHiC5_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC5")) = True Then
                    xForecastLoC5_D = ""
                Else
                    xForecastLoC5_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC5")
                End If
                'DAY-6
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC6")) = True Then
                    xForecastHiC6_D = ""
                Else
                    xForecastHiC6_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC6")) = True Then
                    xForecastLoC6_D = ""
                Else
                    xForecastLoC6_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC6")
                End If
                'DAY-7
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC7")) = True Then
                    xForecastHiC7_D = ""
                Else
                    xForecastHiC7_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC7")
                End If
                ' These are the last two Celsius columns read. Once this block finishes, all 49
                ' fields reflect the first returned row.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC7")) = True Then
                    xForecastLoC7_D = ""
                Else
                    xForecastLoC7_D = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC7")
                End If

            End If
            ' The connection is closed on the normal path before leaving the Try block.
            connection.Close()
        Catch ex As Exception
            ' Any exception ends up here: a failed connection, a query error, or a missing table
            ' or column. Fields assigned before the failing line keep their new values and the
            ' rest keep their old ones, so after an error the _D fields can mix this zip's
            ' forecast with older data.
            connection.Close()
            ' The message goes to the console as well as to the status log below.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are shared fields rather than locals. They are set just
            ' before the call so Main.UpdateStatusLog receives the routine name and the prefixed
            ' message, and any other code reading them afterwards sees these same values.
            xFunctionName = "Get7DaysForecasts_D"
            ' For example, an exception whose message is "Timeout expired" produces the value
            ' "Error: Timeout expired".
            xValue = "Error: " & ex.Message
            ' The exception is not rethrown after logging, so control returns normally to whoever
            ' called this routine.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

#End Region

End Class
