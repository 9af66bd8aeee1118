Imports System
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.Data.SqlClient

Imports System.Xml.XPath

Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the seven-day forecast row for xWeatherZipCode1 into the xForecast*_A fields, one
    ''' field per column, with NULL stored as an empty string. xWeatherZipCode1 must be set before
    ''' this runs.
    ''' </summary>
    Private Sub Get7DaysForecasts_A()

        ' The connection string is read from the application settings on every call, so a changed
        ' setting is picked up the next time this runs. The same setting is read by the other
        ' forecast loaders in this class.
        Dim DatabaseName As String = My.Settings.ixsaVexConnectionString
        ' Creating the SqlConnection neither opens it nor contacts the server. A malformed
        ' connection string can still throw here, and because this line sits before the Try, that
        ' exception reaches the caller instead of the status log.
        Dim Database As New SqlClient.SqlConnection(DatabaseName)

        Try
            ' The query is built inside the Try, so any failure from here to the end of the row
            ' reads is caught and logged.
            Dim SQL As String

            ' The query asks for 49 columns: for each of the seven days, the Day, Wx, HiF, LoF,
            ' HiC, LoC and Icon columns with that day's digit. The pieces are joined with no
            ' separator, so each must end in ", " or a space. Without the space after
            ' ForecastIcon7, the text would read "ForecastIcon7FROM WeatherData" and the server
            ' would reject it.
            SQL = "SELECT " & _
            "ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, " & _
            "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, " & _
            "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, " & _
            "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, " & _
            "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, " & _
            "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, " & _
            "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 " & _
            "FROM WeatherData " & _
            "WHERE Zip = @Zip"

            ' The adapter keeps the query as its SelectCommand on this connection. The @Zip marker
            ' in the text is bound by name to the parameter added next, so both spellings must
            ' match.
            Dim daForecasts As New SqlClient.SqlDataAdapter(SQL, Database)
            ' An unset zip code is sent as an empty string because SqlClient treats a parameter
            ' whose value is Nothing as not supplied, and the command would fail.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            ' The DataSet is created fresh on each call, so no rows from an earlier call can be
            ' read here.
            Dim dsForecasts As New DataSet


            ' Fill opens the closed connection itself and closes it again when done, which is why
            ' the connection is never opened here. The table name given to Fill must match every
            ' Tables lookup below.
            daForecasts.Fill(dsForecasts, "daForecasts")
            ' Only Rows(0) is read. If several rows share the zip code, the others are ignored,
            ' and with no ORDER BY the first one is whichever SQL Server returns first.
            Dim ForecastsRowCount As Integer = dsForecasts.Tables("daForecasts").Rows.Count

            ' When no row matches the zip code, none of the forecast fields is touched. They keep
            ' the values from the previous call, or Nothing if this is the first call.
            If ForecastsRowCount <> 0 Then
                ' The DBNull check is needed because converting DBNull.Value to String throws
                ' InvalidCastException. The Else branches rely on implicit conversion, so a
                ' numeric column value such as 72 arrives as the text "72".
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay1")) Then
                    ' An empty string stands for NULL in every field. Code that reads these fields
                    ' cannot tell a NULL column from a column that holds empty text.
                    xForecastDay1_A = ""
                Else
                    ' Columns are looked up by name, so the order of the SELECT list does not
                    ' matter. A name missing from that list throws ArgumentException, which is
                    ' handled by the Catch below.
                    xForecastDay1_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay1")
                End If

                ' Each day is read in the same order: Day, Wx, HiF, LoF, Icon. The Celsius pair
                ' for that day is read in a separate block after all seven days.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx1")) Then
                    xForecastWx1_A = ""
                Else
                    xForecastWx1_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx1")
                End If
                ' High and low are separate columns and separate fields, so a NULL in one leaves
                ' the other unaffected. With ForecastHiF1 = 70 and ForecastLoF1 NULL,
                ' xForecastHiF1_A becomes "70" and xForecastLoF1_A becomes "".
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If
                ' The low is copied as stored, with no comparison against the high read just
                ' before it.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If
                ' The icon value is copied as the column holds it. No lookup or validation of it
                ' happens here.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon1")) Then
                    xForecastIcon1_A = ""
                Else
                    xForecastIcon1_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon1")
                End If

                ' Day 2 repeats the day 1 steps with every column name and field ending in 2. The
                ' digit in the column name and the digit in the field must agree. A mismatch still
                ' compiles and runs, because both names exist, and it would put one day's value
                ' into another day's field.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay2")) Then
                    xForecastDay2_A = ""
                Else
                    xForecastDay2_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay2")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx2")) Then
                    xForecastWx2_A = ""
                Else
                    xForecastWx2_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF2")) Then
                    xForecastHiF2_A = ""
                Else
                    xForecastHiF2_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF2")) Then
                    xForecastLoF2_A = ""
                Else
                    xForecastLoF2_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon2")) Then
                    xForecastIcon2_A = ""
                Else
                    xForecastIcon2_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon2")
                End If

                ' Day 3 follows the same five steps. Each block assigns only its own day's fields,
                ' so no block depends on the values another block set.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay3")) Then
                    xForecastDay3_A = ""
                Else
                    xForecastDay3_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay3")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx3")) Then
                    xForecastWx3_A = ""
                Else
                    xForecastWx3_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF3")) Then
                    xForecastHiF3_A = ""
                Else
                    xForecastHiF3_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF3")) Then
                    xForecastLoF3_A = ""
                Else
                    xForecastLoF3_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon3")) Then
                    xForecastIcon3_A = ""
                Else
                    xForecastIcon3_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon3")
                End If

                ' From day 4 on the pattern is unchanged. Reordering whole day blocks would not
                ' change the final values, only which fields were already updated if a later step
                ' throws.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay4")) Then
                    xForecastDay4_A = ""
                Else
                    xForecastDay4_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay4")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx4")) Then
                    xForecastWx4_A = ""
                Else
                    xForecastWx4_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF4")) Then
                    xForecastHiF4_A = ""
                Else
                    xForecastHiF4_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF4")) Then
                    xForecastLoF4_A = ""
                Else
                    xForecastLoF4_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon4")) Then
                    xForecastIcon4_A = ""
                Else
                    xForecastIcon4_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon4")
                End If

                ' Day 5 reads the same five column kinds. A column renamed in the table must be
                ' renamed both in the SELECT list and in each lookup here, or the lookup throws
                ' and the fields after it are left unchanged.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay5")) Then
                    xForecastDay5_A = ""
                Else
                    xForecastDay5_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay5")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx5")) Then
                    xForecastWx5_A = ""
                Else
                    xForecastWx5_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF5")) Then
                    xForecastHiF5_A = ""
                Else
                    xForecastHiF5_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF5")) Then
                    xForecastLoF5_A = ""
                Else
                    xForecastLoF5_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon5")) Then
                    xForecastIcon5_A = ""
                Else
                    xForecastIcon5_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon5")
                End If

                ' Day 6 follows the same pattern as the days before it.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay6")) Then
                    xForecastDay6_A = ""
                Else
                    xForecastDay6_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay6")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx6")) Then
                    xForecastWx6_A = ""
                Else
                    xForecastWx6_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF6")) Then
                    xForecastHiF6_A = ""
                Else
                    xForecastHiF6_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF6")) Then
                    xForecastLoF6_A = ""
                Else
                    xForecastLoF6_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon6")) Then
                    xForecastIcon6_A = ""
                Else
                    xForecastIcon6_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon6")
                End If

                ' Day 7 is the last day the query selects. Adding an eighth day would need its
                ' seven columns in the SELECT list as well as new blocks here and in the Celsius
                ' section.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay7")) Then
                    xForecastDay7_A = ""
                Else
                    xForecastDay7_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastDay7")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx7")) Then
                    xForecastWx7_A = ""
                Else
                    xForecastWx7_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastWx7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF7")) Then
                    xForecastHiF7_A = ""
                Else
                    xForecastHiF7_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiF7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF7")) Then
                    xForecastLoF7_A = ""
                Else
                    xForecastLoF7_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoF7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon7")) Then
                    xForecastIcon7_A = ""
                Else
                    xForecastIcon7_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastIcon7")
                End If

                ' Celsius values come from their own columns rather than being converted from the
                ' Fahrenheit ones. Each scale shows whatever the table holds for it.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    ' The fourteen Celsius assignments run after the other 35 fields. A failure in
                    ' this section therefore leaves every Day, Wx, Fahrenheit and Icon field
                    ' already updated, while the Celsius fields from the failing one onward keep
                    ' their old values.
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

                ' The Celsius pairs follow day order, high before low, matching the Fahrenheit
                ' pattern above.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC2")) Then
                    xForecastHiC2_A = ""
                Else
                    xForecastHiC2_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC2")) Then
                    xForecastLoC2_A = ""
                Else
                    xForecastLoC2_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC3")) Then
                    xForecastHiC3_A = ""
                Else
                    xForecastHiC3_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC3")) Then
                    xForecastLoC3_A = ""
                Else
                    xForecastLoC3_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC4")) Then
                    xForecastHiC4_A = ""
                Else
                    xForecastHiC4_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC4")) Then
                    xForecastLoC4_A = ""
                Else
                    xForecastLoC4_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC5")) Then
                    xForecastHiC5_A = ""
                Else
                    xForecastHiC5_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC5")) Then
                    xForecastLoC5_A = ""
                Else
                    xForecastLoC5_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC5")
                End If

                ' Day 6 Celsius follows the same high-then-low order.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC6")) Then
                    xForecastHiC6_A = ""
                Else
                    xForecastHiC6_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC6")) Then
                    xForecastLoC6_A = ""
                Else
                    xForecastLoC6_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC7")) Then
                    xForecastHiC7_A = ""
                Else
                    xForecastHiC7_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastHiC7")
                End If
                ' Once this last assignment completes, all 49 fields hold values from the same
                ' row.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC7")) Then
                    xForecastLoC7_A = ""
                Else
                    xForecastLoC7_A = dsForecasts.Tables("daForecasts").Rows(0)("ForecastLoC7")
                End If

            End If

            ' Close is called on both paths because there is no Finally block. Close on a
            ' connection that Fill has already closed does not throw.
            Database.Close()

        Catch ex As Exception
            ' The Catch repeats the Close because the Close at the end of the Try is skipped once
            ' an exception is raised there.
            Database.Close()
            ' Console output is visible only where the process's standard output is attached or
            ' redirected. The status log call below is the record that appears in the application.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are class fields, not locals. After this call they hold the
            ' values of the last error logged through them by any loader in this class that sets
            ' them.
            xFunctionName = "Get7DaysForecasts_A"
            ' Only the message text is kept, with the prefix added. A message of "Invalid column
            ' name 'X'." becomes "Error: Invalid column name 'X'.". The exception type and stack
            ' trace are not passed on.
            xValue = "Error: " & ex.Message
            ' The exception is logged and not rethrown, so the caller cannot tell a failed load
            ' from a successful one. Fields assigned before the failing step keep their new
            ' values, and the rest keep their old ones.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
End Class
