' Loads one stored forecast row for the zip code held in xWeatherZipCode4 and copies its values
' into form-level fields that other code in this partial class can read. The query returns seven
' numbered slots, each with day, weather, Fahrenheit and Celsius temperature, time and icon
' columns. Only the first returned row is used, and each database NULL becomes an empty string. On
' an empty result the fields are left untouched. Any exception is written to the console and
' reported through Main.UpdateStatusLog using the shared xFunctionName and xValue fields.
Imports System.Data.SqlClient

Partial Public Class Display2A
    Inherits Form

    ''' <summary>
    ''' Takes no arguments and returns nothing: its input is xWeatherZipCode4 and its output is the
    ''' 42 fields xDay1_D through xTempC7_D, so callers must set the zip first and read the fields
    ''' afterwards.
    ''' </summary>
    Private Sub Get3HourForecasts_D()

        'get 3 hour forecast data for week starting with today

        Dim cnStr As String
        Dim daStr As String
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim cn As SqlConnection
        Dim iRowCount As Integer

        ' The connection string comes from the application settings, so a settings change
        ' redirects this query without code changes. The connection is created outside the Try, so
        ' a malformed string throws here, before the Catch can log it.
        cnStr = My.Settings.ixsaVexConnectionString
        cn = New SqlConnection(cnStr)

        Try

            ' 42 columns are selected, six per slot for slots 1 to 7. A column renamed or dropped
            ' in WeatherData makes Fill or a later Item lookup throw, which lands in the Catch.
            daStr = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 " + _
            "FROM WeatherData WHERE Zip = @Zip"
            da = New SqlDataAdapter(daStr, cn)
            ' The zip is sent as a parameter rather than spliced into the SQL text. A Nothing zip
            ' is replaced by an empty string, so the query still runs and matches only rows whose
            ' Zip equals that empty value.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            ds = New DataSet()
            ' Fill opens the closed connection itself, runs the query, loads the rows into a table
            ' named "daForecasts" and closes the connection again, which is why no explicit Open
            ' call appears.
            da.Fill(ds, "daForecasts")

            ' Only the count is checked. When several rows share the zip, only Rows(0) is read and
            ' the rest are ignored, with no ORDER BY deciding which one comes first.
            iRowCount = ds.Tables("daForecasts").Rows.Count
            ' With zero rows, every block below is skipped and all 42 fields keep whatever values
            ' an earlier call left in them, so stale forecasts can remain visible for an unmatched
            ' zip.
            If iRowCount <> 0 Then
                ' Each column follows the same pattern: DBNull becomes an empty string, and
                ' otherwise the raw column value is assigned to the field. For example, a row with
                ' Day3 NULL and Wx3 "Rain" gives xDay3_D = "" and xWx3_D = "Rain". Because each
                ' block stands alone, adding or reordering columns only needs a matching block
                ' here and a name in the SELECT list.
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Day1"))) Then
                    xDay1_D = ""
                Else
                    xDay1_D = ds.Tables("daForecasts").Rows(0).Item("Day1")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Wx1"))) Then
                    xWx1_D = ""
                Else
                    xWx1_D = ds.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempF1"))) Then
                    xTempF1_D = ""
                Else
                    xTempF1_D = ds.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Time1"))) Then
                    xTime1_D = ""
                Else
                    xTime1_D = ds.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Icon1"))) Then
                    xIcon1_D = ""
                Else
                    xIcon1_D = ds.Tables("daForecasts").Rows(0).Item("Icon1")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Day2"))) Then
                    xDay2_D = ""
                Else
                    xDay2_D = ds.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Wx2"))) Then
                    xWx2_D = ""
                Else
                    xWx2_D = ds.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempF2"))) Then
                    xTempF2_D = ""
                Else
                    xTempF2_D = ds.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Time2"))) Then
                    xTime2_D = ""
                Else
                    xTime2_D = ds.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Icon2"))) Then
                    xIcon2_D = ""
                Else
                    xIcon2_D = ds.Tables("daForecasts").Rows(0).Item("Icon2")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Day3"))) Then
                    xDay3_D = ""
                Else
                    xDay3_D = ds.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Wx3"))) Then
                    xWx3_D = ""
                Else
                    xWx3_D = ds.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempF3"))) Then
                    xTempF3_D = ""
                Else
                    xTempF3_D = ds.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Time3"))) Then
                    xTime3_D = ""
                Else
                    xTime3_D = ds.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Icon3"))) Then
                    xIcon3_D = ""
                Else
                    xIcon3_D = ds.Tables("daForecasts").Rows(0).Item("Icon3")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Day4"))) Then
                    xDay4_D = ""
                Else
                    xDay4_D = ds.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Wx4"))) Then
                    xWx4_D = ""
                Else
                    xWx4_D = ds.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempF4"))) Then
                    xTempF4_D = ""
                Else
                    xTempF4_D = ds.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Time4"))) Then
                    xTime4_D = ""
                Else
                    xTime4_D = ds.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Icon4"))) Then
                    xIcon4_D = ""
                Else
                    xIcon4_D = ds.Tables("daForecasts").Rows(0).Item("Icon4")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Day5"))) Then
                    xDay5_D = ""
                Else
                    xDay5_D = ds.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Wx5"))) Then
                    xWx5_D = ""
                Else
                    xWx5_D = ds.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempF5"))) Then
                    xTempF5_D = ""
                Else
                    xTempF5_D = ds.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Time5"))) Then
                    xTime5_D = ""
                Else
                    xTime5_D = ds.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Icon5"))) Then
                    xIcon5_D = ""
                Else
                    xIcon5_D = ds.Tables("daForecasts").Rows(0).Item("Icon5")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Day6"))) Then
                    xDay6_D = ""
                Else
                    xDay6_D = ds.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Wx6"))) Then
                    xWx6_D = ""
                Else
                    xWx6_D = ds.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempF6"))) Then
                    xTempF6_D = ""
                Else
                    xTempF6_D = ds.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Time6"))) Then
                    xTime6_D = ""
                Else
                    xTime6_D = ds.Tables("daForecasts").Rows(0).Item("Time6")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Icon6"))) Then
                    xIcon6_D = ""
                Else
                    xIcon6_D = ds.Tables("daForecasts").Rows(0).Item("Icon6")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Day7"))) Then
                    xDay7_D = ""
                Else
                    xDay7_D = ds.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Wx7"))) Then
                    xWx7_D = ""
                Else
                    xWx7_D = ds.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempF7"))) Then
                    xTempF7_D = ""
                Else
                    xTempF7_D = ds.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Time7"))) Then
                    xTime7_D = ""
                Else
                    xTime7_D = ds.Tables("daForecasts").Rows(0).Item("Time7")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("Icon7"))) Then
                    xIcon7_D = ""
                Else
                    xIcon7_D = ds.Tables("daForecasts").Rows(0).Item("Icon7")
                End If
                ' The Celsius columns are copied last, after all seven slots' other values. The
                ' order has no effect because no assignment depends on another, but an exception
                ' in any block leaves earlier fields updated and later ones unchanged.
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempC1"))) Then
                    xTempC1_D = ""
                Else
                    xTempC1_D = ds.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempC2"))) Then
                    xTempC2_D = ""
                Else
                    xTempC2_D = ds.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempC3"))) Then
                    xTempC3_D = ""
                Else
                    xTempC3_D = ds.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempC4"))) Then
                    xTempC4_D = ""
                Else
                    xTempC4_D = ds.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempC5"))) Then
                    xTempC5_D = ""
                Else
                    xTempC5_D = ds.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempC6"))) Then
                    xTempC6_D = ""
                Else
                    xTempC6_D = ds.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                If IsDBNull((ds.Tables("daForecasts").Rows(0).Item("TempC7"))) Then
                    xTempC7_D = ""
                Else
                    xTempC7_D = ds.Tables("daForecasts").Rows(0).Item("TempC7")
                End If
            End If

            ' Fill has normally already closed the connection, and closing an already closed
            ' SqlConnection does nothing, so this call only guarantees the closed state on the
            ' success path.
            cn.Close()

        Catch ex As Exception

            ' The connection is closed again on failure, so an exception thrown after Fill, such
            ' as a failed conversion while assigning a column value, does not leave it open.
            cn.Close()

            ' The message goes to the console for debugging and is also passed on to the status
            ' log below.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are shared fields rather than locals, so they hold this
            ' method's name and error text until the next writer overwrites them. UpdateStatusLog
            ' receives them as arguments immediately after they are set.
            xFunctionName = "Get3HourForecasts_D"
            xValue = "Error: " & ex.Message
            ' The error is logged and then swallowed, so the caller cannot tell a failed load from
            ' a successful one. It only sees fields that may be partly updated or still hold their
            ' previous values.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

End Class
