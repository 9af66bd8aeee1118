' Loads one row of seven-day forecast data for a zip code from the WeatherData table and copies
' its 49 columns into the form's _C fields as strings. Get7DaysForecasts_C builds a parameterized
' query from xWeatherZipCode3, fills a DataSet table named daForecasts and reads only the first
' returned row. Each column becomes an empty string when it holds DBNull and its string form
' otherwise, so a run that reaches the end leaves no _C field as Nothing. Callers set
' xWeatherZipCode3 before the call and read the _C fields after it. Errors are written to the
' console and to Main.UpdateStatusLog and are not passed back to the caller.
Partial Public Class Display2B
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Runs synchronously and blocks the caller until the query and all 49 assignments finish. It
    ''' returns nothing: its results are the _C fields and, on error, the xFunctionName and xValue
    ''' fields plus a status log entry.
    ''' </summary>
    Private Sub Get7DaysForecasts_C()
        'Purpose: Retrieve 7 days forecasts data

        Dim MyConnection As System.Data.SqlClient.SqlConnection
        ' The adapter, query text and DataSet are local to each call, so nothing read here
        ' survives except the values copied into the _C fields.
        Dim DataAdapter As System.Data.SqlClient.SqlDataAdapter
        Dim Sql As String
        Dim DataSet As System.Data.DataSet


        ' The connection string comes from the application's settings, so changing that setting
        ' points this query at a different database without code changes. Creating the
        ' SqlConnection below does not open it.
        Dim STRING_CONNECTION As String = My.Settings.ixsaVexConnectionString
        MyConnection = New SqlClient.SqlConnection(STRING_CONNECTION)
        ' Everything from building the query to the last field assignment sits inside this Try, so
        ' both database errors and failures while reading a column end in the Catch block.
        Try

            ' Requests seven groups of seven columns, one group for each day numbered 1 to 7: Day,
            ' Wx, HiF, LoF, HiC, LoC and Icon. Every name here must match the Item lookups below
            ' exactly, because looking up a column that is not in the filled table throws and
            ' sends control to the Catch.
            Sql = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, " & _
                  "ForecastHiC1, ForecastLoC1, ForecastIcon1, " & _
                  "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, " & _
                  "ForecastLoC2, ForecastIcon2, " & _
                  "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, " & _
                  "ForecastLoC3, ForecastIcon3, " & _
                  "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, " & _
                  "ForecastLoC4, ForecastIcon4, " & _
                  "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, " & _
                  "ForecastLoC5, ForecastIcon5, " & _
                  "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, " & _
                  "ForecastLoC6, ForecastIcon6, " & _
                  "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, " & _
                  "ForecastLoC7, ForecastIcon7 " & _
                  "FROM WeatherData WHERE Zip = @Zip"

            ' The adapter takes the query text and the connection, and its SelectCommand is the
            ' command that receives the zip parameter next.
            DataAdapter = New SqlClient.SqlDataAdapter(Sql, MyConnection)
            ' The zip code is bound as a parameter rather than joined into the SQL text. If turns
            ' a Nothing xWeatherZipCode3 into an empty string, so the parameter always has a
            ' value, and an unset zip matches only rows whose Zip column equals that empty string.
            DataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            ' A new DataSet on each call means no rows from an earlier call can be mixed into this
            ' one.
            DataSet = New System.Data.DataSet

            ' Fill opens the connection itself when it is closed, runs the query and returns the
            ' connection to its closed state. It names the result table daForecasts, the name
            ' every lookup below depends on.
            DataAdapter.Fill(DataSet, "daForecasts")

            ' When no row matches the zip, the method returns before any assignment. Every _C
            ' field then keeps whatever value it held before this call, so stale forecasts from an
            ' earlier zip stay in place.
            If DataSet.Tables("daForecasts").Rows.Count = 0 Then
                ' Close on a connection that Fill has already closed has no effect, so this only
                ' guarantees the closed state before the early exit.
                MyConnection.Close()
                Exit Sub
            End If


            'Retrieve 7 days forecast data
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay1")) = True Then
                ' Only Rows(0) is read, so when several rows share the zip, the extra rows are
                ' ignored. Each column follows the same pattern: DBNull becomes "" and any other
                ' value is converted with CType. A numeric 72 in ForecastHiF1, for example,
                ' becomes the string "72".
                xForecastDay1_C = ""
            Else
                xForecastDay1_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay1"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx1")) = True Then
                xForecastWx1_C = ""
            Else
                xForecastWx1_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx1"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                xForecastHiF1_C = ""
            Else
                xForecastHiF1_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                xForecastLoF1_C = ""
            Else
                xForecastLoF1_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) = True Then
                xForecastIcon1_C = ""
            Else
                xForecastIcon1_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon1"), String)
            End If
            '--------------------------------------------


            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay2")) = True Then
                ' Day 2 repeats the day 1 pattern, and the column name and the field differ only
                ' in the digit. When editing any block, change both together, or one day's value
                ' ends up in another day's field.
                xForecastDay2_C = ""
            Else
                xForecastDay2_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay2"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx2")) = True Then
                xForecastWx2_C = ""
            Else
                xForecastWx2_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx2"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) = True Then
                xForecastHiF2_C = ""
            Else
                xForecastHiF2_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF2"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) = True Then
                xForecastLoF2_C = ""
            Else
                xForecastLoF2_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF2"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) = True Then
                xForecastIcon2_C = ""
            Else
                xForecastIcon2_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon2"), String)
            End If
            '--------------------------------------------


            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay3")) = True Then
                ' Day 3 assignments. A failure in any block leaves the fields of earlier blocks
                ' already updated while later fields keep their old values.
                xForecastDay3_C = ""
            Else
                xForecastDay3_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay3"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx3")) = True Then
                xForecastWx3_C = ""
            Else
                xForecastWx3_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx3"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) = True Then
                xForecastHiF3_C = ""
            Else
                xForecastHiF3_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF3"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) = True Then
                xForecastLoF3_C = ""
            Else
                xForecastLoF3_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF3"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) = True Then
                xForecastIcon3_C = ""
            Else
                xForecastIcon3_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon3"), String)
            End If
            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay4")) = True Then
                ' Day 4 follows the same DBNull-to-empty-string rule as the earlier days.
                xForecastDay4_C = ""
            Else
                xForecastDay4_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay4"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx4")) = True Then
                xForecastWx4_C = ""
            Else
                xForecastWx4_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx4"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) = True Then
                xForecastHiF4_C = ""
            Else
                xForecastHiF4_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF4"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) = True Then
                xForecastLoF4_C = ""
            Else
                xForecastLoF4_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF4"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) = True Then
                xForecastIcon4_C = ""
            Else
                xForecastIcon4_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon4"), String)
            End If
            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay5")) = True Then
                ' Day 5 assignments. They depend on the ForecastDay5 through ForecastIcon5 columns
                ' named in the SELECT.
                xForecastDay5_C = ""
            Else
                xForecastDay5_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay5"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx5")) = True Then
                xForecastWx5_C = ""
            Else
                xForecastWx5_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx5"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) = True Then
                xForecastHiF5_C = ""
            Else
                xForecastHiF5_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF5"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) = True Then
                xForecastLoF5_C = ""
            Else
                xForecastLoF5_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF5"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) = True Then
                xForecastIcon5_C = ""
            Else
                xForecastIcon5_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon5"), String)
            End If
            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay6")) = True Then
                ' Day 6 assignments. They use the same single row, Rows(0), as every other block.
                xForecastDay6_C = ""
            Else
                xForecastDay6_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay6"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx6")) = True Then
                xForecastWx6_C = ""
            Else
                xForecastWx6_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx6"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) = True Then
                xForecastHiF6_C = ""
            Else
                xForecastHiF6_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF6"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) = True Then
                xForecastLoF6_C = ""
            Else
                xForecastLoF6_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF6"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) = True Then
                xForecastIcon6_C = ""
            Else
                xForecastIcon6_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon6"), String)
            End If
            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay7")) = True Then
                ' Day 7 is the last group of Day, Wx, HiF, LoF and Icon columns. The HiC and LoC
                ' columns for all seven days are read afterwards in their own pass.
                xForecastDay7_C = ""
            Else
                xForecastDay7_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastDay7"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx7")) = True Then
                xForecastWx7_C = ""
            Else
                xForecastWx7_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastWx7"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) = True Then
                xForecastHiF7_C = ""
            Else
                xForecastHiF7_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF7"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) = True Then
                xForecastLoF7_C = ""
            Else
                xForecastLoF7_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF7"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) = True Then
                xForecastIcon7_C = ""
            Else
                xForecastIcon7_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon7"), String)
            End If


            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                ' The HiC and LoC columns are read after all other columns, although the SELECT
                ' lists them inside each day's group. Column order in the query does not matter,
                ' because every lookup is by name.
                xForecastHiC1_C = ""
            Else
                xForecastHiC1_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                xForecastLoC1_C = ""
            Else
                xForecastLoC1_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1"), String)
            End If
            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) = True Then
                ' HiC2 and LoC2 follow the same rule: DBNull becomes "" and any other value
                ' becomes its string form.
                xForecastHiC2_C = ""
            Else
                xForecastHiC2_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC2"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) = True Then
                xForecastLoC2_C = ""
            Else
                xForecastLoC2_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC2"), String)
            End If

            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) = True Then
                ' Day 3 HiC and LoC values.
                xForecastHiC3_C = ""
            Else
                xForecastHiC3_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC3"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) = True Then
                xForecastLoC3_C = ""
            Else
                xForecastLoC3_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC3"), String)
            End If

            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) = True Then
                ' Day 4 HiC and LoC values.
                xForecastHiC4_C = ""
            Else
                xForecastHiC4_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC4"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) = True Then
                xForecastLoC4_C = ""
            Else
                xForecastLoC4_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC4"), String)
            End If

            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) = True Then
                ' Day 5 HiC and LoC values.
                xForecastHiC5_C = ""
            Else
                xForecastHiC5_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC5"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) = True Then
                xForecastLoC5_C = ""
            Else
                xForecastLoC5_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC5"), String)
            End If

            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) = True Then
                ' Day 6 HiC and LoC values.
                xForecastHiC6_C = ""
            Else
                xForecastHiC6_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC6"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) = True Then
                xForecastLoC6_C = ""
            Else
                xForecastLoC6_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC6"), String)
            End If

            '--------------------------------------------
            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) = True Then
                ' Day 7 HiC and LoC values. These are the last assignments before the success path
                ' closes the connection.
                xForecastHiC7_C = ""
            Else
                xForecastHiC7_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC7"), String)
            End If

            If IsDBNull(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) = True Then
                xForecastLoC7_C = ""
            Else
                xForecastLoC7_C = CType(DataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC7"), String)
            End If

            ' On the success path Fill has already closed the connection, so this call leaves the
            ' state unchanged. When this line is reached, all 49 _C fields hold values from the
            ' current row.
            MyConnection.Close() 'Close database connection (Data Connection)

        Catch ex As Exception
            ' The connection is closed before logging, whichever step failed. Any _C fields
            ' assigned before the exception keep their new values, so the fields can hold a mix of
            ' this call's data and older data.
            MyConnection.Close()
            ' The message goes to the console first, separately from the status log entry below.
            Console.WriteLine(ex.Message)


            ' xFunctionName and xValue are shared fields that this handler overwrites. For an
            ' exception whose message is "Timeout expired", xValue becomes "Error: Timeout
            ' expired".
            xFunctionName = "Get7DaysForecasts_C"
            xValue = "Error: " & ex.Message
            ' The exception is logged and not rethrown, so the caller continues as if the method
            ' had succeeded. The status log is the only record that the forecast fields may be
            ' stale or only partly updated.
            Main.UpdateStatusLog(xFunctionName, xValue) 'Record the status log.
        End Try


    End Sub


End Class
