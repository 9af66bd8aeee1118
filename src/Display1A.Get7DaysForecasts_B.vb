Imports System.Data.SqlClient
Imports System.Xml.XPath
Imports System.Math
Imports Microsoft.Win32

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the seven-day forecast for xWeatherZipCode2 from WeatherData into the _B fields. Only
    ''' the first matching row is read; any further rows with the same Zip are ignored.
    ''' </summary>
    Private Sub Get7DaysForecasts_B()

        ' The connection string comes from the application settings entry ixsaVexConnectionString,
        ' so a different database is chosen by editing the settings, not this method.
        Dim connectionString As String = My.Settings.ixsaVexConnectionString
        ' The connection is created outside the Try so the Catch can still call Close on it. A
        ' malformed connection string makes this constructor throw ArgumentException before the
        ' Try starts, and that exception goes back to the caller instead of being logged below.
        Dim conn As SqlClient.SqlConnection = New SqlClient.SqlConnection(connectionString)

        ' Everything from building the query to the last field assignment is covered by one
        ' handler, so a failed connection, a missing table or column, or a bad conversion all end
        ' in the same Catch. The method never rethrows, and the caller carries on whether or not
        ' the load worked.
        Try
            ' Every column read through Item further down must appear in this list. Removing one
            ' here makes the matching Item call throw ArgumentException, which lands in the Catch.
            Dim sql As String = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, " _
            & "ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, " _
            & "ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, " _
            & "ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, " _
            & "ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, " _
            & "ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip"

            ' The adapter builds its SelectCommand from sql and binds it to conn. The @Zip
            ' parameter is attached to that same command next, and the command only runs inside
            ' Fill.
            Dim daForecasts As New SqlClient.SqlDataAdapter(sql, conn)
            ' Nothing is replaced by an empty string so the parameter always carries a value. A
            ' Nothing value would leave @Zip unsent and the command would fail.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            ' A new DataSet is made on every call, so rows from an earlier call can never be read
            ' again. The daForecasts table exists in it only after Fill has run.
            Dim dsForecasts As New DataSet
            ' Fill opens the connection itself when it is closed and returns it to that state
            ' afterwards, so no explicit Open is needed. The table name given here must match the
            ' name used in every Tables lookup below.
            daForecasts.Fill(dsForecasts, "daForecasts")

            ' This holds how many rows Fill loaded for this Zip. Only zero versus non-zero matters
            ' below.
            Dim intForecastsCount As Integer
            ' Fill loads every matching row even though only Rows(0) is read. The query has no
            ' ORDER BY, so with two rows for one Zip the count is 2, and which row becomes Rows(0)
            ' is left to the server.
            intForecastsCount = dsForecasts.Tables("daForecasts").Rows.Count

            ' When no row matches, nothing is assigned and every _B field keeps the value it held
            ' before the call.
            If intForecastsCount <> 0 Then

                ' Each column is tested for DBNull before assignment because VB cannot convert
                ' DBNull to String and would throw InvalidCastException. A NULL column therefore
                ' becomes an empty string rather than an error.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")) = True Then
                    ' A NULL column and a column holding empty text both end up as "" in the
                    ' field, so later code cannot tell them apart.
                    xForecastDay1_B = ""
                Else
                    ' The Object returned by Item is converted to String implicitly. Numeric
                    ' temperature columns arrive as their text form, and this line only compiles
                    ' with Option Strict Off.
                    xForecastDay1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If
                ' From here to ForecastIcon7, each day's five non-Celsius columns are read in the
                ' order day, condition, high F, low F, icon. The digit in the column name always
                ' matches the digit in the field name. Adding a column means adding it to the
                ' SELECT list, adding a matching _B field, and adding one more IsDBNull block like
                ' these.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")) = True Then
                    xForecastWx1_B = ""
                Else
                    xForecastWx1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If
                ' A Fahrenheit high is stored in the field as text, not as a number. For example,
                ' an integer column value of 75 becomes "75", and any arithmetic on it later needs
                ' an explicit conversion back.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If
                ' The low is read separately from the high, so a row can give a high with an empty
                ' low when only ForecastLoF1 is NULL.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If
                ' The icon column is copied as it is stored. No file path or image lookup happens
                ' here; that is left to whatever code reads xForecastIcon1_B.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) = True Then
                    xForecastIcon1_B = ""
                Else
                    xForecastIcon1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If
                ' Day 2 repeats day 1's pattern with suffix 2. A wrong digit in either the column
                ' name or the field name would silently copy one day's value into another day's
                ' field, because both names are valid and nothing checks the pairing.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")) = True Then
                    xForecastDay2_B = ""
                Else
                    xForecastDay2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")) = True Then
                    xForecastWx2_B = ""
                Else
                    xForecastWx2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) = True Then
                    xForecastHiF2_B = ""
                Else
                    xForecastHiF2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) = True Then
                    xForecastLoF2_B = ""
                Else
                    xForecastLoF2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) = True Then
                    xForecastIcon2_B = ""
                Else
                    xForecastIcon2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If
                ' Day 3 starts here. A failure reading any of its columns leaves days 1 and 2
                ' already updated, and days 3 to 7 plus every Celsius field unchanged.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")) = True Then
                    xForecastDay3_B = ""
                Else
                    xForecastDay3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")) = True Then
                    xForecastWx3_B = ""
                Else
                    xForecastWx3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) = True Then
                    xForecastHiF3_B = ""
                Else
                    xForecastHiF3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) = True Then
                    xForecastLoF3_B = ""
                Else
                    xForecastLoF3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) = True Then
                    xForecastIcon3_B = ""
                Else
                    xForecastIcon3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If
                ' Day 4 follows the same column order. Since the row is found by name lookups, the
                ' order of columns in the SELECT list does not affect which value lands in which
                ' field.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")) = True Then
                    xForecastDay4_B = ""
                Else
                    xForecastDay4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")) = True Then
                    xForecastWx4_B = ""
                Else
                    xForecastWx4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) = True Then
                    xForecastHiF4_B = ""
                Else
                    xForecastHiF4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) = True Then
                    xForecastLoF4_B = ""
                Else
                    xForecastLoF4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) = True Then
                    xForecastIcon4_B = ""
                Else
                    xForecastIcon4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If
                ' Day 5. Every lookup walks Tables("daForecasts").Rows(0) again, so renaming the
                ' table in the Fill call means changing every line in this block as well.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")) = True Then
                    xForecastDay5_B = ""
                Else
                    xForecastDay5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")) = True Then
                    xForecastWx5_B = ""
                Else
                    xForecastWx5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) = True Then
                    xForecastHiF5_B = ""
                Else
                    xForecastHiF5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) = True Then
                    xForecastLoF5_B = ""
                Else
                    xForecastLoF5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) = True Then
                    xForecastIcon5_B = ""
                Else
                    xForecastIcon5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If
                ' Day 6 columns are read the same way. A column missing from the result set throws
                ' here, and the Catch then leaves days 6 and 7 and every Celsius field as they
                ' were.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")) = True Then
                    xForecastDay6_B = ""
                Else
                    xForecastDay6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")) = True Then
                    xForecastWx6_B = ""
                Else
                    xForecastWx6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) = True Then
                    xForecastHiF6_B = ""
                Else
                    xForecastHiF6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) = True Then
                    xForecastLoF6_B = ""
                Else
                    xForecastLoF6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) = True Then
                    xForecastIcon6_B = ""
                Else
                    xForecastIcon6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If
                ' Day 7 is the last group of non-Celsius columns. Its icon read below ends the
                ' first pass over the row.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")) = True Then
                    xForecastDay7_B = ""
                Else
                    xForecastDay7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")) = True Then
                    xForecastWx7_B = ""
                Else
                    xForecastWx7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) = True Then
                    xForecastHiF7_B = ""
                Else
                    xForecastHiF7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) = True Then
                    xForecastLoF7_B = ""
                Else
                    xForecastLoF7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If
                ' The same DBNull rule applies to the last icon. A NULL here gives "" while the
                ' other day-7 fields may already hold text.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) = True Then
                    xForecastIcon7_B = ""
                Else
                    ' Once this assignment finishes, all 35 non-Celsius fields are set: seven days
                    ' times day, condition, high F, low F and icon.
                    xForecastIcon7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If

                ' Celsius values are read after all the other per-day columns. If a Celsius column
                ' fails, the Fahrenheit, day, condition and icon fields for all seven days are
                ' already updated.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                    ' The Celsius block fills the remaining 14 fields, high then low for each day
                    ' from 1 to 7. Together with the 35 above, that makes 49 fields, one for each
                    ' column in the SELECT list.
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If
                ' The Celsius low follows the same NULL rule as the Fahrenheit low. A stored
                ' Celsius value of 4 arrives as "4", and no conversion from Fahrenheit is done
                ' here, so the C and F fields only agree if the database rows agree.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If
                ' Day 2 Celsius. Because Celsius is read in its own pass, a day's Fahrenheit
                ' fields can hold new values while its Celsius fields still hold the previous
                ' call's values if an error happens in this block.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) = True Then
                    xForecastHiC2_B = ""
                Else
                    xForecastHiC2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) = True Then
                    xForecastLoC2_B = ""
                Else
                    xForecastLoC2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) = True Then
                    xForecastHiC3_B = ""
                Else
                    xForecastHiC3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) = True Then
                    xForecastLoC3_B = ""
                Else
                    xForecastLoC3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) = True Then
                    xForecastHiC4_B = ""
                Else
                    xForecastHiC4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) = True Then
                    xForecastLoC4_B = ""
                Else
                    xForecastLoC4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) = True Then
                    xForecastHiC5_B = ""
                Else
                    xForecastHiC5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) = True Then
                    xForecastLoC5_B = ""
                Else
                    xForecastLoC5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) = True Then
                    xForecastHiC6_B = ""
                Else
                    xForecastHiC6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) = True Then
                    xForecastLoC6_B = ""
                Else
                    xForecastLoC6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If
                ' Day 7 Celsius high. Only the ForecastLoC7 read follows it, so an error here
                ' leaves just the day-7 Celsius pair unchanged.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) = True Then
                    xForecastHiC7_B = ""
                Else
                    xForecastHiC7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If
                ' This is the last column read from the row. When it succeeds, every _B field
                ' reflects the current row, with NULL columns as "".
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) = True Then
                    xForecastLoC7_B = ""
                Else
                    ' After this line the If block ends, and on the path with no matching row none
                    ' of the 49 fields has been touched.
                    xForecastLoC7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If


            End If

            ' Fill has already returned the connection to its closed state, so this call has no
            ' further effect on a successful run.
            conn.Close()

        Catch ex As Exception
            ' An exception partway through the reads leaves the fields already assigned holding
            ' new values and the rest holding old ones. Callers cannot tell from the fields alone
            ' that the load failed.
            conn.Close()
            ' Only the exception message is written to the console. The stack trace and the type
            ' of the exception are dropped, so the message text is the only clue to which step
            ' failed.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level and are overwritten by every logged error,
            ' so they only ever hold the latest one.
            xFunctionName = "Get7DaysForecasts_B"
            ' The message is prefixed with "Error: ", so a message of "Timeout expired." is logged
            ' as "Error: Timeout expired." The method name is logged separately in xFunctionName.
            xValue = "Error: " & ex.Message
            ' The failure is reported with this method's name so the status log entry identifies
            ' where the error came from. Console output alone is not visible on the display.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
