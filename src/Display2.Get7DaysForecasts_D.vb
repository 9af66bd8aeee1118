' Reads one row of seven-day forecast data for the current weather zip code from the WeatherData
' table and copies each column into a string field of Display2 for other code in the form to use.
' The single routine builds a parameterised query and lets a SqlDataAdapter fill a DataSet. It
' then copies every column of the first returned row to its matching field, turning database nulls
' into empty strings. The zip code comes from the shared field xWeatherZipCode4, so that field
' must be set before the routine runs for the right row to load. Failures are sent to the Main
' form's status log instead of being thrown to the caller.
Imports System.Data.SqlClient


Partial Public Class Display2
    Inherits System.Windows.Forms.Form

#Region " Private Variables "


#End Region

#Region " 7 Day Forecasts "

    ''' <summary>
    ''' Runs synchronously, so the database round trip blocks its caller until the query finishes.
    ''' When a row matches, all 49 forecast fields are set. These are seven values per day for seven
    ''' days: day name, weather text, Fahrenheit high and low, Celsius high and low, and icon.
    ''' </summary>
    Private Sub Get7DaysForecasts_D()
        'Intent:   Query the forecast data for the weather zip code and populate the 7 Day Forecasts.
        Dim xConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim xSqlString As String

        ' The connection is created but never opened here. SqlDataAdapter.Fill opens a closed
        ' connection itself and closes it again when done, so it is already closed by the time
        ' either explicit Close call runs.
        Dim xDBConnection As New SqlConnection(xConnectionString)

        Try
            ' Every column name in this list must match an indexer string used below. Reading a
            ' column that is not in the result table throws, which sends control to the Catch and
            ' leaves later fields unset.
            xSqlString = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip"
            Dim xDBAdapter As New SqlDataAdapter(xSqlString, xDBConnection)
            ' Binding the zip as a parameter keeps its text out of the SQL string. If
            ' xWeatherZipCode4 is Nothing, the If operator substitutes an empty string, so the
            ' query still runs. It then matches only rows whose Zip is empty, which leads to the
            ' zero-row branch when there are none. AddWithValue infers the parameter type from the
            ' String value.
            xDBAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, String.Empty))
            Dim xDataSet As New DataSet
            ' Fill places the result in a table named daForecasts inside the DataSet. That name is
            ' only a local key for the lookups below and need not match the database table name.
            xDBAdapter.Fill(xDataSet, "daForecasts")

            ' Several rows can come back if WeatherData holds more than one row for the same zip.
            ' Only Rows(0) is read, and with no ORDER BY in the query, which row comes first
            ' depends on the server.
            Dim xRowCount As Integer = xDataSet.Tables("daForecasts").Rows.Count

            ' When nothing matches, no field is touched. All 49 keep whatever values an earlier
            ' call left in them instead of being cleared, so a caller that wants blanks for an
            ' unknown zip has to reset them itself.
            If xRowCount <> 0 Then
                ' Every column follows the same pattern: DBNull becomes String.Empty, and anything
                ' else goes through CStr. A null ForecastDay1 therefore yields an empty
                ' xForecastDay1_D, never Nothing.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay1")) Then
                    xForecastDay1_D = String.Empty
                Else
                    xForecastDay1_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay1"))
                End If

                ' The weather description is copied exactly as stored, with no trimming or length
                ' limit applied.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx1")) Then
                    xForecastWx1_D = String.Empty
                Else
                    xForecastWx1_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx1"))
                End If

                ' Temperatures are also kept as strings. A numeric column holding 72 becomes "72",
                ' and a value such as 21.5 is formatted by CStr using the current culture, which
                ' may print a comma in place of the point.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_D = String.Empty
                Else
                    xForecastHiF1_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF1"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_D = String.Empty
                Else
                    xForecastLoF1_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF1"))
                End If

                ' The icon value is kept as plain text. Whatever reads xForecastIcon1_D decides
                ' how it maps to an image.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon1")) Then
                    xForecastIcon1_D = String.Empty
                Else
                    xForecastIcon1_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon1"))
                End If

                ' Days 2 through 7 repeat the day 1 block with only the numeric suffix changed.
                ' Adding or removing a column means changing the SELECT list, the matching block
                ' here and the field it writes, all together.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay2")) Then
                    xForecastDay2_D = String.Empty
                Else
                    xForecastDay2_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay2"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx2")) Then
                    xForecastWx2_D = String.Empty
                Else
                    xForecastWx2_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx2"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF2")) Then
                    xForecastHiF2_D = String.Empty
                Else
                    xForecastHiF2_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF2"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF2")) Then
                    xForecastLoF2_D = String.Empty
                Else
                    xForecastLoF2_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF2"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon2")) Then
                    xForecastIcon2_D = String.Empty
                Else
                    xForecastIcon2_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon2"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay3")) Then
                    xForecastDay3_D = String.Empty
                Else
                    xForecastDay3_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay3"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx3")) Then
                    xForecastWx3_D = String.Empty
                Else
                    xForecastWx3_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx3"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF3")) Then
                    xForecastHiF3_D = String.Empty
                Else
                    xForecastHiF3_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF3"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF3")) Then
                    xForecastLoF3_D = String.Empty
                Else
                    xForecastLoF3_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF3"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon3")) Then
                    xForecastIcon3_D = String.Empty
                Else
                    xForecastIcon3_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon3"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay4")) Then
                    xForecastDay4_D = String.Empty
                Else
                    xForecastDay4_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay4"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx4")) Then
                    xForecastWx4_D = String.Empty
                Else
                    xForecastWx4_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx4"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF4")) Then
                    xForecastHiF4_D = String.Empty
                Else
                    xForecastHiF4_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF4"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF4")) Then
                    xForecastLoF4_D = String.Empty
                Else
                    xForecastLoF4_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF4"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon4")) Then
                    xForecastIcon4_D = String.Empty
                Else
                    xForecastIcon4_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon4"))
                End If

                ' An empty string from a null column is indistinguishable from a column that
                ' really holds empty text, so readers of these fields cannot tell the two cases
                ' apart.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay5")) Then
                    xForecastDay5_D = String.Empty
                Else
                    xForecastDay5_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay5"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx5")) Then
                    xForecastWx5_D = String.Empty
                Else
                    xForecastWx5_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx5"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF5")) Then
                    xForecastHiF5_D = String.Empty
                Else
                    xForecastHiF5_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF5"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF5")) Then
                    xForecastLoF5_D = String.Empty
                Else
                    xForecastLoF5_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF5"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon5")) Then
                    xForecastIcon5_D = String.Empty
                Else
                    xForecastIcon5_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon5"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay6")) Then
                    xForecastDay6_D = String.Empty
                Else
                    xForecastDay6_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay6"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx6")) Then
                    xForecastWx6_D = String.Empty
                Else
                    xForecastWx6_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx6"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF6")) Then
                    xForecastHiF6_D = String.Empty
                Else
                    xForecastHiF6_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF6"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF6")) Then
                    xForecastLoF6_D = String.Empty
                Else
                    xForecastLoF6_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF6"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon6")) Then
                    xForecastIcon6_D = String.Empty
                Else
                    xForecastIcon6_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon6"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay7")) Then
                    xForecastDay7_D = String.Empty
                Else
                    xForecastDay7_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay7"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx7")) Then
                    xForecastWx7_D = String.Empty
                Else
                    xForecastWx7_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx7"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF7")) Then
                    xForecastHiF7_D = String.Empty
                Else
                    xForecastHiF7_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF7"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF7")) Then
                    xForecastLoF7_D = String.Empty
                Else
                    xForecastLoF7_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF7"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon7")) Then
                    xForecastIcon7_D = String.Empty
                Else
                    xForecastIcon7_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon7"))
                End If

                ' The Celsius highs and lows for all seven days are read here, after every
                ' Fahrenheit and icon block, not beside each day. The order has no effect on the
                ' result because each assignment stands alone, but day 1's Celsius fields are
                ' found here.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    xForecastHiC1_D = String.Empty
                Else
                    xForecastHiC1_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC1"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_D = String.Empty
                Else
                    xForecastLoC1_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC1"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC2")) Then
                    xForecastHiC2_D = String.Empty
                Else
                    xForecastHiC2_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC2"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC2")) Then
                    xForecastLoC2_D = String.Empty
                Else
                    xForecastLoC2_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC2"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC3")) Then
                    xForecastHiC3_D = String.Empty
                Else
                    xForecastHiC3_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC3"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC3")) Then
                    xForecastLoC3_D = String.Empty
                Else
                    xForecastLoC3_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC3"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC4")) Then
                    xForecastHiC4_D = String.Empty
                Else
                    xForecastHiC4_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC4"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC4")) Then
                    xForecastLoC4_D = String.Empty
                Else
                    xForecastLoC4_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC4"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC5")) Then
                    xForecastHiC5_D = String.Empty
                Else
                    xForecastHiC5_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC5"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC5")) Then
                    xForecastLoC5_D = String.Empty
                Else
                    xForecastLoC5_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC5"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC6")) Then
                    xForecastHiC6_D = String.Empty
                Else
                    xForecastHiC6_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC6"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC6")) Then
                    xForecastLoC6_D = String.Empty
                Else
                    xForecastLoC6_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC6"))
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC7")) Then
                    xForecastHiC7_D = String.Empty
                Else
                    xForecastHiC7_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC7"))
                End If

                ' After this block all 49 fields come from the same row. That holds only when the
                ' routine finishes without an exception: a failure partway through, such as a CStr
                ' conversion error, leaves earlier fields updated and later ones holding older
                ' values.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC7")) Then
                    xForecastLoC7_D = String.Empty
                Else
                    xForecastLoC7_D = CStr(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC7"))
                End If

            End If

            ' Reached on success, including the zero-row case. Fill has already closed the
            ' connection by this point, and Close on a closed SqlConnection does nothing, so this
            ' call changes nothing.
            xDBConnection.Close()

        Catch Excep As Exception
            ' Because Close does nothing on an already closed connection, this line runs without
            ' further error whether the failure came from Fill or from the row reads after it.
            xDBConnection.Close()
            ' Console output is seen only when the process has a console or a debugger capturing
            ' it. The status log call below is the record the application itself keeps.
            Console.WriteLine(Excep.Message)

            ' xFunctionName and xValue are form-level fields used as the arguments for the log
            ' call. They are overwritten here and keep these values after the routine returns.
            xFunctionName = "Get7DaysForecasts_D"
            xValue = "Error: " & Excep.Message
            ' Logging goes through the default instance of the Main form, and the exception stops
            ' here. The caller therefore cannot tell a failed load from a zip with no row, and in
            ' both cases the forecast fields may still hold values from an earlier call.
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub


#End Region


End Class
