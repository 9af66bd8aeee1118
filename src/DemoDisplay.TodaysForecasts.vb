' Reads weather readings for up to four zip codes from the WeatherData table into form fields,
' with one method per slot, A to D. Each method takes its zip from xWeatherZipCode1 to 4 and runs
' the same parameterized SELECT through a SqlDataAdapter. It then copies eleven columns of the
' first returned row into the fields ending in its slot letter, turning database NULLs into empty
' strings. The methods write disjoint sets of fields and share only xFunctionName and xValue,
' which carry the method name and message to Main.UpdateStatusLog when a step throws. Any subset
' of them can therefore be called in any order.
Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the _A fields from the WeatherData row for xWeatherZipCode1. Nothing is returned, so
    ''' results live only in the fields. A missing row or an error leaves some or all of those
    ''' fields holding whatever they held before the call.
    ''' </summary>
    Private Sub GetTodaysForecasts_A()

        'SELECT Weather Data
        Dim vrConnectionString As String = My.Settings.ixsaVexConnectionString
        ' The connection is created closed and is never opened here; Fill opens it for the query
        ' and closes it again when it was the one that opened it.
        Dim vrConnection As New System.Data.SqlClient.SqlConnection(vrConnectionString)

        Try
            Dim vrSqlStatement As String
            ' Every column named here is read back by name below. Dropping one from this list
            ' makes its Item lookup throw, which sends control to the Catch block after the
            ' earlier fields have already been updated.
            vrSqlStatement = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"

            Dim daForecasts As New System.Data.SqlClient.SqlDataAdapter(vrSqlStatement, vrConnection)
            ' If() replaces a Nothing zip with an empty string so the parameter always carries a
            ' value; a parameter left at Nothing is not sent, and the query would fail for a
            ' missing @Zip. The zip travels as a parameter and is never placed in the SQL text.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            Dim dtsForecasts As New DataSet

            ' The result table is named daForecasts, and every Tables lookup below uses that exact
            ' name. If one is renamed without the other, Tables returns Nothing and the next
            ' member access throws.
            daForecasts.Fill(dtsForecasts, "daForecasts")

            Dim vrDataRowCount As Integer
            vrDataRowCount = dtsForecasts.Tables("daForecasts").Rows.Count

            ' With no row for the zip, the method skips all copying, so the _A fields keep their
            ' previous values rather than being cleared.
            If vrDataRowCount = 0 Then
                'DO NOTHING
            Else
                'TempF
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("TempF")) Then
                    ' A NULL column becomes an empty string, so readers of the field see "" rather
                    ' than DBNull for a missing reading.
                    xTempF_A = ""
                Else
                    ' Only the first row is read. If several rows share the zip, the query has no
                    ' ORDER BY, so which one comes first is up to the server. Example: a TempF of
                    ' 72 with a NULL TempC leaves xTempF_A holding 72, converted implicitly to the
                    ' field's type, and xTempC_A holding "".
                    xTempF_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("TempF")
                End If

                'TempC
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("TempC")) Then
                    xTempC_A = ""
                Else
                    xTempC_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("TempC")
                End If

                'Wx
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("Wx")) Then
                    xWx_A = ""
                Else
                    xWx_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("Wx")
                End If

                'Icon
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("Icon")) Then
                    xIcon_A = ""
                Else
                    xIcon_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("Icon")
                End If

                'RelativeHumidity
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) Then
                    xRelativeHumidity_A = ""
                Else
                    xRelativeHumidity_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("RelativeHumidity")
                End If

                'WindSpeedMPH
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) Then
                    xWindSpeedMPH_A = ""
                Else
                    xWindSpeedMPH_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")
                End If

                'WindDirectionEng
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) Then
                    xWindDirectionEng_A = ""
                Else
                    xWindDirectionEng_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("WindDirectionEng")
                End If

                'ForecastHiF1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                'ForecastHiC1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                'ForecastLoF1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                'ForecastLoC1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_A = ""
                Else
                    ' The fields are assigned one at a time, so an exception on any earlier column
                    ' stops the sequence and leaves this and the other later fields with their old
                    ' values.
                    xForecastLoC1_A = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If
            End If

            'Close connection.
            vrConnection.Close()
        Catch ex As Exception
            'Close connection.
            vrConnection.Close()

            'Log any error.
            System.Console.WriteLine(ex.Message)

            'Log the error.
            xFunctionName = "GetTodaysForecasts_A"
            ' xFunctionName and xValue are shared form fields, so the name and the "Error:
            ' "-prefixed message are set immediately before the log call that receives them. The
            ' exception is swallowed and the method returns normally.
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same query and null handling as GetTodaysForecasts_A, but the zip comes from
    ''' xWeatherZipCode2 and the results go to the _B fields. A change to the column list or table
    ''' name must be repeated in all four methods to keep the slots alike.
    ''' </summary>
    Private Sub GetTodaysForecasts_B()

        'SELECT Weather Data
        Dim vrConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim vrConnection As New System.Data.SqlClient.SqlConnection(vrConnectionString)

        Try
            Dim vrSqlStatement As String
            vrSqlStatement = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"

            Dim daForecasts As New System.Data.SqlClient.SqlDataAdapter(vrSqlStatement, vrConnection)
            ' Binds the second zip slot; a Nothing value again becomes an empty string before
            ' binding.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            Dim dtsForecasts As New DataSet

            ' Each call fills a freshly created DataSet, so rows from an earlier run of this
            ' method can never be read back here.
            daForecasts.Fill(dtsForecasts, "daForecasts")

            Dim vrDataRowCount As Integer
            vrDataRowCount = dtsForecasts.Tables("daForecasts").Rows.Count

            ' Zero rows leaves every _B field as it was.
            If vrDataRowCount = 0 Then
                'DO NOTHING
            Else
                'TempF
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("TempF")) Then
                    xTempF_B = ""
                Else
                    ' Reads row 0 only, as in slot A; a non-NULL value is copied directly into the
                    ' field.
                    xTempF_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("TempF")
                End If

                'TempC
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("TempC")) Then
                    xTempC_B = ""
                Else
                    xTempC_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("TempC")
                End If

                'Wx
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("Wx")) Then
                    xWx_B = ""
                Else
                    xWx_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("Wx")
                End If

                'Icon
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("Icon")) Then
                    xIcon_B = ""
                Else
                    xIcon_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("Icon")
                End If

                'RelativeHumidity
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) Then
                    xRelativeHumidity_B = ""
                Else
                    xRelativeHumidity_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("RelativeHumidity")
                End If

                'WindSpeedMPH
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) Then
                    xWindSpeedMPH_B = ""
                Else
                    xWindSpeedMPH_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")
                End If

                'WindDirectionEng
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) Then
                    xWindDirectionEng_B = ""
                Else
                    xWindDirectionEng_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("WindDirectionEng")
                End If

                'ForecastHiF1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                'ForecastHiC1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                'ForecastLoF1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                'ForecastLoC1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_B = ""
                Else
                    ' If this last column fails to copy, the ten earlier _B fields have already
                    ' been updated from the new row.
                    xForecastLoC1_B = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If
            End If

            'Close connection.
            vrConnection.Close()
        Catch ex As Exception
            'Close connection.
            vrConnection.Close()

            'Log any error.
            System.Console.WriteLine(ex.Message)

            'Log the error.
            xFunctionName = "GetTodaysForecasts_B"
            ' The log entry names this method so that the error can be traced to slot B; the same
            ' message has already been written to the console.
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Slot C counterpart: the zip comes from xWeatherZipCode3 and the results go to the _C fields,
    ''' with the same row, NULL and error rules as the other slots.
    ''' </summary>
    Private Sub GetTodaysForecasts_C()

        'SELECT Weather Data
        Dim vrConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim vrConnection As New System.Data.SqlClient.SqlConnection(vrConnectionString)

        Try
            Dim vrSqlStatement As String
            vrSqlStatement = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"

            Dim daForecasts As New System.Data.SqlClient.SqlDataAdapter(vrSqlStatement, vrConnection)
            ' Binds xWeatherZipCode3 as @Zip, with Nothing turned into an empty string so the
            ' query still runs.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            Dim dtsForecasts As New DataSet

            daForecasts.Fill(dtsForecasts, "daForecasts")

            Dim vrDataRowCount As Integer
            vrDataRowCount = dtsForecasts.Tables("daForecasts").Rows.Count

            ' Only a non-empty result reaches the copy steps; an empty one leaves all eleven _C
            ' fields unchanged.
            If vrDataRowCount = 0 Then
                'DO NOTHING
            Else
                'TempF
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("TempF")) Then
                    xTempF_C = ""
                Else
                    ' Each column is tested with IsDBNull before its copy, so a NULL never reaches
                    ' the field, and non-NULL values are taken from the first row as returned.
                    xTempF_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("TempF")
                End If

                'TempC
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("TempC")) Then
                    xTempC_C = ""
                Else
                    xTempC_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("TempC")
                End If

                'Wx
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("Wx")) Then
                    xWx_C = ""
                Else
                    xWx_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("Wx")
                End If

                'Icon
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("Icon")) Then
                    xIcon_C = ""
                Else
                    xIcon_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("Icon")
                End If

                'RelativeHumidity
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) Then
                    xRelativeHumidity_C = ""
                Else
                    xRelativeHumidity_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("RelativeHumidity")
                End If

                'WindSpeedMPH
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) Then
                    xWindSpeedMPH_C = ""
                Else
                    xWindSpeedMPH_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")
                End If

                'WindDirectionEng
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) Then
                    xWindDirectionEng_C = ""
                Else
                    xWindDirectionEng_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("WindDirectionEng")
                End If

                'ForecastHiF1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                'ForecastHiC1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_C = ""
                Else
                    xForecastHiC1_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                'ForecastLoF1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                'ForecastLoC1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If
            End If

            'Close connection.
            vrConnection.Close()
        Catch ex As Exception
            'Close connection.
            vrConnection.Close()

            'Log any error.
            System.Console.WriteLine(ex.Message)

            'Log the error.
            xFunctionName = "GetTodaysForecasts_C"
            ' The method name and error text go through the shared fields to Main.UpdateStatusLog.
            ' No exception leaves this method, so a caller cannot tell from the call itself that
            ' slot C failed.
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Slot D counterpart: reads xWeatherZipCode4 into the _D fields, following the same steps and
    ''' edge cases as the other three.
    ''' </summary>
    Private Sub GetTodaysForecasts_D()

        'SELECT Weather Data
        Dim vrConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim vrConnection As New System.Data.SqlClient.SqlConnection(vrConnectionString)

        Try
            Dim vrSqlStatement As String
            vrSqlStatement = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"

            Dim daForecasts As New System.Data.SqlClient.SqlDataAdapter(vrSqlStatement, vrConnection)
            ' Binds the fourth zip slot as @Zip; an empty or Nothing zip still produces a query
            ' that runs.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            Dim dtsForecasts As New DataSet

            daForecasts.Fill(dtsForecasts, "daForecasts")

            Dim vrDataRowCount As Integer
            vrDataRowCount = dtsForecasts.Tables("daForecasts").Rows.Count

            ' No matching row leaves the _D fields at their earlier values.
            If vrDataRowCount = 0 Then
                'DO NOTHING
            Else
                'TempF
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("TempF")) Then
                    xTempF_D = ""
                Else
                    ' Example: a row whose TempF is NULL sets xTempF_D to "", while a row with a
                    ' value copies that value in, apart from implicit conversion to the field's
                    ' type.
                    xTempF_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("TempF")
                End If

                'TempC
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("TempC")) Then
                    xTempC_D = ""
                Else
                    xTempC_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("TempC")
                End If

                'Wx
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("Wx")) Then
                    xWx_D = ""
                Else
                    xWx_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("Wx")
                End If

                'Icon
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("Icon")) Then
                    xIcon_D = ""
                Else
                    xIcon_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("Icon")
                End If

                'RelativeHumidity
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) Then
                    xRelativeHumidity_D = ""
                Else
                    xRelativeHumidity_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("RelativeHumidity")
                End If

                'WindSpeedMPH
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) Then
                    xWindSpeedMPH_D = ""
                Else
                    xWindSpeedMPH_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")
                End If

                'WindDirectionEng
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) Then
                    xWindDirectionEng_D = ""
                Else
                    xWindDirectionEng_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("WindDirectionEng")
                End If

                'ForecastHiF1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_D = ""
                Else
                    xForecastHiF1_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                'ForecastHiC1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                'ForecastLoF1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                'ForecastLoC1
                If IsDBNull(dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_D = ""
                Else
                    ' This is the last of the eleven copies for slot D. All of them come from the
                    ' same first row, so on success the fields describe one record.
                    xForecastLoC1_D = dtsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If
            End If

            'Close connection.
            vrConnection.Close()
        Catch ex As Exception
            'Close connection.
            vrConnection.Close()

            'Log any error.
            System.Console.WriteLine(ex.Message)

            'Log the error.
            xFunctionName = "GetTodaysForecasts_D"
            xValue = "Error: " & ex.Message
            ' Reports under the name GetTodaysForecasts_D and returns normally, leaving any _D
            ' fields not yet assigned at their old values.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
