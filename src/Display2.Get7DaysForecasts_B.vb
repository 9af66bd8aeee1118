' Loads a seven-day forecast for the zip code held in xWeatherZipCode2 from the WeatherData table
' into the form's fields that end in "_B". One parameterized query returns all seven days as a
' single row of 49 columns: day, weather, Fahrenheit high and low, Celsius high and low, and icon
' for each day. The method copies each column of the first row into its matching field and turns
' database nulls into empty strings. Any failure is caught, written to the console and sent to the
' status log through the shared xFunctionName and xValue fields, so the caller never sees an
' exception.
Imports System.Data.SqlClient

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

#Region " Forecast Data "

    ' Zone B Forecasts

    ' Zone B Celsius

#End Region ' End Forecast Data

#Region " Get 7 Days Forecast "
    ''' <summary>
    ''' Fields are only overwritten, never cleared first. If no row matches, or the method fails
    ''' partway, the fields keep whatever values an earlier call left in them.
    ''' </summary>
    Private Sub Get7DaysForecasts_B()
        'Reads records (7 days forecast) from database table
        Dim xConnectionString As String = My.Settings.ixsaVexConnectionString
        ' The connection is created before the Try block so the Catch block can still reach it to
        ' close it. It is never opened explicitly because Fill opens and closes it as needed.
        Dim xConnection As New SqlConnection(xConnectionString)

        Try

            ' Every column named here is read back by name further down. A column renamed or
            ' removed here must also change in its IsDBNull check and assignment, or the name
            ' lookup throws and the error ends up in the status log. The zip is bound through @Zip
            ' instead of being concatenated into the text.
            Dim xSQL As String = "SELECT " &
             "ForecastDay1, " &
             "ForecastWx1, " &
             "ForecastHiF1, " &
             "ForecastLoF1, " &
             "ForecastHiC1, " &
             "ForecastLoC1, " &
             "ForecastIcon1, " &
             "ForecastDay2, " &
             "ForecastWx2, " &
             "ForecastHiF2, " &
             "ForecastLoF2, " &
             "ForecastHiC2, " &
             "ForecastLoC2, " &
             "ForecastIcon2, " &
             "ForecastDay3, " &
             "ForecastWx3, " &
             "ForecastHiF3, " &
             "ForecastLoF3, " &
             "ForecastHiC3, " &
             "ForecastLoC3, " &
             "ForecastIcon3, " &
             "ForecastDay4, " &
             "ForecastWx4, " &
             "ForecastHiF4, " &
             "ForecastLoF4, " &
             "ForecastHiC4, " &
             "ForecastLoC4, " &
             "ForecastIcon4, " &
             "ForecastDay5, " &
             "ForecastWx5, " &
             "ForecastHiF5, " &
             "ForecastLoF5, " &
             "ForecastHiC5, " &
             "ForecastLoC5, " &
             "ForecastIcon5, " &
             "ForecastDay6, " &
             "ForecastWx6, " &
             "ForecastHiF6, " &
             "ForecastLoF6, " &
             "ForecastHiC6, " &
             "ForecastLoC6, " &
             "ForecastIcon6, " &
             "ForecastDay7, " &
             "ForecastWx7, " &
             "ForecastHiF7, " &
             "ForecastLoF7, " &
             "ForecastHiC7, " &
             "ForecastLoC7, " &
             "ForecastIcon7 " &
             "FROM WeatherData WHERE Zip = @Zip"

            ' The adapter wraps the SQL text and connection in its SelectCommand, which is where
            ' the @Zip parameter is attached on the next line.
            Dim xDataAdapter As New SqlDataAdapter(xSQL, xConnection)
            ' If(xWeatherZipCode2, "") sends an empty string when the zip field is Nothing. The
            ' query then matches only rows whose Zip is empty, and with no such row the copy block
            ' below is skipped. AddWithValue takes the parameter type from the value, a string
            ' here.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            Dim xDataSet As New DataSet
            Dim xRowCount As Integer

            ' Fill opens the closed connection, runs the query, loads the result into a table
            ' named "daForecasts" inside the DataSet, and closes the connection again because it
            ' opened it. A database or SQL error thrown here goes straight to the Catch block.
            xDataAdapter.Fill(xDataSet, "daForecasts")

            ' The row count decides whether any field is updated; the table name must match the
            ' one given to Fill, or the lookup returns Nothing and the Rows access throws.
            xRowCount = xDataSet.Tables("daForecasts").Rows.Count

            ' For an Integer, Nothing compares as 0, so this is a test for xRowCount <> 0.
            ' Example: 0 rows skips the whole block and leaves every field as it was. 3 rows
            ' copies values only from Rows(0), and the other two rows are ignored.
            If xRowCount <> Nothing Then

                ' Each column follows the same pattern: a DBNull cell becomes "", anything else is
                ' assigned as read. For example, a NULL ForecastDay1 gives xForecastDay1_B = "",
                ' while a stored value is copied as is. Without the check, the DBNull object
                ' itself would reach the field.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay1")) Then
                    xForecastDay1_B = ""
                Else
                    ' The cell is returned as Object and assigned straight to the field, so any
                    ' conversion to the field's type happens implicitly on this assignment.
                    xForecastDay1_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay1")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx1")) Then
                    xForecastWx1_B = ""
                Else
                    xForecastWx1_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx1")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon1")) Then
                    xForecastIcon1_B = ""
                Else
                    xForecastIcon1_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon1")
                End If

                ' Day 2 repeats the day-1 sequence of Day, Wx, HiF, LoF and Icon. Days 1 to 7 are
                ' copied in this order before any Celsius column.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay2")) Then
                    xForecastDay2_B = ""
                Else
                    xForecastDay2_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx2")) Then
                    xForecastWx2_B = ""
                Else
                    xForecastWx2_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF2")) Then
                    xForecastHiF2_B = ""
                Else
                    xForecastHiF2_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF2")) Then
                    xForecastLoF2_B = ""
                Else
                    xForecastLoF2_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon2")) Then
                    xForecastIcon2_B = ""
                Else
                    xForecastIcon2_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon2")
                End If

                ' Day 3 starts here. If any assignment above had thrown, control would already
                ' have left for the Catch block, and the remaining fields, including these, would
                ' keep their old values.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay3")) Then
                    xForecastDay3_B = ""
                Else
                    xForecastDay3_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx3")) Then
                    xForecastWx3_B = ""
                Else
                    xForecastWx3_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF3")) Then
                    xForecastHiF3_B = ""
                Else
                    xForecastHiF3_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF3")) Then
                    xForecastLoF3_B = ""
                Else
                    xForecastLoF3_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon3")) Then
                    xForecastIcon3_B = ""
                Else
                    xForecastIcon3_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay4")) Then
                    xForecastDay4_B = ""
                Else
                    xForecastDay4_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx4")) Then
                    xForecastWx4_B = ""
                Else
                    xForecastWx4_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF4")) Then
                    xForecastHiF4_B = ""
                Else
                    xForecastHiF4_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF4")) Then
                    xForecastLoF4_B = ""
                Else
                    xForecastLoF4_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon4")) Then
                    xForecastIcon4_B = ""
                Else
                    xForecastIcon4_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon4")
                End If

                ' Day 5 uses the same null-to-empty rule. Because each field is tested on its own,
                ' a row can mix values and blanks, for example a ForecastWx5 value with an empty
                ' xForecastHiF5_B.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay5")) Then
                    xForecastDay5_B = ""
                Else
                    xForecastDay5_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx5")) Then
                    xForecastWx5_B = ""
                Else
                    xForecastWx5_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF5")) Then
                    xForecastHiF5_B = ""
                Else
                    xForecastHiF5_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF5")) Then
                    xForecastLoF5_B = ""
                Else
                    xForecastLoF5_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon5")) Then
                    xForecastIcon5_B = ""
                Else
                    xForecastIcon5_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay6")) Then
                    xForecastDay6_B = ""
                Else
                    xForecastDay6_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx6")) Then
                    xForecastWx6_B = ""
                Else
                    xForecastWx6_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF6")) Then
                    xForecastHiF6_B = ""
                Else
                    xForecastHiF6_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF6")) Then
                    xForecastLoF6_B = ""
                Else
                    xForecastLoF6_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon6")) Then
                    xForecastIcon6_B = ""
                Else
                    xForecastIcon6_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon6")
                End If

                ' Day 7 is the last day of the Fahrenheit and icon group; the Celsius high and low
                ' for all seven days are handled afterwards.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastDay7")) Then
                    xForecastDay7_B = ""
                Else
                    xForecastDay7_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastDay7")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastWx7")) Then
                    xForecastWx7_B = ""
                Else
                    xForecastWx7_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastWx7")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF7")) Then
                    xForecastHiF7_B = ""
                Else
                    xForecastHiF7_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiF7")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF7")) Then
                    xForecastLoF7_B = ""
                Else
                    xForecastLoF7_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoF7")
                End If

                ' After this icon, all 35 Day, Wx, HiF, LoF and Icon fields for days 1 to 7 have
                ' been updated.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon7")) Then
                    xForecastIcon7_B = ""
                Else
                    xForecastIcon7_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastIcon7")
                End If

                ' Celsius highs and lows are copied last, paired by day from 1 to 7. Their
                ' position in the block does not change the result, except that a failure earlier
                ' in the block leaves all 14 Celsius fields unchanged.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC2")) Then
                    xForecastHiC2_B = ""
                Else
                    xForecastHiC2_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC2")) Then
                    xForecastLoC2_B = ""
                Else
                    xForecastLoC2_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC3")) Then
                    xForecastHiC3_B = ""
                Else
                    xForecastHiC3_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC3")) Then
                    xForecastLoC3_B = ""
                Else
                    xForecastLoC3_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC4")) Then
                    xForecastHiC4_B = ""
                Else
                    xForecastHiC4_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC4")) Then
                    xForecastLoC4_B = ""
                Else
                    xForecastLoC4_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC5")) Then
                    xForecastHiC5_B = ""
                Else
                    xForecastHiC5_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC5")) Then
                    xForecastLoC5_B = ""
                Else
                    xForecastLoC5_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC6")) Then
                    xForecastHiC6_B = ""
                Else
                    xForecastHiC6_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC6")) Then
                    xForecastLoC6_B = ""
                Else
                    xForecastLoC6_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC6")
                End If

                ' Day 7 Celsius high, same DBNull rule as every other column.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC7")) Then
                    xForecastHiC7_B = ""
                Else
                    xForecastHiC7_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastHiC7")
                End If

                ' ForecastLoC7 is the last of the 49 columns. Reaching the end of this block means
                ' every field for the matched row has been refreshed.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC7")) Then
                    xForecastLoC7_B = ""
                Else
                    xForecastLoC7_B = xDataSet.Tables("daForecasts").Rows(0)("ForecastLoC7")
                End If

            End If

            'Close Connection on Stop
            xConnection.Close()
        Catch x As Exception
            ' Closing an already closed SqlConnection does nothing, so this call is harmless
            ' whether the failure came before, during or after Fill.
            xConnection.Close()
            ' Only the message text reaches the console; the stack trace and inner exception are
            ' not written.
            Console.WriteLine(x.Message)

            ' xFunctionName and xValue are form-level fields rather than locals. They are set
            ' right before the log call so that it receives this method's name and the error text
            ' prefixed with "Error: ".
            xFunctionName = "Get7DaysForecasts_B"
            xValue = "Error: " & x.Message    ' Generates on Error Message
            ' The exception is not rethrown, so the method returns normally after logging. Fields
            ' assigned before the failure keep their new values, and the rest keep their old ones.
            Main.UpdateStatusLog(xFunctionName, xValue)     ' Write to Status Log

        End Try

    End Sub
#End Region ' End Get 7 Days Forecast

End Class
