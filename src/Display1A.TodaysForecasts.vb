' Loads weather readings and forecast highs and lows for four display slots, A through D, from the
' WeatherData table into form-level fields that other members of this partial form can read. The
' four methods are copies of one routine. Each takes the zip code stored for its slot, queries the
' matching row through a SqlDataAdapter, and copies eleven columns into the fields carrying that
' slot's suffix. A NULL column becomes an empty string, and a missing row leaves every field of
' the slot untouched. Failures go to the console and to Main.UpdateStatusLog through the shared
' xFunctionName and xValue fields, and are not rethrown, so the methods can be called in any
' order.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports ixsaVex.publicFunctionsAndRoutines
Imports WMPLib
Imports System.Xml.Serialization
Imports Dart.PowerTCP.Ftp

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the slot A fields from the row whose Zip equals xWeatherZipCode1. Nothing is returned,
    ''' so callers see the result only through those fields.
    ''' </summary>
    Private Sub GetTodaysForecasts_A()

        '---Read the weather data---
        Dim connectionString As String = My.Settings.ixsaVexConnectionString

        ' The connection is not opened here. Fill opens a closed connection itself and closes it
        ' again when done, so on the normal path it is already closed before the explicit Close
        ' below.
        Dim connection As SqlConnection = New SqlConnection(connectionString)
        Try
            Dim cmdText As String
            ' The row lookups below index by the column names in this select list. Renaming or
            ' dropping one here makes the matching lookup throw, which sends the whole call to the
            ' Catch block.
            cmdText = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
            Dim daForecasts As New SqlDataAdapter(cmdText, connection)
            ' The zip goes in as a parameter, not as part of the SQL text. A Nothing zip is
            ' replaced by an empty string so the parameter always carries a value, and it then
            ' matches only rows whose Zip is empty.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))

            Dim dsForecastsDS As New DataSet
            ' Rows land in a DataTable named daForecasts inside the new DataSet, and every lookup
            ' below must use that same name.
            daForecasts.Fill(dsForecastsDS, "daForecasts")
            Dim numOfRecords As Integer = dsForecastsDS.Tables("daForecasts").Rows.Count
            ' With no matching row nothing is assigned, so each slot A field keeps what it held
            ' before the call rather than being cleared. With several matching rows only Rows(0)
            ' is read, and because the query has no ORDER BY, the database decides which row comes
            ' first.
            If numOfRecords <> 0 Then

                ' Every column follows the same rule: a database NULL becomes an empty string,
                ' otherwise the value read is assigned, with Visual Basic converting it implicitly
                ' if the field's type differs. For example, a NULL TempF gives xTempF_A = "",
                ' while a TempF of 72 gives xTempF_A the value 72.
                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("TempF")) Then
                    xTempF_A = ""
                Else
                    xTempF_A = dsForecastsDS.Tables("daForecasts").Rows(0)("TempF")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("TempC")) Then
                    xTempC_A = ""
                Else
                    xTempC_A = dsForecastsDS.Tables("daForecasts").Rows(0)("TempC")
                End If

                ' A stored empty string and a NULL both end up as an empty string here, so code
                ' reading xWx_A or xIcon_A cannot tell the two apart.
                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("Wx")) Then
                    xWx_A = ""
                Else
                    xWx_A = dsForecastsDS.Tables("daForecasts").Rows(0)("Wx")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("Icon")) Then
                    xIcon_A = ""
                Else
                    xIcon_A = dsForecastsDS.Tables("daForecasts").Rows(0)("Icon")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("RelativeHumidity")) Then
                    xRelativeHumidity_A = ""
                Else
                    xRelativeHumidity_A = dsForecastsDS.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("WindSpeedMPH")) Then
                    xWindSpeedMPH_A = ""
                Else
                    xWindSpeedMPH_A = dsForecastsDS.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("WindDirectionEng")) Then
                    xWindDirectionEng_A = ""
                Else
                    xWindDirectionEng_A = dsForecastsDS.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If

                ' The four high and low forecast columns follow the same NULL-to-empty rule as the
                ' columns above.
                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

            End If

            ' Close does nothing on a connection that is already closed, so this call is harmless
            ' after Fill has closed it.
            connection.Close()
        Catch err As Exception
            ' Closing here as well covers an exception thrown after the connection was created,
            ' whichever step raised it.
            connection.Close()
            ' An exception can arise partway through the assignments, for example from a
            ' conversion. In that case some slot A fields may already hold new values while the
            ' rest still hold old ones when this runs.
            Console.WriteLine(err.Message)
            '---log a fatal error---
            xFunctionName = "GetTodaysForecasts_A"
            xValue = "Error: " & err.Message
            ' The method name and message reach the status log through the shared xFunctionName
            ' and xValue fields. For a message of "Timeout expired", xValue becomes "Error:
            ' Timeout expired".
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Same routine as GetTodaysForecasts_A, applied to slot B: reads the row for xWeatherZipCode2
    ''' into the fields ending in _B.
    ''' </summary>
    Private Sub GetTodaysForecasts_B()

        '---Read the weather data---
        Dim connectionString As String = My.Settings.ixsaVexConnectionString

        Dim connection As SqlConnection = New SqlConnection(connectionString)
        Try
            Dim cmdText As String
            cmdText = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
            Dim daForecasts As New SqlDataAdapter(cmdText, connection)
            ' xWeatherZipCode2 selects the row, and a Nothing zip is sent as an empty string, as
            ' in slot A.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))

            Dim dsForecastsDS As New DataSet
            daForecasts.Fill(dsForecastsDS, "daForecasts")
            Dim numOfRecords As Integer = dsForecastsDS.Tables("daForecasts").Rows.Count
            ' If no row matches, every _B field keeps its previous value. If several match, only
            ' the first returned is used.
            If numOfRecords <> 0 Then

                ' A NULL column becomes an empty string and any other value is assigned as read.
                ' For example, a NULL Icon leaves xIcon_B = "".
                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("TempF")) Then
                    xTempF_B = ""
                Else
                    xTempF_B = dsForecastsDS.Tables("daForecasts").Rows(0)("TempF")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("TempC")) Then
                    xTempC_B = ""
                Else
                    xTempC_B = dsForecastsDS.Tables("daForecasts").Rows(0)("TempC")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("Wx")) Then
                    xWx_B = ""
                Else
                    xWx_B = dsForecastsDS.Tables("daForecasts").Rows(0)("Wx")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("Icon")) Then
                    xIcon_B = ""
                Else
                    xIcon_B = dsForecastsDS.Tables("daForecasts").Rows(0)("Icon")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("RelativeHumidity")) Then
                    xRelativeHumidity_B = ""
                Else
                    xRelativeHumidity_B = dsForecastsDS.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("WindSpeedMPH")) Then
                    xWindSpeedMPH_B = ""
                Else
                    xWindSpeedMPH_B = dsForecastsDS.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("WindDirectionEng")) Then
                    xWindDirectionEng_B = ""
                Else
                    xWindDirectionEng_B = dsForecastsDS.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

            End If

            ' Fill has normally closed the connection already, and this Close is then a no-op.
            connection.Close()
        Catch err As Exception
            ' Runs for any failure in this method, including a missing column name in the lookups,
            ' before the error is logged and swallowed.
            connection.Close()
            Console.WriteLine(err.Message)
            '---log a fatal error---
            xFunctionName = "GetTodaysForecasts_B"
            xValue = "Error: " & err.Message
            ' The entry is logged under the name GetTodaysForecasts_B, so status log lines show
            ' which slot failed.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Same routine again, applied to slot C: reads the row for xWeatherZipCode3 into the fields
    ''' ending in _C.
    ''' </summary>
    Private Sub GetTodaysForecasts_C()

        '---Read the weather data---
        Dim connectionString As String = My.Settings.ixsaVexConnectionString

        Dim connection As SqlConnection = New SqlConnection(connectionString)
        Try
            Dim cmdText As String
            cmdText = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
            Dim daForecasts As New SqlDataAdapter(cmdText, connection)
            ' A Nothing xWeatherZipCode3 is sent as an empty string, so only rows with an empty
            ' Zip can match.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))

            Dim dsForecastsDS As New DataSet
            daForecasts.Fill(dsForecastsDS, "daForecasts")
            Dim numOfRecords As Integer = dsForecastsDS.Tables("daForecasts").Rows.Count
            ' A zero row count skips every assignment, leaving the _C fields with their earlier
            ' values.
            If numOfRecords <> 0 Then

                ' Each _C field gets an empty string for a NULL column, or else the column's value
                ' converted implicitly to the field's type.
                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("TempF")) Then
                    xTempF_C = ""
                Else
                    xTempF_C = dsForecastsDS.Tables("daForecasts").Rows(0)("TempF")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("TempC")) Then
                    xTempC_C = ""
                Else
                    xTempC_C = dsForecastsDS.Tables("daForecasts").Rows(0)("TempC")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("Wx")) Then
                    xWx_C = ""
                Else
                    xWx_C = dsForecastsDS.Tables("daForecasts").Rows(0)("Wx")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("Icon")) Then
                    xIcon_C = ""
                Else
                    xIcon_C = dsForecastsDS.Tables("daForecasts").Rows(0)("Icon")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("RelativeHumidity")) Then
                    xRelativeHumidity_C = ""
                Else
                    xRelativeHumidity_C = dsForecastsDS.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("WindSpeedMPH")) Then
                    xWindSpeedMPH_C = ""
                Else
                    xWindSpeedMPH_C = dsForecastsDS.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("WindDirectionEng")) Then
                    xWindDirectionEng_C = ""
                Else
                    xWindDirectionEng_C = dsForecastsDS.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    xForecastHiC1_C = ""
                Else
                    xForecastHiC1_C = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

            End If

            ' Closing a connection Fill has already closed raises no error.
            connection.Close()
        Catch err As Exception
            ' Also reached when an assignment above fails. The _C fields set before that point
            ' keep their new values.
            connection.Close()
            Console.WriteLine(err.Message)
            '---log a fatal error---
            xFunctionName = "GetTodaysForecasts_C"
            xValue = "Error: " & err.Message
            ' Logged under the name GetTodaysForecasts_C, with the message prefixed by "Error: ".
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Same routine again, applied to slot D: reads the row for xWeatherZipCode4 into the fields
    ''' ending in _D.
    ''' </summary>
    Private Sub GetTodaysForecasts_D()

        '---Read the weather data---
        Dim connectionString As String = My.Settings.ixsaVexConnectionString

        Dim connection As SqlConnection = New SqlConnection(connectionString)
        Try
            Dim cmdText As String
            cmdText = "SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip"
            Dim daForecasts As New SqlDataAdapter(cmdText, connection)
            ' A Nothing xWeatherZipCode4 becomes an empty string, matching only rows with an empty
            ' Zip.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))

            Dim dsForecastsDS As New DataSet
            daForecasts.Fill(dsForecastsDS, "daForecasts")
            Dim numOfRecords As Integer = dsForecastsDS.Tables("daForecasts").Rows.Count
            ' No matching row leaves the _D fields unchanged. With more than one match, only the
            ' first row returned is read.
            If numOfRecords <> 0 Then

                ' A NULL column becomes an empty string, otherwise the stored value is assigned.
                ' For example, a WindSpeedMPH of 12 leaves xWindSpeedMPH_D holding 12.
                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("TempF")) Then
                    xTempF_D = ""
                Else
                    xTempF_D = dsForecastsDS.Tables("daForecasts").Rows(0)("TempF")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("TempC")) Then
                    xTempC_D = ""
                Else
                    xTempC_D = dsForecastsDS.Tables("daForecasts").Rows(0)("TempC")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("Wx")) Then
                    xWx_D = ""
                Else
                    xWx_D = dsForecastsDS.Tables("daForecasts").Rows(0)("Wx")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("Icon")) Then
                    xIcon_D = ""
                Else
                    xIcon_D = dsForecastsDS.Tables("daForecasts").Rows(0)("Icon")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("RelativeHumidity")) Then
                    xRelativeHumidity_D = ""
                Else
                    xRelativeHumidity_D = dsForecastsDS.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("WindSpeedMPH")) Then
                    xWindSpeedMPH_D = ""
                Else
                    xWindSpeedMPH_D = dsForecastsDS.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("WindDirectionEng")) Then
                    xWindDirectionEng_D = ""
                Else
                    xWindDirectionEng_D = dsForecastsDS.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_D = ""
                Else
                    xForecastHiF1_D = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                If IsDBNull(dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_D = ""
                Else
                    xForecastLoC1_D = dsForecastsDS.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

            End If

            ' Close is a no-op here when Fill has already closed the connection.
            connection.Close()
        Catch err As Exception
            ' Runs for any exception in this method. The error is logged below and not passed on
            ' to the caller.
            connection.Close()
            Console.WriteLine(err.Message)
            '---log a fatal error---
            xFunctionName = "GetTodaysForecasts_D"
            xValue = "Error: " & err.Message
            ' Logged under the name GetTodaysForecasts_D, so entries from the four slots stay
            ' distinguishable in the status log.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
