' Reads the seven 3-hour forecast slots for one zip code from the WeatherData table and copies
' them into class-level fields ending in _D. Get3HourForecasts_D runs a parameterized query
' through a SqlDataAdapter and fills a DataSet. It then takes the first returned row and copies
' its 42 columns (Day, Wx, TempF, TempC, Time and Icon for slots 1 to 7) into the matching fields,
' turning database NULLs into empty strings. Any exception is written to the console and passed to
' Main.UpdateStatusLog together with the method name.
Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects xWeatherZipCode4 to hold the zip code before it is called. Results come back only
    ''' through the _D fields, not as a return value, so callers read those fields afterwards.
    ''' </summary>
    Private Sub Get3HourForecasts_D()
        'This subroutine gets the 7 3-hour forecasts from the database

        Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
        ' The connection is created before the Try so that both the success path and the Catch
        ' block can close it.
        Dim myConnectionA As New SqlClient.SqlConnection(ConnectionString)
        Try
            ' Each slot number from 1 to 7 names one group of six columns. The reads below depend
            ' only on these column names, not on their order in the SELECT list.
            Dim cmd As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            Dim myCommand As New SqlClient.SqlDataAdapter(cmd, myConnectionA)
            ' The zip is passed as a parameter rather than joined into the SQL text.
            ' If(xWeatherZipCode4, "") sends an empty string when the zip is Nothing, so the
            ' parameter always carries a value.
            myCommand.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            Dim DS5A As New DataSet()

            ' Fill opens the closed connection, runs the query and closes the connection again.
            ' The rows go into a table named "daForecasts", and every read below looks the table
            ' up by that name.
            myCommand.Fill(DS5A, "daForecasts")
            ' Zero means no WeatherData row has this zip.
            Dim rowCounter As Integer = DS5A.Tables("daForecasts").Rows.Count

            ' When there are no rows, nothing is assigned, so every _D field keeps the value it
            ' held before this call. When several rows match, only Rows(0) is read and the others
            ' are ignored.
            If rowCounter = 0 Then
            Else
                'Read Weather Zip Code record into variables
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Day1")) Then
                    ' A NULL column becomes "" rather than staying DBNull. For example, a NULL
                    ' Day1 leaves xDay1_D = "", while a value of "Mon" is assigned as it stands.
                    ' Non-null values are assigned straight from the Object that the row indexer
                    ' returns.
                    xDay1_D = ""
                Else
                    xDay1_D = DS5A.Tables("daForecasts").Rows(0)("Day1")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Wx1")) Then
                    xWx1_D = ""
                Else
                    xWx1_D = DS5A.Tables("daForecasts").Rows(0)("Wx1")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempF1")) Then
                    xTempF1_D = ""
                Else
                    xTempF1_D = DS5A.Tables("daForecasts").Rows(0)("TempF1")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Time1")) Then
                    xTime1_D = ""
                Else
                    xTime1_D = DS5A.Tables("daForecasts").Rows(0)("Time1")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Icon1")) Then
                    xIcon1_D = ""
                Else
                    xIcon1_D = DS5A.Tables("daForecasts").Rows(0)("Icon1")
                End If

                ' Slot 2 repeats the same five NULL checks as slot 1: Day, Wx, TempF, Time and
                ' Icon. Slots 3 to 7 follow in the same order.
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Day2")) Then
                    xDay2_D = ""
                Else
                    xDay2_D = DS5A.Tables("daForecasts").Rows(0)("Day2")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Wx2")) Then
                    xWx2_D = ""
                Else
                    xWx2_D = DS5A.Tables("daForecasts").Rows(0)("Wx2")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempF2")) Then
                    xTempF2_D = ""
                Else
                    xTempF2_D = DS5A.Tables("daForecasts").Rows(0)("TempF2")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Time2")) Then
                    xTime2_D = ""
                Else
                    xTime2_D = DS5A.Tables("daForecasts").Rows(0)("Time2")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Icon2")) Then
                    xIcon2_D = ""
                Else
                    xIcon2_D = DS5A.Tables("daForecasts").Rows(0)("Icon2")
                End If

                ' Slot 3. Its TempC column is filled later, in the metric block.
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Day3")) Then
                    xDay3_D = ""
                Else
                    xDay3_D = DS5A.Tables("daForecasts").Rows(0)("Day3")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Wx3")) Then
                    xWx3_D = ""
                Else
                    xWx3_D = DS5A.Tables("daForecasts").Rows(0)("Wx3")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempF3")) Then
                    xTempF3_D = ""
                Else
                    xTempF3_D = DS5A.Tables("daForecasts").Rows(0)("TempF3")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Time3")) Then
                    xTime3_D = ""
                Else
                    xTime3_D = DS5A.Tables("daForecasts").Rows(0)("Time3")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Icon3")) Then
                    xIcon3_D = ""
                Else
                    xIcon3_D = DS5A.Tables("daForecasts").Rows(0)("Icon3")
                End If

                ' Slot 4, handled the same way as the slots before it.
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Day4")) Then
                    xDay4_D = ""
                Else
                    xDay4_D = DS5A.Tables("daForecasts").Rows(0)("Day4")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Wx4")) Then
                    xWx4_D = ""
                Else
                    xWx4_D = DS5A.Tables("daForecasts").Rows(0)("Wx4")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempF4")) Then
                    xTempF4_D = ""
                Else
                    xTempF4_D = DS5A.Tables("daForecasts").Rows(0)("TempF4")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Time4")) Then
                    xTime4_D = ""
                Else
                    xTime4_D = DS5A.Tables("daForecasts").Rows(0)("Time4")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Icon4")) Then
                    xIcon4_D = ""
                Else
                    xIcon4_D = DS5A.Tables("daForecasts").Rows(0)("Icon4")
                End If

                ' Slot 5, handled the same way as the slots before it.
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Day5")) Then
                    xDay5_D = ""
                Else
                    xDay5_D = DS5A.Tables("daForecasts").Rows(0)("Day5")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Wx5")) Then
                    xWx5_D = ""
                Else
                    xWx5_D = DS5A.Tables("daForecasts").Rows(0)("Wx5")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempF5")) Then
                    xTempF5_D = ""
                Else
                    xTempF5_D = DS5A.Tables("daForecasts").Rows(0)("TempF5")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Time5")) Then
                    xTime5_D = ""
                Else
                    xTime5_D = DS5A.Tables("daForecasts").Rows(0)("Time5")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Icon5")) Then
                    xIcon5_D = ""
                Else
                    xIcon5_D = DS5A.Tables("daForecasts").Rows(0)("Icon5")
                End If

                ' Slot 6, handled the same way as the slots before it.
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Day6")) Then
                    xDay6_D = ""
                Else
                    xDay6_D = DS5A.Tables("daForecasts").Rows(0)("Day6")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Wx6")) Then
                    xWx6_D = ""
                Else
                    xWx6_D = DS5A.Tables("daForecasts").Rows(0)("Wx6")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempF6")) Then
                    xTempF6_D = ""
                Else
                    xTempF6_D = DS5A.Tables("daForecasts").Rows(0)("TempF6")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Time6")) Then
                    xTime6_D = ""
                Else
                    xTime6_D = DS5A.Tables("daForecasts").Rows(0)("Time6")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Icon6")) Then
                    xIcon6_D = ""
                Else
                    xIcon6_D = DS5A.Tables("daForecasts").Rows(0)("Icon6")
                End If

                ' Slot 7 is the last forecast slot. Its Fahrenheit, time and icon fields are set
                ' here.
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Day7")) Then
                    xDay7_D = ""
                Else
                    xDay7_D = DS5A.Tables("daForecasts").Rows(0)("Day7")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Wx7")) Then
                    xWx7_D = ""
                Else
                    xWx7_D = DS5A.Tables("daForecasts").Rows(0)("Wx7")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempF7")) Then
                    xTempF7_D = ""
                Else
                    xTempF7_D = DS5A.Tables("daForecasts").Rows(0)("TempF7")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Time7")) Then
                    xTime7_D = ""
                Else
                    xTime7_D = DS5A.Tables("daForecasts").Rows(0)("Time7")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("Icon7")) Then
                    xIcon7_D = ""
                Else
                    xIcon7_D = DS5A.Tables("daForecasts").Rows(0)("Icon7")
                End If

                'Metric values
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempC1")) Then
                    ' The Celsius values for all seven slots are copied in one block after the
                    ' slot groups. Each field is assigned independently, so this order does not
                    ' change the result.
                    xTempC1_D = ""
                Else
                    xTempC1_D = DS5A.Tables("daForecasts").Rows(0)("TempC1")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempC2")) Then
                    xTempC2_D = ""
                Else
                    xTempC2_D = DS5A.Tables("daForecasts").Rows(0)("TempC2")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempC3")) Then
                    xTempC3_D = ""
                Else
                    xTempC3_D = DS5A.Tables("daForecasts").Rows(0)("TempC3")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempC4")) Then
                    xTempC4_D = ""
                Else
                    xTempC4_D = DS5A.Tables("daForecasts").Rows(0)("TempC4")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempC5")) Then
                    xTempC5_D = ""
                Else
                    xTempC5_D = DS5A.Tables("daForecasts").Rows(0)("TempC5")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempC6")) Then
                    xTempC6_D = ""
                Else
                    xTempC6_D = DS5A.Tables("daForecasts").Rows(0)("TempC6")
                End If
                If IsDBNull(DS5A.Tables("daForecasts").Rows(0)("TempC7")) Then
                    xTempC7_D = ""
                Else
                    xTempC7_D = DS5A.Tables("daForecasts").Rows(0)("TempC7")
                End If

            End If
            ' Fill has already closed the connection it opened, so this Close makes no further
            ' change.
            myConnectionA.Close()
        Catch ex As Exception
            ' If a conversion fails partway through the copying, the fields assigned before the
            ' failing column already hold the new values and the rest keep the old ones. For
            ' example, a failure at Icon3 leaves slots 1 and 2, plus Day3 through Time3, updated.
            myConnectionA.Close()
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are shared fields. They are set just before the call, and
            ' Main.UpdateStatusLog receives them as arguments.
            xFunctionName = "Get3HourForecasts_D"
            ' The "Error: " prefix is added to the exception message, which is also written to the
            ' console above.
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try 'Weather Data
    End Sub

End Class
