' Loads the current conditions and today's forecast high and low for four configured ZIP codes
' from the WeatherData table into form-level string fields, one method per ZIP and one field set
' per suffix _A to _D. Each method runs the same parameterised query, reads only the first
' returned row, and copies each column into its field, turning database nulls into empty strings.
' The methods share no state with each other apart from xFunctionName and xValue, which are used
' only for error reporting, so they can be called in any order. If a query returns no row or
' fails, the fields of that set keep whatever values they held before.
Imports System.Data.SqlClient
Imports System.Globalization.DateTimeFormatInfo
Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

#Region "Get Today's Forecasts"
    ''' <summary>
    ''' Fills the _A field set from the WeatherData row whose Zip equals xWeatherZipCode1; the other
    ''' three methods repeat this body for their own ZIP and suffix, so a change to the query or
    ''' column handling must be made in all four.
    ''' </summary>
    Private Sub GetTodaysForecasts_A()
        ' The connection is never opened explicitly: SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when done, so the later Close calls act on a closed
        ' connection, which SqlConnection permits.
        Dim myConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim objConnection As New System.Data.SqlClient.SqlConnection(myConnectionString)

        Try
            ' Every column named in this SELECT is later read back by name through Item, so
            ' renaming or dropping one here makes that lookup throw, which lands in the Catch and
            ' stops the remaining fields from being updated.
            Dim daForecasts As New System.Data.SqlClient.SqlDataAdapter("SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip", objConnection)
            ' A Nothing ZIP is sent as an empty string, so the query compares Zip against ""
            ' instead of receiving a null parameter value.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))

            Dim objDataSet As New DataSet
            ' The result table is named "daForecasts", and every lookup below uses that exact
            ' name, so both must change together.
            daForecasts.Fill(objDataSet, "daForecasts")

            Dim rCount As Integer = objDataSet.Tables("daForecasts").Rows.Count

            ' When no row matches, for example an unknown ZIP, nothing is assigned and the _A
            ' fields keep their previous values rather than being cleared.
            If rCount <> 0 Then

                ' The DBNull test comes first because CStr on a DBNull value throws
                ' InvalidCastException; with the test, a null TempF simply becomes "" and the
                ' remaining columns are still read.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF")) = True Then
                    xTempF_A = ""
                Else
                    ' CStr turns the stored value into display text, so a TempF of 72 becomes
                    ' "72"; no rounding or unit conversion happens here.
                    xTempF_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("TempF"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC")) = True Then
                    xTempC_A = ""
                Else
                    xTempC_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("TempC"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx")) = True Then
                    xWx_A = ""
                Else
                    xWx_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("Wx"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon")) = True Then
                    xIcon_A = ""
                Else
                    xIcon_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("Icon"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) = True Then
                    xRelativeHumidity_A = ""
                Else
                    xRelativeHumidity_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_A = ""
                Else
                    xWindSpeedMPH_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) = True Then
                    xWindDirectionEng_A = ""
                Else
                    xWindDirectionEng_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng"))
                End If

                ' The Fahrenheit and Celsius highs and lows are read as separate stored columns
                ' rather than converted from each other, so the two unit fields show exactly what
                ' the table holds, even if they disagree.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1"))
                End If

            End If

            objConnection.Close()

        Catch ex As Exception
            ' Control reaches here after any failure in the Try block, including a Fill error or a
            ' failed column lookup; fields assigned before the failing step already hold new
            ' values, while later ones keep their old values.
            objConnection.Close()

            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields reused by every method, so each error
            ' overwrites them just before they are passed to the status log.
            xFunctionName = "GetTodaysForecasts_A"
            ' The logged value is the exception message prefixed with "Error: ", so a message of
            ' "Timeout expired" is logged as "Error: Timeout expired".
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the _B field set for xWeatherZipCode2, using the same query and null handling as the
    ''' _A method.
    ''' </summary>
    Private Sub GetTodaysForecasts_B()
        Dim myConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim objConnection As New System.Data.SqlClient.SqlConnection(myConnectionString)

        Try
            Dim daForecasts As New System.Data.SqlClient.SqlDataAdapter("SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip", objConnection)
            ' As in the _A method, a Nothing ZIP is sent as an empty string.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))

            Dim objDataSet As New DataSet
            daForecasts.Fill(objDataSet, "daForecasts")

            Dim rCount As Integer = objDataSet.Tables("daForecasts").Rows.Count

            ' Only Rows(0) is read; the query has no ORDER BY, so if several rows share this Zip,
            ' which one comes first is decided by the server.
            If rCount <> 0 Then

                ' The columns are read in the same order as the SELECT, and each assignment stands
                ' alone, so an exception partway through leaves this set mixed between new and old
                ' values.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF")) = True Then
                    xTempF_B = ""
                Else
                    xTempF_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("TempF"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC")) = True Then
                    xTempC_B = ""
                Else
                    xTempC_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("TempC"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx")) = True Then
                    xWx_B = ""
                Else
                    xWx_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("Wx"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon")) = True Then
                    xIcon_B = ""
                Else
                    xIcon_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("Icon"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) = True Then
                    xRelativeHumidity_B = ""
                Else
                    xRelativeHumidity_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_B = ""
                Else
                    xWindSpeedMPH_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) = True Then
                    xWindDirectionEng_B = ""
                Else
                    xWindDirectionEng_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1"))
                End If
            End If

            objConnection.Close()

        Catch ex As Exception
            ' Calling Close on a connection that Fill has already closed does nothing, so this
            ' call is harmless on every path.
            objConnection.Close()

            Console.WriteLine(ex.Message)
            ' The status log identifies the failing method only by this literal, so it must be
            ' edited whenever the method is renamed.
            xFunctionName = "GetTodaysForecasts_B"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the _C field set for xWeatherZipCode3 with the same steps as the other three methods.
    ''' </summary>
    Private Sub GetTodaysForecasts_C()
        Dim myConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim objConnection As New System.Data.SqlClient.SqlConnection(myConnectionString)

        Try
            Dim daForecasts As New System.Data.SqlClient.SqlDataAdapter("SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip", objConnection)
            ' An unset third ZIP becomes "" here, and the match then depends on whether any
            ' WeatherData row stores an empty Zip.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))

            Dim objDataSet As New DataSet
            daForecasts.Fill(objDataSet, "daForecasts")

            Dim rCount As Integer = objDataSet.Tables("daForecasts").Rows.Count

            ' With a zero count the _C fields remain as they were, so the display can keep showing
            ' data from an earlier successful read.
            If rCount <> 0 Then

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF")) = True Then
                    xTempF_C = ""
                Else
                    xTempF_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("TempF"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC")) = True Then
                    xTempC_C = ""
                Else
                    xTempC_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("TempC"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx")) = True Then
                    xWx_C = ""
                Else
                    xWx_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("Wx"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon")) = True Then
                    xIcon_C = ""
                Else
                    xIcon_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("Icon"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) = True Then
                    xRelativeHumidity_C = ""
                Else
                    xRelativeHumidity_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_C = ""
                Else
                    xWindSpeedMPH_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) = True Then
                    xWindDirectionEng_C = ""
                Else
                    xWindDirectionEng_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1"))
                End If

                ' Each null column is turned into "" on its own, so a missing Celsius high does
                ' not blank the Fahrenheit high read just above it.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                    xForecastHiC1_C = ""
                Else
                    xForecastHiC1_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1"))
                End If
            End If

            objConnection.Close()

        Catch ex As Exception
            objConnection.Close()

            Console.WriteLine(ex.Message)
            ' This label and the "Error: " message are logged through Main.UpdateStatusLog, the
            ' same path used by the other three methods.
            xFunctionName = "GetTodaysForecasts_C"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the _D field set for xWeatherZipCode4, the last of the four parallel loaders.
    ''' </summary>
    Private Sub GetTodaysForecasts_D()
        Dim myConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim objConnection As New System.Data.SqlClient.SqlConnection(myConnectionString)

        Try
            Dim daForecasts As New System.Data.SqlClient.SqlDataAdapter("SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip", objConnection)
            ' As in the other methods, a Nothing fourth ZIP is replaced by an empty string before
            ' the query runs.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))

            Dim objDataSet As New DataSet
            daForecasts.Fill(objDataSet, "daForecasts")

            Dim rCount As Integer = objDataSet.Tables("daForecasts").Rows.Count

            ' Rows.Count is the only guard before Rows(0) is used; without it an empty result
            ' would throw when the first row is indexed.
            If rCount <> 0 Then

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF")) = True Then
                    xTempF_D = ""
                Else
                    xTempF_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("TempF"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC")) = True Then
                    xTempC_D = ""
                Else
                    xTempC_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("TempC"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx")) = True Then
                    xWx_D = ""
                Else
                    xWx_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("Wx"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon")) = True Then
                    xIcon_D = ""
                Else
                    xIcon_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("Icon"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) = True Then
                    xRelativeHumidity_D = ""
                Else
                    xRelativeHumidity_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity"))
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_D = ""
                Else
                    xWindSpeedMPH_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) = True Then
                    xWindDirectionEng_D = ""
                Else
                    xWindDirectionEng_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                    xForecastHiF1_D = ""
                Else
                    xForecastHiF1_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1"))
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1"))
                End If

                ' The Celsius low is the last column read, so reaching the End If means every _D
                ' field has been refreshed from the same row.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                    xForecastLoC1_D = ""
                Else
                    xForecastLoC1_D = CStr(objDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1"))
                End If

            End If

            ' Closing here on the success path mirrors the Close in the Catch, so the connection
            ' is left closed whichever way the Try block ends.
            objConnection.Close()

        Catch ex As Exception
            objConnection.Close()

            Console.WriteLine(ex.Message)
            xFunctionName = "GetTodaysForecasts_D"
            xValue = "Error: " & ex.Message
            ' The error is written to the console as well as to the status log, and the method
            ' then returns normally, so its caller is not told that the read failed.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
#End Region

End Class
