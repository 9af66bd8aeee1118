Partial Public Class Display
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the 42 period fields from the WeatherData row whose Zip equals xWeatherZipCode4. When
    ''' there is no such row, or an error occurs, fields that were not reached keep their earlier
    ''' values.
    ''' </summary>
    Private Sub Get3HourForecasts_D()
        ' The connection is declared outside the Try so that the Catch can still reach it and
        ' close it after a failure.
        Dim dbConnection As SqlClient.SqlConnection
        Dim connectionString As String
        ' The connection string comes from application settings, and Get7DaysForecasts_A reads the
        ' same setting, so changing it points both loaders at another database at once.
        connectionString = My.Settings.ixsaVexConnectionString

        ' Creating the connection does not open it. Because this line sits before the Try, an
        ' exception from the constructor, such as one for a malformed connection string, reaches
        ' the caller instead of the status log.
        dbConnection = New SqlClient.SqlConnection(connectionString)
        Try

            Dim weatherDataAdapter As SqlClient.SqlDataAdapter
            Dim weatherDataSource As DataSet

            ' Columns are later read by name, so their order here does not matter. Every name read
            ' below must appear in this list, or Item throws.
            Dim weatherSql As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3" & _
                            ", Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6" & _
                            ", Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            ' The adapter wraps the SQL text in its SelectCommand on this connection. The
            ' parameter added next must be named @Zip to match the placeholder in the WHERE
            ' clause, or the command fails when Fill runs it.
            weatherDataAdapter = New SqlClient.SqlDataAdapter(weatherSql, dbConnection)
            ' Sending Nothing as empty text means @Zip always has a value when the command runs.
            weatherDataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            ' A new DataSet on every call means no table or row from an earlier call can be mixed
            ' into this result.
            weatherDataSource = New DataSet
            ' Fill opens the connection when it is closed and closes it again afterward, so no
            ' explicit Open is needed.
            weatherDataAdapter.Fill(weatherDataSource, "daForecasts")

            ' xCount holds only the row count, and its one use is to choose between the early exit
            ' and reading row 0.
            Dim xCount As Integer

            ' The table is looked up by the same name given to Fill. A count of zero leads to the
            ' early exit below. A count above one still reads only row 0, and because the query
            ' has no ORDER BY, which duplicate lands there depends on the order the database
            ' returns them.
            xCount = weatherDataSource.Tables("daForecasts").Rows.Count

            ' An unknown postal code is not an error. It is not logged, and the display keeps
            ' showing the previous forecast.
            If xCount = 0 Then
                'No records to process
                dbConnection.Close()
                ' Exit Sub leaves from inside the Try, and there is no Finally, so the Close just
                ' above is the only cleanup on this path.
                Exit Sub
            End If

            ' Read the weather data into the form's fields
            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Day1")) = True Then
                ' A NULL column becomes empty text rather than Nothing, so every field this method
                ' assigns ends up holding a String.
                xDay1_D = ""
            Else
                ' This assigns the column's Object value to a String through late-bound
                ' conversion, so a numeric value such as 72 is stored as "72".
                xDay1_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Day1")
            End If

            ' Each period repeats the same null check for its Day, Wx, TempF, Time and Icon
            ' columns. Only the column and field names change.
            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx1")) = True Then
                xWx1_D = ""
            Else
                ' When Wx1 is NULL the field is cleared instead of keeping its old text, so a
                ' blank in the row always blanks that field on screen.
                xWx1_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx1")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF1")) = True Then
                xTempF1_D = ""
            Else
                ' Reading Item with a name absent from the SELECT list throws ArgumentException,
                ' and the Catch logs it. For example, if TempF1 were missing, xDay1_D and xWx1_D
                ' would already be updated while TempF1 and everything after it keep their earlier
                ' values.
                xTempF1_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF1")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Time1")) = True Then
                xTime1_D = ""
            Else
                ' A value whose column is not text is converted by Visual Basic's conversion
                ' rules, which can depend on the current culture, so the same row can yield
                ' different text on machines with different regional settings.
                xTime1_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Time1")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon1")) = True Then
                xIcon1_D = ""
            Else
                xIcon1_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon1")
            End If

            ' Period 2 starts here and follows the same five-column pattern as period 1. Its
            ' Celsius value is read later with the others.
            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Day2")) = True Then
                xDay2_D = ""
            Else
                xDay2_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Day2")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx2")) = True Then
                xWx2_D = ""
            Else
                xWx2_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx2")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF2")) = True Then
                xTempF2_D = ""
            Else
                xTempF2_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF2")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Time2")) = True Then
                xTime2_D = ""
            Else
                xTime2_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Time2")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon2")) = True Then
                xIcon2_D = ""
            Else
                xIcon2_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon2")
            End If

            ' From period 3 on, the pattern does not change. A new column must be added both to
            ' the SELECT list and as another If block, or the new Item read throws.
            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Day3")) = True Then
                xDay3_D = ""
            Else
                xDay3_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Day3")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx3")) = True Then
                xWx3_D = ""
            Else
                xWx3_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx3")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF3")) = True Then
                xTempF3_D = ""
            Else
                xTempF3_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF3")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Time3")) = True Then
                xTime3_D = ""
            Else
                xTime3_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Time3")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon3")) = True Then
                xIcon3_D = ""
            Else
                xIcon3_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon3")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Day4")) = True Then
                xDay4_D = ""
            Else
                xDay4_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Day4")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx4")) = True Then
                xWx4_D = ""
            Else
                xWx4_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx4")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF4")) = True Then
                xTempF4_D = ""
            Else
                xTempF4_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF4")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Time4")) = True Then
                xTime4_D = ""
            Else
                xTime4_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Time4")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon4")) = True Then
                xIcon4_D = ""
            Else
                xIcon4_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon4")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Day5")) = True Then
                xDay5_D = ""
            Else
                xDay5_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Day5")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx5")) = True Then
                xWx5_D = ""
            Else
                xWx5_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx5")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF5")) = True Then
                xTempF5_D = ""
            Else
                xTempF5_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF5")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Time5")) = True Then
                xTime5_D = ""
            Else
                xTime5_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Time5")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon5")) = True Then
                xIcon5_D = ""
            Else
                xIcon5_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon5")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Day6")) = True Then
                xDay6_D = ""
            Else
                xDay6_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Day6")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx6")) = True Then
                xWx6_D = ""
            Else
                xWx6_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx6")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF6")) = True Then
                xTempF6_D = ""
            Else
                xTempF6_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF6")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Time6")) = True Then
                xTime6_D = ""
            Else
                xTime6_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Time6")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon6")) = True Then
                xIcon6_D = ""
            Else
                xIcon6_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon6")
            End If

            ' Period 7 is the last period read. There is no loop, so an eighth period would need
            ' new columns, fields and blocks written out by hand.
            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Day7")) = True Then
                xDay7_D = ""
            Else
                xDay7_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Day7")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx7")) = True Then
                xWx7_D = ""
            Else
                xWx7_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Wx7")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF7")) = True Then
                xTempF7_D = ""
            Else
                xTempF7_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempF7")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Time7")) = True Then
                xTime7_D = ""
            Else
                xTime7_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Time7")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon7")) = True Then
                xIcon7_D = ""
            Else
                ' Icon7 ends the seven periods. Up to here the fields are filled period by period,
                ' in Day, Wx, TempF, Time, Icon order.
                xIcon7_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("Icon7")
            End If

            ' The Celsius fields are read after all seven periods. They are filled independently
            ' of the other fields, so this order has no effect on the result.
            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC1")) = True Then
                ' Worked example: if TempC1 is NULL and TempC2 holds 22, xTempC1_D becomes empty
                ' text and xTempC2_D becomes "22".
                xTempC1_D = ""
            Else
                xTempC1_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC1")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC2")) = True Then
                xTempC2_D = ""
            Else
                xTempC2_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC2")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC3")) = True Then
                xTempC3_D = ""
            Else
                xTempC3_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC3")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC4")) = True Then
                xTempC4_D = ""
            Else
                xTempC4_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC4")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC5")) = True Then
                xTempC5_D = ""
            Else
                xTempC5_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC5")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC6")) = True Then
                xTempC6_D = ""
            Else
                xTempC6_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC6")
            End If

            If IsDBNull(weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC7")) = True Then
                xTempC7_D = ""
            Else
                ' TempC7 is the last column read, so an exception anywhere above this line leaves
                ' at least this field unchanged.
                xTempC7_D = weatherDataSource.Tables("daForecasts").Rows(0).Item("TempC7")
            End If

            ' Every field has been assigned by this point, each either with text or with empty
            ' text.
            dbConnection.Close()

        Catch ex As Exception
            ' An exception partway through leaves the fields before it updated and the rest
            ' unchanged, so one period can mix new and old values.
            dbConnection.Close()
            ' The message also goes to the console, which helps when the status log cannot be
            ' seen.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields rather than locals. Each failure
            ' overwrites them before they are handed to the status log.
            xFunctionName = "Get3HourForecasts_D"
            ' Only exceptions reach this line, so the "Error: " prefix is on every entry this
            ' method logs.
            xValue = "Error: " & ex.Message
            ' The function name and message are passed separately, so the log can show which
            ' loader failed.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
