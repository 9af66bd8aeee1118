' Loads current conditions and today's high and low values for up to four locations from the
' WeatherData table into form-level fields, with one method per location slot.
' GetTodaysForecasts_A through _D differ only in which zip-code field they read (xWeatherZipCode1
' to 4) and which field suffix they write (_A to _D), so any change to the query or the column
' list must be made in all four. Each method runs a parameterized SELECT, copies the first
' matching row column by column, and turns database nulls into empty strings. Errors are not
' rethrown: they are reported through the shared xFunctionName and xValue fields and
' Main.UpdateStatusLog, and fields assigned before the failure keep their new values.
Imports System.Net.Sockets
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Data.SqlClient
Imports System.Windows

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

#Region " DECLARATIONS "

#End Region

#Region " RETRIEVE WEATHER DATA A->D "

    ''' <summary>
    ''' Fills the _A fields from the row whose Zip equals xWeatherZipCode1. When no row matches,
    ''' nothing is assigned, so the fields keep whatever they held before the call rather than being
    ''' cleared.
    ''' </summary>
    Private Sub GetTodaysForecasts_A()

        ' A new connection object is built on every call from the application setting; in this
        ' method it is opened only by the adapter during Fill.
        Dim cn As SqlConnection = New SqlConnection(My.Settings.ixsaVexConnectionString)

        Try

            ' The eleven selected columns must match the names read back below; renaming or
            ' dropping one here makes the later Rows(0)("...") lookup throw, which jumps to the
            ' Catch with the earlier fields already updated and the later ones untouched.
            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip", cn)
            ' The two-argument If() sends an empty string when xWeatherZipCode1 is Nothing, so the
            ' parameter always carries a string value, which is then compared against Zip like any
            ' other.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            Dim ds As DataSet = New DataSet
            Dim c As Integer

            ' SqlDataAdapter.Fill opens the closed connection itself, runs the query and closes it
            ' again, so no explicit Open is needed; the result set lands in a table named
            ' daForecasts inside ds.
            da.Fill(ds, "daForecasts")

            c = ds.Tables("daForecasts").Rows.Count

            ' Only Rows(0) is read from here on; if several rows share the zip, the rest are
            ' ignored, and because the query has no ORDER BY, which row comes first depends on the
            ' order the database returns them.
            If c <> 0 Then

                '1 DAY
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF")) = True Then
                    ' DBNull is mapped to an empty string so the field never holds a DBNull value;
                    ' for example, a row with Wx null and TempF 72 leaves xWx_A as "" and xTempF_A
                    ' holding 72.
                    xTempF_A = ""
                Else
                    ' The column value is an Object here and is converted implicitly to whatever
                    ' type xTempF_A is declared with.
                    xTempF_A = ds.Tables("daForecasts").Rows(0)("TempF")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC")) = True Then
                    xTempC_A = ""
                Else
                    xTempC_A = ds.Tables("daForecasts").Rows(0)("TempC")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx")) = True Then
                    xWx_A = ""
                Else
                    xWx_A = ds.Tables("daForecasts").Rows(0)("Wx")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon")) = True Then
                    xIcon_A = ""
                Else
                    xIcon_A = ds.Tables("daForecasts").Rows(0)("Icon")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("RelativeHumidity")) = True Then
                    xRelativeHumidity_A = ""
                Else
                    xRelativeHumidity_A = ds.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_A = ""
                Else
                    xWindSpeedMPH_A = ds.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("WindDirectionEng")) = True Then
                    xWindDirectionEng_A = ""
                Else
                    xWindDirectionEng_A = ds.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If

                ' Each high and low value is copied separately per unit, so a null in the
                ' Fahrenheit column blanks only that field and leaves the matching Celsius field
                ' set from its own column.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF1")) = True Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = ds.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC1")) = True Then
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = ds.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF1")) = True Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = ds.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC1")) = True Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = ds.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

            End If

            ' Fill has already closed the connection it opened, and Close on a closed connection
            ' has no effect, so this call does nothing extra on the success path.
            cn.Close()

        Catch ex As Exception

            ' Closing here covers a failure while the connection is open; when the connection is
            ' already closed, the call does nothing.
            cn.Close()
            Console.WriteLine(ex.Message)

            ' xFunctionName and xValue are class-level fields shared by all four methods, so each
            ' error overwrites them and they hold only the most recent failure; they are set here
            ' because UpdateStatusLog takes them as its two arguments.
            xFunctionName = "GetTodaysForecasts_A"
            xValue = "Error: " & ex.Message

            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Follows the same steps as GetTodaysForecasts_A but reads xWeatherZipCode2 and writes only
    ''' the _B fields, so a failure here leaves the _A, _C and _D values untouched.
    ''' </summary>
    Private Sub GetTodaysForecasts_B()

        Dim cn As SqlConnection = New SqlConnection(My.Settings.ixsaVexConnectionString)

        Try

            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip", cn)
            ' A Nothing xWeatherZipCode2 is sent as an empty string, as in the _A method.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            Dim ds As DataSet = New DataSet
            Dim c As Integer

            da.Fill(ds, "daForecasts")

            c = ds.Tables("daForecasts").Rows.Count

            ' With zero rows the _B fields keep their previous contents; with one or more, only
            ' the first row is copied.
            If c <> 0 Then

                '1 DAY
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF")) = True Then
                    xTempF_B = ""
                Else
                    xTempF_B = ds.Tables("daForecasts").Rows(0)("TempF")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC")) = True Then
                    xTempC_B = ""
                Else
                    xTempC_B = ds.Tables("daForecasts").Rows(0)("TempC")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx")) = True Then
                    xWx_B = ""
                Else
                    xWx_B = ds.Tables("daForecasts").Rows(0)("Wx")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon")) = True Then
                    xIcon_B = ""
                Else
                    xIcon_B = ds.Tables("daForecasts").Rows(0)("Icon")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("RelativeHumidity")) = True Then
                    xRelativeHumidity_B = ""
                Else
                    xRelativeHumidity_B = ds.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_B = ""
                Else
                    xWindSpeedMPH_B = ds.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("WindDirectionEng")) = True Then
                    xWindDirectionEng_B = ""
                Else
                    xWindDirectionEng_B = ds.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF1")) = True Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = ds.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC1")) = True Then
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = ds.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF1")) = True Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = ds.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC1")) = True Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = ds.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

            End If

            ' Has no effect after Fill, which has already closed the connection it opened.
            cn.Close()

        Catch ex As Exception

            cn.Close()
            Console.WriteLine(ex.Message)

            ' This name is what the status log receives, so it must be kept in step if the method
            ' is renamed.
            xFunctionName = "GetTodaysForecasts_B"
            xValue = "Error: " & ex.Message

            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Follows the same steps as the _A method, keyed by xWeatherZipCode3 and writing only the _C
    ''' fields.
    ''' </summary>
    Private Sub GetTodaysForecasts_C()

        Dim cn As SqlConnection = New SqlConnection(My.Settings.ixsaVexConnectionString)

        Try

            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip", cn)
            ' Sends an empty string in place of a Nothing xWeatherZipCode3, as in the other
            ' methods.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            Dim ds As DataSet = New DataSet
            Dim c As Integer

            da.Fill(ds, "daForecasts")

            c = ds.Tables("daForecasts").Rows.Count

            ' No matching row means no assignment, so stale _C values from an earlier call remain
            ' visible.
            If c <> 0 Then

                '1 DAY
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF")) = True Then
                    xTempF_C = ""
                Else
                    xTempF_C = ds.Tables("daForecasts").Rows(0)("TempF")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC")) = True Then
                    xTempC_C = ""
                Else
                    xTempC_C = ds.Tables("daForecasts").Rows(0)("TempC")
                End If

                ' An empty string stands in for a null Wx, as it does for every column copied
                ' here.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx")) = True Then
                    xWx_C = ""
                Else
                    xWx_C = ds.Tables("daForecasts").Rows(0)("Wx")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon")) = True Then
                    xIcon_C = ""
                Else
                    xIcon_C = ds.Tables("daForecasts").Rows(0)("Icon")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("RelativeHumidity")) = True Then
                    xRelativeHumidity_C = ""
                Else
                    xRelativeHumidity_C = ds.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_C = ""
                Else
                    xWindSpeedMPH_C = ds.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("WindDirectionEng")) = True Then
                    xWindDirectionEng_C = ""
                Else
                    xWindDirectionEng_C = ds.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF1")) = True Then
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = ds.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC1")) = True Then
                    xForecastHiC1_C = ""
                Else
                    xForecastHiC1_C = ds.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF1")) = True Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = ds.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC1")) = True Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = ds.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

            End If

            cn.Close()

        Catch ex As Exception

            ' Close has no effect if the connection is already closed, so it can run whatever
            ' point the failure came from.
            cn.Close()
            Console.WriteLine(ex.Message)

            ' Overwrites any earlier error name left in the shared field by another of the four
            ' methods.
            xFunctionName = "GetTodaysForecasts_C"
            xValue = "Error: " & ex.Message

            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Follows the same steps as the _A method, keyed by xWeatherZipCode4 and writing only the _D
    ''' fields; the four methods share no state apart from the error-reporting fields, so they can
    ''' be called in any order.
    ''' </summary>
    Private Sub GetTodaysForecasts_D()

        Dim cn As SqlConnection = New SqlConnection(My.Settings.ixsaVexConnectionString)

        Try

            Dim da As SqlDataAdapter = New SqlDataAdapter("SELECT TempF, TempC, Wx, Icon, RelativeHumidity, WindSpeedMPH, WindDirectionEng, ForecastHiF1, ForecastHiC1, ForecastLoF1, ForecastLoC1 FROM WeatherData WHERE Zip = @Zip", cn)
            ' A Nothing xWeatherZipCode4 becomes an empty string before it is bound to @Zip.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            Dim ds As DataSet = New DataSet
            Dim c As Integer

            da.Fill(ds, "daForecasts")

            c = ds.Tables("daForecasts").Rows.Count

            ' When the table comes back empty, none of the _D fields are touched.
            If c <> 0 Then

                '1 DAY
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF")) = True Then
                    xTempF_D = ""
                Else
                    xTempF_D = ds.Tables("daForecasts").Rows(0)("TempF")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC")) = True Then
                    xTempC_D = ""
                Else
                    xTempC_D = ds.Tables("daForecasts").Rows(0)("TempC")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx")) = True Then
                    xWx_D = ""
                Else
                    xWx_D = ds.Tables("daForecasts").Rows(0)("Wx")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon")) = True Then
                    xIcon_D = ""
                Else
                    xIcon_D = ds.Tables("daForecasts").Rows(0)("Icon")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("RelativeHumidity")) = True Then
                    xRelativeHumidity_D = ""
                Else
                    xRelativeHumidity_D = ds.Tables("daForecasts").Rows(0)("RelativeHumidity")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("WindSpeedMPH")) = True Then
                    xWindSpeedMPH_D = ""
                Else
                    xWindSpeedMPH_D = ds.Tables("daForecasts").Rows(0)("WindSpeedMPH")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("WindDirectionEng")) = True Then
                    xWindDirectionEng_D = ""
                Else
                    xWindDirectionEng_D = ds.Tables("daForecasts").Rows(0)("WindDirectionEng")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF1")) = True Then
                    xForecastHiF1_D = ""
                Else
                    xForecastHiF1_D = ds.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC1")) = True Then
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = ds.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF1")) = True Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = ds.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                ' This is the last column copied; an exception on any earlier column stops the
                ' copy before it is reached.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC1")) = True Then
                    xForecastLoC1_D = ""
                Else
                    xForecastLoC1_D = ds.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

            End If

            ' Has no effect after Fill, which has already closed the connection it opened.
            cn.Close()

        Catch ex As Exception

            cn.Close()
            Console.WriteLine(ex.Message)

            ' Marks the error as coming from the _D slot so that the log entry shows which
            ' location's lookup failed.
            xFunctionName = "GetTodaysForecasts_D"
            xValue = "Error: " & ex.Message

            ' The error is only logged, not rethrown, so the caller carries on with whatever _D
            ' values were set before the failure.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

#End Region

End Class
