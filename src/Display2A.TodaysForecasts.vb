' Loads current conditions and today's forecast high and low for up to four weather locations from
' the WeatherData table. There is one private method per location, each keyed by its own zip code
' field and writing its own set of fields with suffix _A, _B, _C or _D. Each method builds a
' parameterized query and fills a DataSet. It then copies the first matching row into its fields,
' turning database nulls into empty strings, and logs any failure through Main.UpdateStatusLog.
' The methods write no common state except the error-log fields xFunctionName and xValue, so they
' can be called in any order.
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Drawing.Text

Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the _A fields from the row whose Zip equals xWeatherZipCode1. When no row matches,
    ''' nothing is assigned, so the _A fields keep whatever values they held before the call rather
    ''' than being cleared.
    ''' </summary>
    Private Sub GetTodaysForecasts_A()

        'Declare SQL connector parameter
        Dim xDBPath As String = My.Settings.ixsaVexConnectionString

        'Create connector object to the database
        Dim myConnection As New SqlClient.SqlConnection(xDBPath)

        'Query WeatherData table using above connection object
        Try

            'Read data from database
            '------------------------
            Dim myExtractCommand As String = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
            ' The adapter is handed a closed connection. Fill opens it for the query and closes it
            ' again afterwards, so the later Close calls find it already closed on the normal
            ' path.
            Dim myDataAdapter As New SqlClient.SqlDataAdapter(myExtractCommand, myConnection)
            ' If turns a Nothing zip code into an empty string, so the parameter always carries a
            ' value. The zip travels as a parameter and is never spliced into the SQL text.
            myDataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            Dim myDataSet As New DataSet
            ' Results go into a table named daForecasts inside the DataSet, and every lookup below
            ' uses that exact name. A mismatch in any one lookup makes Tables return Nothing and
            ' throws into the Catch.
            myDataAdapter.Fill(myDataSet, "daForecasts")

            'Extract data
            '--------------
            Dim thisCount As Integer = myDataSet.Tables("daForecasts").Rows.Count()
            ' Only row 0 is read, so if several rows share the same Zip the extra ones are
            ' ignored. With zero rows, thisCount is 0 and the whole block is skipped.
            If thisCount <> 0 Then

                ' Each column is looked up by name, so the name must match one of the eleven
                ' columns in the SELECT list. A name that is not in the query throws and jumps to
                ' the Catch.
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF")) Then
                    ' A database null becomes an empty string, so the field never receives a
                    ' DBNull value.
                    xTempF_A = ""
                Else
                    ' The Object value is assigned straight to the field and relies on Visual
                    ' Basic's implicit conversion to the field's type. If a conversion throws
                    ' partway down, the fields already assigned keep their new values while the
                    ' later ones keep their old ones.
                    xTempF_A = myDataSet.Tables("daForecasts").Rows(0).Item("TempF")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC")) Then
                    xTempC_A = ""
                Else
                    xTempC_A = myDataSet.Tables("daForecasts").Rows(0).Item("TempC")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx")) Then
                    xWx_A = ""
                Else
                    xWx_A = myDataSet.Tables("daForecasts").Rows(0).Item("Wx")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon")) Then
                    xIcon_A = ""
                Else
                    xIcon_A = myDataSet.Tables("daForecasts").Rows(0).Item("Icon")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) Then
                    xRelativeHumidity_A = ""
                Else
                    xRelativeHumidity_A = myDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) Then
                    xWindSpeedMPH_A = ""
                Else
                    xWindSpeedMPH_A = myDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) Then
                    xWindDirectionEng_A = ""
                Else
                    xWindDirectionEng_A = myDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")
                End If

                ' Each column is checked on its own. ForecastHiF1 can therefore be filled while
                ' ForecastHiC1 is blank if only one of them is null in the row.
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

            End If

            'Close the database connection
            '-------------------------------
            myConnection.Close()

        Catch ex As Exception

            'Process Error
            '------------
            myConnection.Close()
            ' The message goes to the console here and, below, to the status log.
            Console.WriteLine(ex.Message)

            'Update Log
            '-----------
            xFunctionName = "GetTodaysForecasts_A"
            ' xFunctionName and xValue are not local to this method, so every failing method
            ' overwrites them with its own name and message.
            xValue = "Error: " & ex.Message
            ' This call sits inside the Catch, so an exception thrown by UpdateStatusLog itself is
            ' not handled here and leaves the method.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Same steps as GetTodaysForecasts_A, but keyed by xWeatherZipCode2 and writing the _B fields.
    ''' A change to the query or column list here has to be repeated in the other three methods to
    ''' keep them aligned.
    ''' </summary>
    Private Sub GetTodaysForecasts_B()

        'Declare SQL connector parameter
        Dim xDBPath As String = My.Settings.ixsaVexConnectionString

        'Create connector object to the database
        Dim myConnection As New SqlClient.SqlConnection(xDBPath)

        'Query WeatherData table using above connection object
        Try

            'Read data from database
            '------------------------
            Dim myExtractCommand As String = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
            ' A new adapter and connection are built on every call; nothing is reused between
            ' calls or between locations.
            Dim myDataAdapter As New SqlClient.SqlDataAdapter(myExtractCommand, myConnection)
            ' Zip for the second location. Nothing is coalesced to an empty string, as in the
            ' first method.
            myDataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            Dim myDataSet As New DataSet
            ' A failed query throws here, before any _B field is touched, so the previous values
            ' remain.
            myDataAdapter.Fill(myDataSet, "daForecasts")

            'Extract data
            '--------------
            Dim thisCount As Integer = myDataSet.Tables("daForecasts").Rows.Count()
            ' A missing row leaves every _B field unchanged rather than blanking it.
            If thisCount <> 0 Then

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF")) Then
                    xTempF_B = ""
                Else
                    ' The raw column value is stored with no trimming or formatting; this holds
                    ' for every column read below.
                    xTempF_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempF")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC")) Then
                    xTempC_B = ""
                Else
                    xTempC_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempC")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx")) Then
                    xWx_B = ""
                Else
                    xWx_B = myDataSet.Tables("daForecasts").Rows(0).Item("Wx")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon")) Then
                    xIcon_B = ""
                Else
                    xIcon_B = myDataSet.Tables("daForecasts").Rows(0).Item("Icon")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) Then
                    xRelativeHumidity_B = ""
                Else
                    xRelativeHumidity_B = myDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) Then
                    xWindSpeedMPH_B = ""
                Else
                    ' The wind speed is stored as read, and no unit conversion is done here.
                    xWindSpeedMPH_B = myDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) Then
                    xWindDirectionEng_B = ""
                Else
                    xWindDirectionEng_B = myDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

            End If

            'Close the database connection
            '-------------------------------
            myConnection.Close()

        Catch ex As Exception

            'Process Error
            '------------
            myConnection.Close()
            ' Only the exception message is written, not the stack trace.
            Console.WriteLine(ex.Message)

            'Update Log
            '-----------
            xFunctionName = "GetTodaysForecasts_B"
            ' For example, an exception with message M is logged as "Error: M" under the name
            ' GetTodaysForecasts_B.
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Third location: the identical flow keyed by xWeatherZipCode3, filling the _C fields. It
    ''' shares no variables with the other methods except the log fields in its Catch.
    ''' </summary>
    Private Sub GetTodaysForecasts_C()

        'Declare SQL connector parameter
        Dim xDBPath As String = My.Settings.ixsaVexConnectionString

        'Create connector object to the database
        Dim myConnection As New SqlClient.SqlConnection(xDBPath)

        'Query WeatherData table using above connection object
        Try

            'Read data from database
            '------------------------
            Dim myExtractCommand As String = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
            Dim myDataAdapter As New SqlClient.SqlDataAdapter(myExtractCommand, myConnection)
            ' The zip value comes from xWeatherZipCode3. If it is Nothing, an empty string is sent
            ' instead.
            myDataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            Dim myDataSet As New DataSet
            ' If the query fails, for example because the database is unreachable, Fill throws and
            ' no _C field is changed.
            myDataAdapter.Fill(myDataSet, "daForecasts")

            'Extract data
            '--------------
            Dim thisCount As Integer = myDataSet.Tables("daForecasts").Rows.Count()
            ' With a non-zero count, all eleven columns of row 0 are copied in order, each with
            ' its own null check.
            If thisCount <> 0 Then

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF")) Then
                    xTempF_C = ""
                Else
                    ' Assignments run top to bottom, so a conversion failure here leaves all _C
                    ' fields below this one holding their previous values.
                    xTempF_C = myDataSet.Tables("daForecasts").Rows(0).Item("TempF")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC")) Then
                    xTempC_C = ""
                Else
                    xTempC_C = myDataSet.Tables("daForecasts").Rows(0).Item("TempC")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx")) Then
                    xWx_C = ""
                Else
                    xWx_C = myDataSet.Tables("daForecasts").Rows(0).Item("Wx")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon")) Then
                    xIcon_C = ""
                Else
                    xIcon_C = myDataSet.Tables("daForecasts").Rows(0).Item("Icon")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) Then
                    xRelativeHumidity_C = ""
                Else
                    xRelativeHumidity_C = myDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) Then
                    xWindSpeedMPH_C = ""
                Else
                    xWindSpeedMPH_C = myDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) Then
                    xWindDirectionEng_C = ""
                Else
                    xWindDirectionEng_C = myDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                ' ForecastHiC1 is read independently of ForecastHiF1. A null in one does not blank
                ' the other.
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_C = ""
                Else
                    xForecastHiC1_C = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

            End If

            'Close the database connection
            '-------------------------------
            myConnection.Close()

        Catch ex As Exception

            'Process Error
            '------------
            myConnection.Close()
            ' The connection was closed just above, so console output and logging happen without
            ' an open connection.
            Console.WriteLine(ex.Message)

            'Update Log
            '-----------
            xFunctionName = "GetTodaysForecasts_C"
            xValue = "Error: " & ex.Message
            ' The method name passed here is a literal. If the method is renamed, this string has
            ' to be changed by hand to keep log entries matching.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Fourth location: the same flow keyed by xWeatherZipCode4, writing the _D fields.
    ''' </summary>
    Private Sub GetTodaysForecasts_D()

        'Declare SQL connector parameter
        Dim xDBPath As String = My.Settings.ixsaVexConnectionString

        'Create connector object to the database
        Dim myConnection As New SqlClient.SqlConnection(xDBPath)

        'Query WeatherData table using above connection object
        Try

            'Read data from database
            '------------------------
            Dim myExtractCommand As String = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
            Dim myDataAdapter As New SqlClient.SqlDataAdapter(myExtractCommand, myConnection)
            ' The zip for this location comes from xWeatherZipCode4, with Nothing replaced by an
            ' empty string.
            myDataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            Dim myDataSet As New DataSet
            ' Fill both runs the query and creates the daForecasts table, with its column names
            ' taken from the SELECT list.
            myDataAdapter.Fill(myDataSet, "daForecasts")

            'Extract data
            '--------------
            Dim thisCount As Integer = myDataSet.Tables("daForecasts").Rows.Count()
            ' Zero matching rows skips every assignment, so the _D fields keep their earlier
            ' contents.
            If thisCount <> 0 Then

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF")) Then
                    xTempF_D = ""
                Else
                    xTempF_D = myDataSet.Tables("daForecasts").Rows(0).Item("TempF")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC")) Then
                    xTempC_D = ""
                Else
                    xTempC_D = myDataSet.Tables("daForecasts").Rows(0).Item("TempC")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx")) Then
                    xWx_D = ""
                Else
                    xWx_D = myDataSet.Tables("daForecasts").Rows(0).Item("Wx")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon")) Then
                    xIcon_D = ""
                Else
                    ' The Icon column is copied unchanged; nothing here loads or checks an image.
                    xIcon_D = myDataSet.Tables("daForecasts").Rows(0).Item("Icon")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")) Then
                    xRelativeHumidity_D = ""
                Else
                    xRelativeHumidity_D = myDataSet.Tables("daForecasts").Rows(0).Item("RelativeHumidity")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")) Then
                    xWindSpeedMPH_D = ""
                Else
                    xWindSpeedMPH_D = myDataSet.Tables("daForecasts").Rows(0).Item("WindSpeedMPH")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")) Then
                    xWindDirectionEng_D = ""
                Else
                    xWindDirectionEng_D = myDataSet.Tables("daForecasts").Rows(0).Item("WindDirectionEng")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_D = ""
                Else
                    xForecastHiF1_D = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_D = ""
                Else
                    ' This is the last column read. Once it is reached without an exception, every
                    ' _D field reflects row 0 of the current query.
                    xForecastLoC1_D = myDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

            End If

            'Close the database connection
            '-------------------------------
            myConnection.Close()

        Catch ex As Exception

            'Process Error
            '------------
            myConnection.Close()
            ' The Catch handles every exception type alike, whether it comes from the connection,
            ' the query, a column lookup or a conversion.
            Console.WriteLine(ex.Message)

            'Update Log
            '-----------
            xFunctionName = "GetTodaysForecasts_D"
            xValue = "Error: " & ex.Message
            ' The error is recorded and the method returns normally, so the caller cannot tell
            ' that the _D fields were not refreshed.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

End Class
