' Looks up the forecast row for the zip code in xWeatherZipCode3 in the WeatherData table and
' copies its 49 columns into the form's matching _C fields. There are seven days, and each has a
' day name, weather text, Fahrenheit high and low, Celsius high and low, and an icon. The data
' moves from the connection string in My.Settings through a SqlDataAdapter into a DataSet, and
' only the first returned row is read. A database NULL becomes empty text, and an empty result
' blanks all 49 fields. Any exception is written to the console and passed to Main.UpdateStatusLog
' under this method's name.
Imports WMPLib
Imports System.Data.SqlClient

Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reports nothing back to its caller: all results land in the shared xForecast..._C fields, so
    ''' anything that shows them should run after this method returns. If the call fails,
    ''' Main.UpdateStatusLog is the only sign of it.
    ''' </summary>
    Private Sub Get7DaysForecasts_C()
        ' The connection string comes from application settings and not from the code, so pointing
        ' at another database needs no change here.
        Dim strPathToDatabase As String = My.Settings.ixsaVexConnectionString
        ' The connection is created outside the Try so the Catch block can still reach it and
        ' close it. It is never opened here because SqlDataAdapter.Fill opens a closed connection
        ' itself and returns it to the closed state afterwards.
        Dim objDatabaseConnection As New SqlConnection(strPathToDatabase)
        Try
            ' The query asks for seven columns per day, in the order day, weather, high F, low F,
            ' high C, low C, icon. The code below reads every column by name and not by position,
            ' so the order in this list can change freely. Renaming a column, however, means
            ' editing this text and both reads of that column in its If block.
            Dim strQuery As String = "SELECT " & _
                "ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, " & _
                "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, " & _
                "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, " & _
                "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, " & _
                "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, " & _
                "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, " & _
                "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 " & _
                    "FROM WeatherData " & _
                        "WHERE Zip = @Zip"
            ' The adapter wraps the query in its SelectCommand, which carries the @Zip parameter.
            ' This keeps the zip value out of the SQL text itself.
            Dim da As New SqlDataAdapter(strQuery, objDatabaseConnection)
            ' If() replaces a Nothing zip code with String.Empty, so the parameter is always given
            ' a value. Nothing is checked here about which rows that value might match.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, String.Empty))
            Dim ds As New DataSet()
            ' Fill loads the results into a table named "daForecasts". Every lookup below indexes
            ' the DataSet by this same name, so the two must be changed together.
            da.Fill(ds, "daForecasts")
            ' c counts the matching rows, and only zero versus non-zero matters. If several rows
            ' share the zip, only Rows(0) is used, and the query has no ORDER BY to decide which
            ' row comes first.
            Dim c = ds.Tables("daForecasts").Rows.Count
            ' With no matching row, every forecast field is set to empty text, so the screen does
            ' not keep showing the last forecast it read.
            If c <> 0 Then

                ' Each field follows the same pattern: a NULL column gives "", and any other value
                ' is assigned as returned. For example, a row with ForecastDay1 NULL and
                ' ForecastWx1 set gives xForecastDay1_C = "" while xForecastWx1_C still receives
                ' its text. The fields do not depend on each other, so one NULL never blanks its
                ' neighbours.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastDay1")) Then
                    xForecastDay1_C = ""
                Else
                    xForecastDay1_C = ds.Tables("daForecasts").Rows(0)("ForecastDay1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastWx1")) Then
                    xForecastWx1_C = ""
                Else
                    xForecastWx1_C = ds.Tables("daForecasts").Rows(0)("ForecastWx1")
                End If

                ' Temperatures are assigned as the database returns them and are not formatted or
                ' converted between scales. The Fahrenheit and Celsius values come from separate
                ' columns, so nothing here keeps them consistent with each other.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = ds.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = ds.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                ' The icon column is copied unchanged. Whatever draws the icon receives either the
                ' stored value or "" when the column is NULL.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastIcon1")) Then
                    xForecastIcon1_C = ""
                Else
                    xForecastIcon1_C = ds.Tables("daForecasts").Rows(0)("ForecastIcon1")
                End If

                ' Days 2 to 7 repeat the day-1 blocks with the day number changed in both the
                ' column name and the field name. An edit to one day's handling has to be repeated
                ' in all seven copies to keep them alike.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastDay2")) Then
                    xForecastDay2_C = ""
                Else
                    xForecastDay2_C = ds.Tables("daForecasts").Rows(0)("ForecastDay2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastWx2")) Then
                    xForecastWx2_C = ""
                Else
                    xForecastWx2_C = ds.Tables("daForecasts").Rows(0)("ForecastWx2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF2")) Then
                    xForecastHiF2_C = ""
                Else
                    xForecastHiF2_C = ds.Tables("daForecasts").Rows(0)("ForecastHiF2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF2")) Then
                    xForecastLoF2_C = ""
                Else
                    xForecastLoF2_C = ds.Tables("daForecasts").Rows(0)("ForecastLoF2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastIcon2")) Then
                    xForecastIcon2_C = ""
                Else
                    xForecastIcon2_C = ds.Tables("daForecasts").Rows(0)("ForecastIcon2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastDay3")) Then
                    xForecastDay3_C = ""
                Else
                    xForecastDay3_C = ds.Tables("daForecasts").Rows(0)("ForecastDay3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastWx3")) Then
                    xForecastWx3_C = ""
                Else
                    xForecastWx3_C = ds.Tables("daForecasts").Rows(0)("ForecastWx3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF3")) Then
                    xForecastHiF3_C = ""
                Else
                    xForecastHiF3_C = ds.Tables("daForecasts").Rows(0)("ForecastHiF3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF3")) Then
                    xForecastLoF3_C = ""
                Else
                    xForecastLoF3_C = ds.Tables("daForecasts").Rows(0)("ForecastLoF3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastIcon3")) Then
                    xForecastIcon3_C = ""
                Else
                    xForecastIcon3_C = ds.Tables("daForecasts").Rows(0)("ForecastIcon3")
                End If

                ' Day 4 onward follows the same NULL-to-empty rule. A NULL in one day's columns
                ' leaves the other days untouched.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastDay4")) Then
                    xForecastDay4_C = ""
                Else
                    xForecastDay4_C = ds.Tables("daForecasts").Rows(0)("ForecastDay4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastWx4")) Then
                    xForecastWx4_C = ""
                Else
                    xForecastWx4_C = ds.Tables("daForecasts").Rows(0)("ForecastWx4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF4")) Then
                    xForecastHiF4_C = ""
                Else
                    xForecastHiF4_C = ds.Tables("daForecasts").Rows(0)("ForecastHiF4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF4")) Then
                    xForecastLoF4_C = ""
                Else
                    xForecastLoF4_C = ds.Tables("daForecasts").Rows(0)("ForecastLoF4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastIcon4")) Then
                    xForecastIcon4_C = ""
                Else
                    xForecastIcon4_C = ds.Tables("daForecasts").Rows(0)("ForecastIcon4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastDay5")) Then
                    xForecastDay5_C = ""
                Else
                    xForecastDay5_C = ds.Tables("daForecasts").Rows(0)("ForecastDay5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastWx5")) Then
                    xForecastWx5_C = ""
                Else
                    xForecastWx5_C = ds.Tables("daForecasts").Rows(0)("ForecastWx5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF5")) Then
                    xForecastHiF5_C = ""
                Else
                    xForecastHiF5_C = ds.Tables("daForecasts").Rows(0)("ForecastHiF5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF5")) Then
                    xForecastLoF5_C = ""
                Else
                    xForecastLoF5_C = ds.Tables("daForecasts").Rows(0)("ForecastLoF5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastIcon5")) Then
                    xForecastIcon5_C = ""
                Else
                    xForecastIcon5_C = ds.Tables("daForecasts").Rows(0)("ForecastIcon5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastDay6")) Then
                    xForecastDay6_C = ""
                Else
                    xForecastDay6_C = ds.Tables("daForecasts").Rows(0)("ForecastDay6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastWx6")) Then
                    xForecastWx6_C = ""
                Else
                    xForecastWx6_C = ds.Tables("daForecasts").Rows(0)("ForecastWx6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF6")) Then
                    xForecastHiF6_C = ""
                Else
                    xForecastHiF6_C = ds.Tables("daForecasts").Rows(0)("ForecastHiF6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF6")) Then
                    xForecastLoF6_C = ""
                Else
                    xForecastLoF6_C = ds.Tables("daForecasts").Rows(0)("ForecastLoF6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastIcon6")) Then
                    xForecastIcon6_C = ""
                Else
                    xForecastIcon6_C = ds.Tables("daForecasts").Rows(0)("ForecastIcon6")
                End If

                ' Day 7 is the last day read. The query has no columns past 7, so this method
                ' never fills any other day.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastDay7")) Then
                    xForecastDay7_C = ""
                Else
                    xForecastDay7_C = ds.Tables("daForecasts").Rows(0)("ForecastDay7")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastWx7")) Then
                    xForecastWx7_C = ""
                Else
                    xForecastWx7_C = ds.Tables("daForecasts").Rows(0)("ForecastWx7")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiF7")) Then
                    xForecastHiF7_C = ""
                Else
                    xForecastHiF7_C = ds.Tables("daForecasts").Rows(0)("ForecastHiF7")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoF7")) Then
                    xForecastLoF7_C = ""
                Else
                    xForecastLoF7_C = ds.Tables("daForecasts").Rows(0)("ForecastLoF7")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastIcon7")) Then
                    xForecastIcon7_C = ""
                Else
                    xForecastIcon7_C = ds.Tables("daForecasts").Rows(0)("ForecastIcon7")
                End If


                ' The Celsius highs and lows for all seven days are handled here as a separate
                ' group, after the Fahrenheit fields, unlike the per-day order of the query. This
                ' ordering has no effect on the result because each assignment stands alone.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    xForecastHiC1_C = ""
                Else
                    xForecastHiC1_C = ds.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = ds.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC2")) Then
                    xForecastHiC2_C = ""
                Else
                    xForecastHiC2_C = ds.Tables("daForecasts").Rows(0)("ForecastHiC2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC2")) Then
                    xForecastLoC2_C = ""
                Else
                    xForecastLoC2_C = ds.Tables("daForecasts").Rows(0)("ForecastLoC2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC3")) Then
                    xForecastHiC3_C = ""
                Else
                    xForecastHiC3_C = ds.Tables("daForecasts").Rows(0)("ForecastHiC3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC3")) Then
                    xForecastLoC3_C = ""
                Else
                    xForecastLoC3_C = ds.Tables("daForecasts").Rows(0)("ForecastLoC3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC4")) Then
                    xForecastHiC4_C = ""
                Else
                    xForecastHiC4_C = ds.Tables("daForecasts").Rows(0)("ForecastHiC4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC4")) Then
                    xForecastLoC4_C = ""
                Else
                    xForecastLoC4_C = ds.Tables("daForecasts").Rows(0)("ForecastLoC4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC5")) Then
                    xForecastHiC5_C = ""
                Else
                    xForecastHiC5_C = ds.Tables("daForecasts").Rows(0)("ForecastHiC5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC5")) Then
                    xForecastLoC5_C = ""
                Else
                    xForecastLoC5_C = ds.Tables("daForecasts").Rows(0)("ForecastLoC5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC6")) Then
                    xForecastHiC6_C = ""
                Else
                    xForecastHiC6_C = ds.Tables("daForecasts").Rows(0)("ForecastHiC6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC6")) Then
                    xForecastLoC6_C = ""
                Else
                    xForecastLoC6_C = ds.Tables("daForecasts").Rows(0)("ForecastLoC6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastHiC7")) Then
                    xForecastHiC7_C = ""
                Else
                    xForecastHiC7_C = ds.Tables("daForecasts").Rows(0)("ForecastHiC7")
                End If
                ' This is the last column read from the row. After it, all 49 fields hold either
                ' row data or "".
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("ForecastLoC7")) Then
                    xForecastLoC7_C = ""
                Else
                    xForecastLoC7_C = ds.Tables("daForecasts").Rows(0)("ForecastLoC7")
                End If

            Else
                ' The blanking branch clears the same 49 fields that the branch above fills,
                ' Celsius fields included. A field added to one branch must also be added here, or
                ' it would keep a stale value when no row matches.
                xForecastDay1_C = "" : xForecastWx1_C = "" : xForecastHiF1_C = "" : xForecastLoF1_C = "" : xForecastHiC1_C = "" : xForecastLoC1_C = "" : xForecastIcon1_C = ""
                xForecastDay2_C = "" : xForecastWx2_C = "" : xForecastHiF2_C = "" : xForecastLoF2_C = "" : xForecastHiC2_C = "" : xForecastLoC2_C = "" : xForecastIcon2_C = ""
                xForecastDay3_C = "" : xForecastWx3_C = "" : xForecastHiF3_C = "" : xForecastLoF3_C = "" : xForecastHiC3_C = "" : xForecastLoC3_C = "" : xForecastIcon3_C = ""
                xForecastDay4_C = "" : xForecastWx4_C = "" : xForecastHiF4_C = "" : xForecastLoF4_C = "" : xForecastHiC4_C = "" : xForecastLoC4_C = "" : xForecastIcon4_C = ""
                xForecastDay5_C = "" : xForecastWx5_C = "" : xForecastHiF5_C = "" : xForecastLoF5_C = "" : xForecastHiC5_C = "" : xForecastLoC5_C = "" : xForecastIcon5_C = ""
                xForecastDay6_C = "" : xForecastWx6_C = "" : xForecastHiF6_C = "" : xForecastLoF6_C = "" : xForecastHiC6_C = "" : xForecastLoC6_C = "" : xForecastIcon6_C = ""
                xForecastDay7_C = "" : xForecastWx7_C = "" : xForecastHiF7_C = "" : xForecastLoF7_C = "" : xForecastHiC7_C = "" : xForecastLoC7_C = "" : xForecastIcon7_C = ""
            End If
            ' This is reached only when Fill and every column read succeed. Fill has normally
            ' already closed the connection by this point.
            objDatabaseConnection.Close()

        Catch ex As Exception
            ' Any failure jumps here, such as a connection error inside Fill, or a column name
            ' missing from the result, which makes the row indexer throw. Fields assigned before
            ' the failing line keep their new values, while the rest keep whatever they held
            ' before, so a partial update is possible.
            objDatabaseConnection.Close()
            ' The message goes to the console, which only helps when the program runs with a
            ' console or a debugger attached.
            Console.WriteLine(ex.Message)

            ' xFunctionName and xValue are shared fields that are set just before the log call.
            ' Any other code that reads them afterwards will see this error.
            xFunctionName = "Get7DaysForecasts_C"
            ' The exception message gets an "Error: " prefix. For example, an ex.Message of
            ' "Timeout expired." is logged as "Error: Timeout expired.".
            xValue = "Error: " & ex.Message
            ' Main.UpdateStatusLog receives the method name and the prefixed message. The
            ' exception is not rethrown, so the caller carries on as if the call had succeeded.
            Main.UpdateStatusLog(xFunctionName, xValue)


        End Try
    End Sub

End Class
