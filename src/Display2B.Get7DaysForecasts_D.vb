' Loads a seven-day forecast for one ZIP code from the WeatherData table and copies it into
' form-level fields of Display2B whose names end in _D. The query is parameterised on
' xWeatherZipCode4 and filled into a DataSet table named daForecasts, and only the first returned
' row is read. Each of the 49 selected columns (seven per day for seven days) goes to its own
' field, with a database NULL turned into an empty string. When no row matches, the fields keep
' the values they held before. Any exception is caught, written to the console and passed to
' Main.UpdateStatusLog, so the caller never sees a failure.
Imports System.Data.SqlClient

Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads the ZIP from xWeatherZipCode4 and reports
    ''' only through the shared _D fields and the status log, so a caller must set the ZIP first and
    ''' read the fields after the call.
    ''' </summary>
    Private Sub Get7DaysForecasts_D()
        Dim sqlConnection1 As SqlConnection
        ' The connection string comes from application settings. The connection is created here,
        ' outside the Try, so that both the normal path and the Catch block can close it.
        Dim connectionString As String = My.Settings.ixsaVexConnectionString
        sqlConnection1 = New SqlConnection(connectionString)

        Try
            Dim sqlString1 As String
            Dim MyDataAdapter As SqlDataAdapter
            Dim MyDataSet As DataSet

            ' Selects seven columns for each day in turn: day, weather text, Fahrenheit high and
            ' low, Celsius high and low, and icon. The readers below fetch them by name, so their
            ' order here does not matter, but every name must match a column in WeatherData or
            ' Fill throws.
            sqlString1 = "SELECT " & _
                "ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, " & _
                "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, " & _
                "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, " & _
                "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, " & _
                "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, " & _
                "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, " & _
                "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7" & _
                " FROM WeatherData WHERE Zip = @Zip"

            ' Passing the connection straight to the adapter lets Fill open it. No explicit Open
            ' call is made anywhere in this method.
            MyDataAdapter = New SqlDataAdapter(sqlString1, sqlConnection1)
            ' A Nothing ZIP is replaced by an empty string because a null parameter value makes
            ' the command fail. Binding @Zip as a parameter keeps the ZIP text out of the SQL
            ' string itself.
            MyDataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            MyDataSet = New DataSet()
            ' Fill opens the closed connection, runs the query, loads every matching row into a
            ' table named daForecasts and then closes the connection again, because it was closed
            ' before the call.
            MyDataAdapter.Fill(MyDataSet, "daForecasts")

            ' Zero means no WeatherData row has this ZIP. More than one match is possible as far
            ' as this code goes, but only row 0 is read below.
            Dim exists1 As Integer = MyDataSet.Tables("daForecasts").Rows.Count
            ' Without this guard, Rows(0) on an empty table would throw. Skipping the block
            ' instead leaves every _D field at its earlier value, so an unknown ZIP shows the
            ' previous forecast rather than blanks.
            If exists1 <> 0 Then
                ' Each column follows the same pattern: a NULL becomes "", and any other value,
                ' returned by Item as Object, is assigned directly. A NULL ForecastDay1 therefore
                ' gives xForecastDay1_D = "", while a stored value is copied as it stands.
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay1")) Then
                    xForecastDay1_D = ""
                Else
                    ' The assignment relies on implicit conversion from Object to the field's
                    ' declared type. A value that cannot convert raises an exception, which jumps
                    ' to the Catch block with the fields before it already updated and those after
                    ' it untouched.
                    xForecastDay1_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx1")) Then
                    xForecastWx1_D = ""
                Else
                    xForecastWx1_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If
                ' Fahrenheit temperatures are read here together with the other day-1 columns. The
                ' Celsius pair for each day is read in a separate pass further down. A NULL high
                ' of, say, day 1 gives "" even if the low for that day is present, because each
                ' column is checked on its own.
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_D = ""
                Else
                    xForecastHiF1_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If
                ' The icon value is stored as delivered by the query. This method applies no
                ' mapping from the value to an image.
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) Then
                    xForecastIcon1_D = ""
                Else
                    xForecastIcon1_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If

                ' Day 2 repeats the day-1 block column for column. The field number matches the
                ' column suffix, so ForecastWx2 feeds xForecastWx2_D, and so on.
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay2")) Then
                    xForecastDay2_D = ""
                Else
                    xForecastDay2_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx2")) Then
                    xForecastWx2_D = ""
                Else
                    xForecastWx2_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) Then
                    xForecastHiF2_D = ""
                Else
                    xForecastHiF2_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) Then
                    xForecastLoF2_D = ""
                Else
                    xForecastLoF2_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) Then
                    xForecastIcon2_D = ""
                Else
                    xForecastIcon2_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If

                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay3")) Then
                    xForecastDay3_D = ""
                Else
                    xForecastDay3_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx3")) Then
                    xForecastWx3_D = ""
                Else
                    xForecastWx3_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) Then
                    xForecastHiF3_D = ""
                Else
                    xForecastHiF3_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) Then
                    xForecastLoF3_D = ""
                Else
                    xForecastLoF3_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) Then
                    xForecastIcon3_D = ""
                Else
                    xForecastIcon3_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If

                ' Day 4 follows the same five-column pattern. A change to how one day is read must
                ' be repeated in all seven blocks, plus the Celsius pair further down, to keep the
                ' days consistent.
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay4")) Then
                    xForecastDay4_D = ""
                Else
                    xForecastDay4_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx4")) Then
                    xForecastWx4_D = ""
                Else
                    xForecastWx4_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) Then
                    xForecastHiF4_D = ""
                Else
                    xForecastHiF4_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) Then
                    xForecastLoF4_D = ""
                Else
                    xForecastLoF4_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) Then
                    xForecastIcon4_D = ""
                Else
                    xForecastIcon4_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If

                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay5")) Then
                    xForecastDay5_D = ""
                Else
                    xForecastDay5_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx5")) Then
                    xForecastWx5_D = ""
                Else
                    xForecastWx5_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) Then
                    xForecastHiF5_D = ""
                Else
                    xForecastHiF5_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) Then
                    xForecastLoF5_D = ""
                Else
                    xForecastLoF5_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) Then
                    xForecastIcon5_D = ""
                Else
                    xForecastIcon5_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If

                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay6")) Then
                    xForecastDay6_D = ""
                Else
                    xForecastDay6_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx6")) Then
                    xForecastWx6_D = ""
                Else
                    xForecastWx6_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) Then
                    xForecastHiF6_D = ""
                Else
                    xForecastHiF6_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) Then
                    xForecastLoF6_D = ""
                Else
                    xForecastLoF6_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) Then
                    xForecastIcon6_D = ""
                Else
                    xForecastIcon6_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If

                ' Day 7 is the last Fahrenheit block. After it, every day's day name, weather
                ' text, Fahrenheit high and low and icon has been set, either to a value or to "".
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay7")) Then
                    xForecastDay7_D = ""
                Else
                    xForecastDay7_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx7")) Then
                    xForecastWx7_D = ""
                Else
                    xForecastWx7_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) Then
                    xForecastHiF7_D = ""
                Else
                    xForecastHiF7_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) Then
                    xForecastLoF7_D = ""
                Else
                    xForecastLoF7_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) Then
                    xForecastIcon7_D = ""
                Else
                    xForecastIcon7_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If

                '***************************************************************************************
                '*Get the Celsius Temps for Day 1 through Day 7
                '***************************************************************************************

                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    ' The Celsius pass covers the same seven days in the same order. It reads the
                    ' same row 0, so the Celsius and Fahrenheit fields for a day always come from
                    ' one database row.
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If
                ' The Celsius low is checked separately from the high. A row with ForecastHiC1
                ' filled and ForecastLoC1 NULL yields a value in xForecastHiC1_D and "" in
                ' xForecastLoC1_D.
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_D = ""
                Else
                    xForecastLoC1_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) Then
                    xForecastHiC2_D = ""
                Else
                    xForecastHiC2_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) Then
                    xForecastLoC2_D = ""
                Else
                    xForecastLoC2_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If

                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) Then
                    xForecastHiC3_D = ""
                Else
                    xForecastHiC3_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) Then
                    xForecastLoC3_D = ""
                Else
                    xForecastLoC3_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If

                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) Then
                    xForecastHiC4_D = ""
                Else
                    xForecastHiC4_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) Then
                    xForecastLoC4_D = ""
                Else
                    xForecastLoC4_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If

                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) Then
                    xForecastHiC5_D = ""
                Else
                    xForecastHiC5_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) Then
                    xForecastLoC5_D = ""
                Else
                    xForecastLoC5_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If

                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) Then
                    xForecastHiC6_D = ""
                Else
                    xForecastHiC6_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) Then
                    xForecastLoC6_D = ""
                Else
                    xForecastLoC6_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If

                ' Day 7 Celsius high, the second-to-last column read. An exception here would
                ' leave only xForecastHiC7_D and xForecastLoC7_D holding their earlier values.
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) Then
                    xForecastHiC7_D = ""
                Else
                    xForecastHiC7_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If
                ' The last read. Once it succeeds, all 49 fields reflect the current row.
                If IsDBNull(MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) Then
                    xForecastLoC7_D = ""
                Else
                    xForecastLoC7_D = MyDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If
            End If
            ' This runs whether or not a row was found. Fill has already closed the connection it
            ' opened, and Close on a closed connection does nothing, so the connection ends closed
            ' either way.
            sqlConnection1.Close()
        Catch ex As Exception
            ' Closing here covers a failure during Fill, when the connection may have been left
            ' open. Calling Close on a connection that is already closed does not throw.
            sqlConnection1.Close()
            ' The message goes to the console for debugging. The exception itself is not rethrown,
            ' so execution returns normally to the caller.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are shared fields, set just before the log call that reads
            ' them. The message carries an "Error: " prefix so that this entry can be told apart
            ' from ordinary status text.
            xFunctionName = "Get7DaysForecasts_D"
            xValue = "Error: " & ex.Message
            ' Main.UpdateStatusLog receives the method name and the prefixed message. This is the
            ' only failure signal the method gives outside the console, because the _D fields are
            ' left partly or fully at their earlier values.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
