' Reads one weather row per zip code from the WeatherData table into form-level fields for four
' slots, suffixed _A through _D. Each of the four methods runs the same routine, tied to one zip
' field (xWeatherZipCode1 to 4) and one suffix. They share no data except the connection string
' and the error fields xFunctionName and xValue, so they can run in any order. Each one fills a
' DataSet through a parameterized query, then copies the first matching row column by column, with
' database nulls turned into empty strings. Any exception is caught inside the method and passed
' to Main.UpdateStatusLog, so nothing is thrown to the caller.
Imports System.Data.SqlClient

Partial Public Class Display
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Slot A reads the row for xWeatherZipCode1 into the _A fields. Nothing is returned, so
    ''' callers must read those fields after this method finishes.
    ''' </summary>
    Private Sub GetTodaysForecasts_A()
        Dim objectConnection_weatherData As SqlConnection
        Dim xLocation_objectConnection_weatherData As String
        ' Each call builds and drops its own connection from this string.
        xLocation_objectConnection_weatherData = My.Settings.ixsaVexConnectionString
        ' Creating the SqlConnection does not open it. Fill opens a closed connection for the
        ' query and closes it again, which is why no Open call appears here.
        objectConnection_weatherData = New SqlConnection(xLocation_objectConnection_weatherData)
        Try
            Dim myCommand As String
            ' The column list here must match the names read from Rows(0) below. If a column is
            ' dropped or renamed here, the lookup throws and control goes to the Catch, after the
            ' earlier fields have already been updated.
            myCommand = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"

            Dim adapterForecasts As SqlDataAdapter = New SqlDataAdapter(myCommand, objectConnection_weatherData)
            ' If the zip field is Nothing, an empty string is sent instead, so the parameter
            ' always has a value. The query then compares Zip with that empty string like any
            ' other value. Passing the zip as a parameter keeps it out of the SQL text.
            adapterForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            Dim mySupport As DataSet = New DataSet()
            ' The result goes into a table named daForecasts in a new DataSet. Every lookup below
            ' uses that same name, so renaming it in one place means renaming it everywhere.
            adapterForecasts.Fill(mySupport, "daForecasts")
            Dim numRows1 As Integer = mySupport.Tables("daForecasts").Rows.Count

            ' When no row matches, this block is skipped and every _A field keeps the value from
            ' an earlier call, so old data is not cleared. Only the first row is read. If several
            ' rows share a zip, there is no ORDER BY, so the database decides which row comes
            ' first.
            If numRows1 <> 0 Then
                ' Each column follows the same pattern: a database null becomes an empty string,
                ' and any other value is assigned as stored. Example: a row with TempF 72 and a
                ' null Wx sets xTempF_A to 72 and xWx_A to an empty string.
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("TempF")) = True Then
                    xTempF_A = ""
                Else
                    xTempF_A = mySupport.Tables("daForecasts").Rows(0)("TempF")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("TempC")) = True Then
                    xTempC_A = ""
                Else
                    xTempC_A = mySupport.Tables("daForecasts").Rows(0)("TempC")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("Wx")) = True Then
                    xWx_A = ""
                Else
                    xWx_A = mySupport.Tables("daForecasts").Rows(0)("Wx")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("Icon")) = True Then
                    xIcon_A = ""
                Else
                    xIcon_A = mySupport.Tables("daForecasts").Rows(0)("Icon")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("RelativeHumidity")) = True Then
                    xRelativeHumidity_A = ""
                Else
                    xRelativeHumidity_A = mySupport.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_A = ""
                Else
                    xWindSpeedMPH_A = mySupport.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("WindDirectionEng")) = True Then
                    xWindDirectionEng_A = ""
                Else
                    xWindDirectionEng_A = mySupport.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If
                ' The columns ending in 1 are handled the same way as the current readings.
                ' Fahrenheit and Celsius come from separate columns and are copied separately;
                ' nothing is converted here.
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastHiF1")) = True Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = mySupport.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastHiC1")) = True Then
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = mySupport.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastLoF1")) = True Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = mySupport.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastLoC1")) = True Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = mySupport.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If
            Else
            End If
            ' Fill has already closed the connection it opened, and closing a closed SqlConnection
            ' does nothing, so this call raises no error.
            objectConnection_weatherData.Close()
        Catch ex As Exception
            ' Close runs here as well because an exception skips the Close on the success path. If
            ' the failure came after Fill, the connection is already closed and this call has no
            ' effect.
            objectConnection_weatherData.Close()
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields shared by all four methods, so they
            ' hold only the most recent failure. Example: a timeout in slot A passes
            ' GetTodaysForecasts_A and "Error: " followed by the timeout message.
            xFunctionName = "GetTodaysForecasts_A"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Slot B runs the same steps as slot A, but reads xWeatherZipCode2 and writes the _B fields. A
    ''' change to the query or column list must be made in all four methods, or the slots will
    ''' differ.
    ''' </summary>
    Private Sub GetTodaysForecasts_B()
        Dim objectConnection_weatherData As SqlConnection
        Dim xLocation_objectConnection_weatherData As String
        xLocation_objectConnection_weatherData = My.Settings.ixsaVexConnectionString
        objectConnection_weatherData = New SqlConnection(xLocation_objectConnection_weatherData)
        Try
            Dim myCommand As String
            myCommand = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"

            Dim adapterForecasts As SqlDataAdapter = New SqlDataAdapter(myCommand, objectConnection_weatherData)
            ' This slot takes its zip from xWeatherZipCode2. If the wrong zip field were paired
            ' with the _B fields, another location's data would appear under slot B.
            adapterForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            Dim mySupport As DataSet = New DataSet()
            adapterForecasts.Fill(mySupport, "daForecasts")
            Dim numRows1 As Integer = mySupport.Tables("daForecasts").Rows.Count

            ' When no row matches, the _B fields keep their earlier values, the same as in slot A.
            If numRows1 <> 0 Then
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("TempF")) = True Then
                    xTempF_B = ""
                Else
                    xTempF_B = mySupport.Tables("daForecasts").Rows(0)("TempF")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("TempC")) = True Then
                    xTempC_B = ""
                Else
                    xTempC_B = mySupport.Tables("daForecasts").Rows(0)("TempC")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("Wx")) = True Then
                    xWx_B = ""
                Else
                    xWx_B = mySupport.Tables("daForecasts").Rows(0)("Wx")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("Icon")) = True Then
                    xIcon_B = ""
                Else
                    xIcon_B = mySupport.Tables("daForecasts").Rows(0)("Icon")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("RelativeHumidity")) = True Then
                    xRelativeHumidity_B = ""
                Else
                    xRelativeHumidity_B = mySupport.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_B = ""
                Else
                    xWindSpeedMPH_B = mySupport.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("WindDirectionEng")) = True Then
                    xWindDirectionEng_B = ""
                Else
                    xWindDirectionEng_B = mySupport.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastHiF1")) = True Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = mySupport.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastHiC1")) = True Then
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = mySupport.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastLoF1")) = True Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = mySupport.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastLoC1")) = True Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = mySupport.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If
            Else
            End If
            objectConnection_weatherData.Close()
        Catch ex As Exception
            ' This mirrors slot A: the connection is closed before logging, whether or not Fill
            ' opened it.
            objectConnection_weatherData.Close()
            Console.WriteLine(ex.Message)
            ' The label is typed by hand in each method. If a method is copied to make a new slot,
            ' this string must be changed too, or errors will be logged under the wrong slot.
            xFunctionName = "GetTodaysForecasts_B"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Slot C reads xWeatherZipCode3 into the _C fields, using the same query, null handling and
    ''' error reporting as the other slots.
    ''' </summary>
    Private Sub GetTodaysForecasts_C()
        Dim objectConnection_weatherData As SqlConnection
        Dim xLocation_objectConnection_weatherData As String
        xLocation_objectConnection_weatherData = My.Settings.ixsaVexConnectionString
        objectConnection_weatherData = New SqlConnection(xLocation_objectConnection_weatherData)
        Try
            Dim myCommand As String
            myCommand = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"

            Dim adapterForecasts As SqlDataAdapter = New SqlDataAdapter(myCommand, objectConnection_weatherData)
            ' Because the zip is read when this line runs, changing xWeatherZipCode3 only affects
            ' the next call of this method.
            adapterForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            Dim mySupport As DataSet = New DataSet()
            adapterForecasts.Fill(mySupport, "daForecasts")
            Dim numRows1 As Integer = mySupport.Tables("daForecasts").Rows.Count

            ' When no row matches, the _C fields are left unchanged. If a conversion fails partway
            ' through, the fields already assigned keep their new values and the rest keep their
            ' old ones.
            If numRows1 <> 0 Then
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("TempF")) = True Then
                    xTempF_C = ""
                Else
                    xTempF_C = mySupport.Tables("daForecasts").Rows(0)("TempF")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("TempC")) = True Then
                    xTempC_C = ""
                Else
                    xTempC_C = mySupport.Tables("daForecasts").Rows(0)("TempC")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("Wx")) = True Then
                    xWx_C = ""
                Else
                    xWx_C = mySupport.Tables("daForecasts").Rows(0)("Wx")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("Icon")) = True Then
                    xIcon_C = ""
                Else
                    xIcon_C = mySupport.Tables("daForecasts").Rows(0)("Icon")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("RelativeHumidity")) = True Then
                    xRelativeHumidity_C = ""
                Else
                    xRelativeHumidity_C = mySupport.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_C = ""
                Else
                    xWindSpeedMPH_C = mySupport.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("WindDirectionEng")) = True Then
                    xWindDirectionEng_C = ""
                Else
                    xWindDirectionEng_C = mySupport.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastHiF1")) = True Then
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = mySupport.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastHiC1")) = True Then
                    xForecastHiC1_C = ""
                Else
                    xForecastHiC1_C = mySupport.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastLoF1")) = True Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = mySupport.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastLoC1")) = True Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = mySupport.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If
            Else
            End If
            objectConnection_weatherData.Close()
        Catch ex As Exception
            objectConnection_weatherData.Close()
            Console.WriteLine(ex.Message)
            ' As in the other slots, the method name is written by hand, so log entries can be
            ' told apart by slot.
            xFunctionName = "GetTodaysForecasts_C"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Slot D reads xWeatherZipCode4 into the _D fields. It is the last of four identical routines,
    ''' so a change to its column handling has to be repeated in the other three.
    ''' </summary>
    Private Sub GetTodaysForecasts_D()
        Dim objectConnection_weatherData As SqlConnection
        Dim xLocation_objectConnection_weatherData As String
        xLocation_objectConnection_weatherData = My.Settings.ixsaVexConnectionString
        objectConnection_weatherData = New SqlConnection(xLocation_objectConnection_weatherData)
        Try
            Dim myCommand As String
            myCommand = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"

            Dim adapterForecasts As SqlDataAdapter = New SqlDataAdapter(myCommand, objectConnection_weatherData)
            ' A Nothing zip in this slot becomes an empty string, the same as in slots A to C.
            adapterForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            Dim mySupport As DataSet = New DataSet()
            adapterForecasts.Fill(mySupport, "daForecasts")
            Dim numRows1 As Integer = mySupport.Tables("daForecasts").Rows.Count

            ' The rules are the same as in the other slots: only the first row is read, and when
            ' no row matches, the _D fields keep their earlier values.
            If numRows1 <> 0 Then
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("TempF")) = True Then
                    xTempF_D = ""
                Else
                    xTempF_D = mySupport.Tables("daForecasts").Rows(0)("TempF")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("TempC")) = True Then
                    xTempC_D = ""
                Else
                    xTempC_D = mySupport.Tables("daForecasts").Rows(0)("TempC")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("Wx")) = True Then
                    xWx_D = ""
                Else
                    xWx_D = mySupport.Tables("daForecasts").Rows(0)("Wx")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("Icon")) = True Then
                    xIcon_D = ""
                Else
                    xIcon_D = mySupport.Tables("daForecasts").Rows(0)("Icon")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("RelativeHumidity")) = True Then
                    xRelativeHumidity_D = ""
                Else
                    xRelativeHumidity_D = mySupport.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_D = ""
                Else
                    xWindSpeedMPH_D = mySupport.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("WindDirectionEng")) = True Then
                    xWindDirectionEng_D = ""
                Else
                    xWindDirectionEng_D = mySupport.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastHiF1")) = True Then
                    xForecastHiF1_D = ""
                Else
                    xForecastHiF1_D = mySupport.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastHiC1")) = True Then
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = mySupport.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastLoF1")) = True Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = mySupport.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If
                ' This is the last column copied. Once this assignment succeeds, every _D field
                ' reflects the same database row.
                If IsDBNull(mySupport.Tables("daForecasts").Rows(0)("ForecastLoC1")) = True Then
                    xForecastLoC1_D = ""
                Else
                    xForecastLoC1_D = mySupport.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If
            Else
            End If
            objectConnection_weatherData.Close()
        Catch ex As Exception
            objectConnection_weatherData.Close()
            Console.WriteLine(ex.Message)
            ' Setting the shared fields right before UpdateStatusLog ensures the log receives this
            ' method's name and message, not values left over from another slot's failure.
            xFunctionName = "GetTodaysForecasts_D"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
