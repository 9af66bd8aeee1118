Imports System.Data.SqlClient
Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

#Region "Fields B"

#Region "Fields D"

#End Region

#End Region

    ''' <summary>
    ''' Loads the seven-day forecast for xWeatherZipCode2 from WeatherData into the _B fields. If no
    ''' row matches, every field keeps the value it had before. If several rows match, only the
    ''' first one returned is used, and without an ORDER BY the database decides which row that is.
    ''' Errors are logged and swallowed, so the caller cannot tell a failed load from a successful
    ''' one.
    ''' </summary>
    Private Sub Get7DaysForecasts_B()
        ' conn is declared and created before the Try so that the Catch block, which cannot see
        ' variables declared inside the Try, can still call Close on the same object.
        Dim conn As SqlConnection

#Region "Database Connectivity"
        ' Setup the data connection.
        Dim MyConnString As String
        ' The setting is read and the SqlConnection is built before the Try. An exception here,
        ' for example a malformed connection string rejected by the SqlConnection constructor, is
        ' not caught by this method and reaches the caller without a status-log entry.
        MyConnString = My.Settings.ixsaVexConnectionString
        ' The connection is not opened here. Fill opens a closed connection itself and leaves it
        ' closed again when it finishes.
        conn = New SqlConnection(MyConnString)
        ' Setup the query string.
        Try
            ' sqlQuery is assembled from constant text on every call. The zip code never becomes
            ' part of it; only the @Zip parameter name does.
            Dim sqlQuery As String
            ' Each continued piece keeps a space at its join so tokens stay apart. Without the
            ' space before WHERE the text would read "FROM WeatherDataWHERE" and Fill would throw.
            ' The 49 columns come in seven groups of seven, one group per day, each in the order
            ' Day, Wx, HiF, LoF, HiC, LoC, Icon. That order is not relied on, because every cell
            ' is later read by name.
            sqlQuery = "SELECT " _
                       & "ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, " _
                       & "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, " _
                       & "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, " _
                       & "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, " _
                       & "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, " _
                       & "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, " _
                       & "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 " _
                       & "FROM WeatherData" _
                       & " WHERE Zip = @Zip"
            ' Create a DataAdapter object.
            Dim da As SqlDataAdapter
            ' The adapter wraps sqlQuery and conn in its SelectCommand. That is why the parameter
            ' is added to da.SelectCommand next, and why Fill later needs no connection argument.
            da = New SqlDataAdapter(sqlQuery, conn)
            ' Nothing is swapped for an empty string so the parameter always carries a value. An
            ' empty zip then matches only rows whose Zip is empty, which normally means no row and
            ' no change to the fields.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            ' Create and fill a DataSet.
            Dim DsForecasts As DataSet
            ' A new DataSet is made on every call, so the table filled below holds only rows from
            ' this query. Filling a table that already had rows would add to them and raise the
            ' count.
            DsForecasts = New DataSet()
            ' The table name "daForecasts" must match every Tables("daForecasts") lookup below. A
            ' mismatch returns Nothing and throws on first use.
            da.Fill(DsForecasts, "daForecasts")
            ' Only whether NumRecs is zero is tested. A count of 1 and a count of 5 lead to the
            ' same copy from Rows(0).
            Dim NumRecs As Integer
            ' With zero rows the whole copy block is skipped rather than clearing the fields, so
            ' the screen keeps showing the last forecast that was loaded.
            NumRecs = DsForecasts.Tables("daForecasts").Rows.Count

            ' =============================================================================
            If NumRecs <> 0 Then

                ' Every cell goes through the same rule: DBNull becomes "", and anything else is
                ' converted implicitly to String. For example, a numeric 72 in ForecastHiF1 is
                ' stored as "72". Columns are read by name, so each name must also appear in the
                ' SELECT list, or Item throws and the load stops at that point.
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")) = True Then
                    ' A NULL here blanks only the day 1 name. The reads of the other 48 columns
                    ' still go on, so a partly NULL row fills every field, some of them with "".
                    xForecastDay1_B = ""
                Else
                    ' If this conversion fails or a later read throws, the fields already assigned
                    ' keep their new values and the rest keep their old ones. A failed load can
                    ' therefore leave a mix of two forecasts.
                    xForecastDay1_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If

                ' Every block looks up Tables("daForecasts").Rows(0) again by name rather than
                ' holding the row in a variable. Each read therefore repeats the table lookup and
                ' depends on the same table name.
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")) = True Then
                    ' Once a row exists the old value is always replaced, either by the cell value
                    ' or by "". A stale day 1 weather text cannot survive a successful load.
                    xForecastWx1_B = ""
                Else
                    xForecastWx1_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If

                ' HiF and LoF for each day are read here, inside that day's group. The HiC and LoC
                ' columns of the same day are copied later, in the separate Celsius pass.
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                    xForecastHiF1_B = ""
                Else
                    ' When the cell is not text, the implicit conversion formats it with the
                    ' current culture. For example, a decimal 72.5 becomes "72.5" under an English
                    ' culture but "72,5" where the comma is the decimal separator.
                    xForecastHiF1_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                    xForecastLoF1_B = ""
                Else
                    ' Hi and Lo are tested separately. If only LoF1 is NULL, the day ends up with
                    ' a high value and an empty low.
                    xForecastLoF1_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                ' Icon columns get no special handling. The cell is copied as it is, or "" when it
                ' is NULL.
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) = True Then
                    xForecastIcon1_B = ""
                Else
                    xForecastIcon1_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If

                '======================================================================
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")) = True Then
                    ' From here each day repeats the day 1 blocks. The digit in the column name
                    ' and the digit in the _B field name must match, or one day's value is written
                    ' into another day's field.
                    xForecastDay2_B = ""
                Else
                    xForecastDay2_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If

                ' IsDBNull accepts any object, so the check works whatever the column type. It
                ' returns True only for DBNull.Value, which is what the table holds for a database
                ' NULL.
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")) = True Then
                    xForecastWx2_B = ""
                Else
                    xForecastWx2_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) = True Then
                    xForecastHiF2_B = ""
                Else
                    xForecastHiF2_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If

                ' No value is compared with another column. For example, a LoF2 larger than HiF2
                ' is copied unchanged.
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) = True Then
                    xForecastLoF2_B = ""
                Else
                    xForecastLoF2_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) = True Then
                    xForecastIcon2_B = ""
                Else
                    xForecastIcon2_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If

                '======================================================================
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")) = True Then
                    ' Day 3 starts the third group. Days 1 to 7 each read the same five columns in
                    ' this pass, in the order Day, Wx, HiF, LoF, Icon.
                    xForecastDay3_B = ""
                Else
                    xForecastDay3_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")) = True Then
                    xForecastWx3_B = ""
                Else
                    xForecastWx3_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) = True Then
                    xForecastHiF3_B = ""
                Else
                    xForecastHiF3_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) = True Then
                    xForecastLoF3_B = ""
                Else
                    xForecastLoF3_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) = True Then
                    xForecastIcon3_B = ""
                Else
                    xForecastIcon3_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If

                '======================================================================
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")) = True Then
                    xForecastDay4_B = ""
                Else
                    ' If a column is renamed in WeatherData, its name in sqlQuery and its name in
                    ' the matching Item call must change together. Changing only the query makes
                    ' Item throw at this kind of line.
                    xForecastDay4_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")) = True Then
                    xForecastWx4_B = ""
                Else
                    xForecastWx4_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) = True Then
                    xForecastHiF4_B = ""
                Else
                    xForecastHiF4_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) = True Then
                    xForecastLoF4_B = ""
                Else
                    xForecastLoF4_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) = True Then
                    xForecastIcon4_B = ""
                Else
                    xForecastIcon4_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If

                '======================================================================
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")) = True Then
                    ' By this point the fields for days 1 to 4 are already set. A failure from
                    ' here on leaves those updated, while days 5 to 7 and all Celsius fields keep
                    ' their earlier values.
                    xForecastDay5_B = ""
                Else
                    xForecastDay5_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")) = True Then
                    xForecastWx5_B = ""
                Else
                    xForecastWx5_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) = True Then
                    xForecastHiF5_B = ""
                Else
                    xForecastHiF5_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) = True Then
                    xForecastLoF5_B = ""
                Else
                    xForecastLoF5_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) = True Then
                    xForecastIcon5_B = ""
                Else
                    xForecastIcon5_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If

                '======================================================================
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")) = True Then
                    xForecastDay6_B = ""
                Else
                    xForecastDay6_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")) = True Then
                    xForecastWx6_B = ""
                Else
                    xForecastWx6_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) = True Then
                    xForecastHiF6_B = ""
                Else
                    xForecastHiF6_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) = True Then
                    xForecastLoF6_B = ""
                Else
                    xForecastLoF6_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) = True Then
                    xForecastIcon6_B = ""
                Else
                    xForecastIcon6_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If

                '======================================================================
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")) = True Then
                    ' Day 7 is the last group of this first pass. After ForecastIcon7 the code
                    ' moves on to the Celsius pairs for all seven days.
                    xForecastDay7_B = ""
                Else
                    xForecastDay7_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")) = True Then
                    xForecastWx7_B = ""
                Else
                    xForecastWx7_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) = True Then
                    xForecastHiF7_B = ""
                Else
                    xForecastHiF7_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) = True Then
                    xForecastLoF7_B = ""
                Else
                    xForecastLoF7_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) = True Then
                    xForecastIcon7_B = ""
                Else
                    xForecastIcon7_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If

                '====================================================================================================
                ' Celsius Temperature variables
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                    ' The Celsius columns are copied in day order, Hi then Lo for each day: two
                    ' fields per day, 14 in all.
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

                '----------------------------------------------------------------------
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) = True Then
                    xForecastHiC2_B = ""
                Else
                    ' A NULL HiC2 blanks only xForecastHiC2_B. HiF2 was read earlier from its own
                    ' column, so a day can show a HiF value next to an empty HiC.
                    xForecastHiC2_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) = True Then
                    xForecastLoC2_B = ""
                Else
                    xForecastLoC2_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If

                '----------------------------------------------------------------------
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) = True Then
                    xForecastHiC3_B = ""
                Else
                    xForecastHiC3_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) = True Then
                    xForecastLoC3_B = ""
                Else
                    xForecastLoC3_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If

                '----------------------------------------------------------------------
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) = True Then
                    xForecastHiC4_B = ""
                Else
                    ' These values pass through the same culture-dependent conversion as the HiF
                    ' and LoF columns. A non-integer Celsius value may therefore show a comma or a
                    ' point depending on the machine's settings.
                    xForecastHiC4_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) = True Then
                    xForecastLoC4_B = ""
                Else
                    xForecastLoC4_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If

                '----------------------------------------------------------------------
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) = True Then
                    xForecastHiC5_B = ""
                Else
                    xForecastHiC5_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) = True Then
                    xForecastLoC5_B = ""
                Else
                    ' Each Celsius block reads its cell twice, once for the NULL test and once for
                    ' the copy. Both reads come from the in-memory table, not from the database.
                    xForecastLoC5_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If

                '----------------------------------------------------------------------
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) = True Then
                    xForecastHiC6_B = ""
                Else
                    xForecastHiC6_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) = True Then
                    xForecastLoC6_B = ""
                Else
                    xForecastLoC6_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If

                '----------------------------------------------------------------------
                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) = True Then
                    xForecastHiC7_B = ""
                Else
                    xForecastHiC7_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If

                If IsDBNull(DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) = True Then
                    xForecastLoC7_B = ""
                Else
                    ' LoC7 is the last column read. Reaching the end of this block means all 49
                    ' fields now hold values from the same database row.
                    xForecastLoC7_B = DsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If

            End If

            ' The connection is closed on both the success path and the error path, so nothing is
            ' left open when the method exits.
            conn.Close()

        Catch ex As Exception
            ' Close runs before logging, so the connection is released even if the logging call
            ' below throws.
            conn.Close()
            ' Only the message text is written to the console, not the stack trace or any inner
            ' exception.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields reused to pass the caller name and
            ' message to Main.UpdateStatusLog. Whatever they held before is overwritten.
            xFunctionName = "Get7DaysForecasts_B"
            ' For example, if the WeatherData table does not exist, SQL Server reports "Invalid
            ' object name 'WeatherData'." and xValue becomes "Error: Invalid object name
            ' 'WeatherData'."
            xValue = "Error: " & ex.Message
            ' This call sits outside any Try. If it throws, that exception leaves the method and
            ' reaches the caller.
            Main.UpdateStatusLog(xFunctionName, xValue)
            ' The exception is not rethrown, so callers continue with whatever the fields hold.
            Return
        End Try
#End Region

    End Sub

End Class
