' Loads one row of seven-day forecast data for a zip code from the WeatherData table and copies
' each column into a matching form-level field ending in _D, turning database nulls into empty
' strings. A SqlDataAdapter runs a parameterised SELECT and fills an in-memory DataSet, managing
' the connection itself. The fields are then read one column at a time from the first returned
' row. Any failure is written to the console and passed to Main.UpdateStatusLog through the shared
' xFunctionName and xValue fields, not rethrown, so a caller cannot tell from the method alone
' whether the fields were refreshed.
Imports System.Data.SqlClient
Partial Public Class Display1B
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Queries by the zip held in xWeatherZipCode4 and fills 49 _D fields, seven for each day 1
    ''' through 7, from the Day, Wx, HiF, LoF, HiC, LoC and Icon columns. When no row matches,
    ''' nothing is assigned, so every field keeps whatever value it had before the call.
    ''' </summary>
    Private Sub Get7DaysForecasts_D()

        Dim xConnection As SqlConnection
        Dim xConnStr As String
        ' The connection string comes from application settings, so pointing at another server or
        ' database needs no code change; the connection is only constructed here, never opened
        ' explicitly.
        xConnStr = My.Settings.ixsaVexConnectionString
        xConnection = New SqlClient.SqlConnection(xConnStr)
        Try
            Dim xSQLCmd As String
            ' The column list names seven columns for each of days 1 through 7, 49 in all, and
            ' each one is read back by name below; dropping a column here without dropping its
            ' read makes the DataRow indexer throw, which lands in the Catch block. Zip is bound
            ' as a parameter rather than concatenated into the text.
            xSQLCmd = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip"
            Dim xAdapter As SqlDataAdapter
            xAdapter = New SqlDataAdapter(xSQLCmd, xConnection)
            ' If coalesces a Nothing zip to an empty string so the parameter always carries a
            ' value; when no row has that value the query returns zero rows and the method falls
            ' through without touching any field.
            xAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            Dim xDataSet As DataSet
            xDataSet = New DataSet
            ' Fill opens the closed connection, runs the SELECT, loads the result into a DataTable
            ' named daForecasts and closes the connection again, because the adapter restores the
            ' connection state it found. This table name must match the name used in every lookup
            ' below.
            xAdapter.Fill(xDataSet, "daForecasts")
            Dim NoOfRows As Integer
            ' Rows.Count is the number of WeatherData rows with this zip; only row 0 is read, so
            ' with two matching rows the second is ignored, and which row comes first is up to the
            ' server since the query has no ORDER BY.
            NoOfRows = xDataSet.Tables("daForecasts").Rows.Count
            ' Guarding on zero rows is what keeps Rows(0) from throwing IndexOutOfRangeException
            ' on an empty table.
            If NoOfRows <> 0 Then
                ' Every column follows the same pattern: DBNull becomes an empty string, otherwise
                ' the cell value is assigned to the field as it is. A NULL ForecastDay1 thus
                ' yields "" while a stored value yields that value, with any conversion decided by
                ' the field's declared type.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay1")) Then
                    xForecastDay1_D = ""
                Else
                    xForecastDay1_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay1")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx1")) Then
                    xForecastWx1_D = ""
                Else
                    xForecastWx1_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx1")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_D = ""
                Else
                    xForecastHiF1_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If
                ' Within each day the order is Day, Wx, HiF, LoF, Icon; the HiC and LoC columns
                ' for all seven days follow in a separate run after day 7. Since each block writes
                ' only its own field, the order does not change the result, except that an
                ' exception partway through leaves earlier fields updated and later ones holding
                ' their old values.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon1")) Then
                    xForecastIcon1_D = ""
                Else
                    xForecastIcon1_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon1")
                End If
                ' Day 2 repeats the day 1 pattern exactly; days 3 through 7 do the same, differing
                ' only in the digit in the column and field names.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay2")) Then
                    xForecastDay2_D = ""
                Else
                    xForecastDay2_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx2")) Then
                    xForecastWx2_D = ""
                Else
                    xForecastWx2_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF2")) Then
                    xForecastHiF2_D = ""
                Else
                    xForecastHiF2_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF2")) Then
                    xForecastLoF2_D = ""
                Else
                    xForecastLoF2_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon2")) Then
                    xForecastIcon2_D = ""
                Else
                    xForecastIcon2_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay3")) Then
                    xForecastDay3_D = ""
                Else
                    xForecastDay3_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx3")) Then
                    xForecastWx3_D = ""
                Else
                    xForecastWx3_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF3")) Then
                    xForecastHiF3_D = ""
                Else
                    xForecastHiF3_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF3")) Then
                    xForecastLoF3_D = ""
                Else
                    xForecastLoF3_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon3")) Then
                    xForecastIcon3_D = ""
                Else
                    xForecastIcon3_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay4")) Then
                    xForecastDay4_D = ""
                Else
                    xForecastDay4_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx4")) Then
                    xForecastWx4_D = ""
                Else
                    xForecastWx4_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF4")) Then
                    xForecastHiF4_D = ""
                Else
                    xForecastHiF4_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF4")) Then
                    xForecastLoF4_D = ""
                Else
                    xForecastLoF4_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon4")) Then
                    xForecastIcon4_D = ""
                Else
                    xForecastIcon4_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay5")) Then
                    xForecastDay5_D = ""
                Else
                    xForecastDay5_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx5")) Then
                    xForecastWx5_D = ""
                Else
                    xForecastWx5_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF5")) Then
                    xForecastHiF5_D = ""
                Else
                    xForecastHiF5_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF5")) Then
                    xForecastLoF5_D = ""
                Else
                    xForecastLoF5_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon5")) Then
                    xForecastIcon5_D = ""
                Else
                    xForecastIcon5_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay6")) Then
                    xForecastDay6_D = ""
                Else
                    xForecastDay6_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx6")) Then
                    xForecastWx6_D = ""
                Else
                    xForecastWx6_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF6")) Then
                    xForecastHiF6_D = ""
                Else
                    xForecastHiF6_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF6")) Then
                    xForecastLoF6_D = ""
                Else
                    xForecastLoF6_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon6")) Then
                    xForecastIcon6_D = ""
                Else
                    xForecastIcon6_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay7")) Then
                    xForecastDay7_D = ""
                Else
                    xForecastDay7_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx7")) Then
                    xForecastWx7_D = ""
                Else
                    xForecastWx7_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF7")) Then
                    xForecastHiF7_D = ""
                Else
                    xForecastHiF7_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF7")) Then
                    xForecastLoF7_D = ""
                Else
                    xForecastLoF7_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon7")) Then
                    xForecastIcon7_D = ""
                Else
                    xForecastIcon7_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon7")
                End If
                ' After day 7 the HiC and LoC pairs for days 1 through 7 are filled with the same
                ' null-to-empty rule; a new day or column needs an entry both here and in the
                ' SELECT list.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_D = ""
                Else
                    xForecastLoC1_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC2")) Then
                    xForecastHiC2_D = ""
                Else
                    xForecastHiC2_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC2")) Then
                    xForecastLoC2_D = ""
                Else
                    xForecastLoC2_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC3")) Then
                    xForecastHiC3_D = ""
                Else
                    xForecastHiC3_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC3")) Then
                    xForecastLoC3_D = ""
                Else
                    xForecastLoC3_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC4")) Then
                    xForecastHiC4_D = ""
                Else
                    xForecastHiC4_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC4")) Then
                    xForecastLoC4_D = ""
                Else
                    xForecastLoC4_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC5")) Then
                    xForecastHiC5_D = ""
                Else
                    xForecastHiC5_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC5")) Then
                    xForecastLoC5_D = ""
                Else
                    xForecastLoC5_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC6")) Then
                    xForecastHiC6_D = ""
                Else
                    xForecastHiC6_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC6")) Then
                    xForecastLoC6_D = ""
                Else
                    xForecastLoC6_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC7")) Then
                    xForecastHiC7_D = ""
                Else
                    xForecastHiC7_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC7")) Then
                    xForecastLoC7_D = ""
                Else
                    xForecastLoC7_D = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC7")
                End If
            End If
            ' In the normal path Fill has already closed the connection, and Close on a closed
            ' SqlConnection is allowed, so this call is harmless.
            xConnection.Close()

        Catch ex As Exception
            ' Close is repeated in the Catch because an exception skips the Close at the end of
            ' the Try; the connection may already be closed here too, which Close tolerates.
            xConnection.Close()
            ' Only ex.Message reaches the console and the status log, not the exception type or
            ' stack trace.
            Console.WriteLine(ex.Message)

            ' xFunctionName and xValue are form-level fields reused as the arguments for the log
            ' call, so each error overwrites them; the logged text is "Error: " followed by the
            ' exception message.
            xFunctionName = "Get7DaysForecasts_D"
            xValue = "Error: " & ex.Message
            ' Once logged, the exception is swallowed and the method returns normally; if it arose
            ' during the copy, the _D fields hold a mix of new values and values from before the
            ' call.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

End Class
