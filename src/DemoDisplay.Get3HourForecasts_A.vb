' Loads seven forecast slots for one zip code from the WeatherData table and copies them into the
' form's non-local _A variables. Get3HourForecasts_A reads its zip from xWeatherZipCode1 and sends
' it as a parameter of a single SELECT. A SqlDataAdapter fills a DataSet with the result. Each
' column of the first returned row is then copied into a matching variable, with database nulls
' turned into empty strings. Failures are caught, written to the console and passed to
' Main.UpdateStatusLog, so the method never throws to its caller and returns no value.
Imports System.Data.SqlClient
Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments; its input is xWeatherZipCode1 and its output is the seven
    ''' Day/Wx/TempF/TempC/Time/Icon variable sets, which other code must read after this call
    ''' returns.
    ''' </summary>
    Private Sub Get3HourForecasts_A()
        ' The connection string comes from the application settings. The connection is never
        ' opened here, because SqlDataAdapter.Fill opens a closed connection itself and closes it
        ' again when done.
        Dim xDBConnection As String = My.Settings.ixsaVexConnectionString
        'Connect to the SQL Database
        Dim xCon As New SqlConnection(xDBConnection)
        ' The connection is created before the Try so that the Catch block can still reach it to
        ' close it.
        Try
            ' Selects 42 columns, six per slot for slots 1 to 7. Every name read from Rows(0)
            ' below must appear in this list, or the column lookup throws and control jumps to the
            ' Catch.
            Dim xSQLSelect As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            Dim xDaForecasts As SqlDataAdapter = New SqlDataAdapter(xSQLSelect, xCon)
            ' If() turns a Nothing zip into an empty string so the parameter always carries a
            ' value. Binding the zip as a parameter keeps it out of the SQL text.
            xDaForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            Dim xDsForecasts As DataSet = New DataSet()
            ' Runs the query and stores its rows in a table named "daForecasts". Every lookup
            ' below uses that same name.
            xDaForecasts.Fill(xDsForecasts, "daForecasts")

            Dim xRowCount = xDsForecasts.Tables("daForecasts").Rows.Count
            ' Comparing an Integer with Nothing compares it with 0, so this means "at least one
            ' row". With zero rows nothing is assigned and every _A variable keeps its previous
            ' value. With two or more rows only Rows(0) is read; the SELECT has no ORDER BY, so
            ' the database decides which row comes first.
            If xRowCount <> Nothing Then
                ' Each block follows the same pattern: a DBNull column becomes "", and any other
                ' value is assigned as returned. A null Day1 therefore yields xDay1_A = "" and not
                ' an error.
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Day1")) Then
                    xDay1_A = ""
                Else
                    xDay1_A = xDsForecasts.Tables("daForecasts").Rows(0)("Day1")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Wx1")) Then
                    xWx1_A = ""
                Else
                    xWx1_A = xDsForecasts.Tables("daForecasts").Rows(0)("Wx1")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempF1")) Then
                    xTempF1_A = ""
                Else
                    xTempF1_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempF1")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Time1")) Then
                    xTime1_A = ""
                Else
                    xTime1_A = xDsForecasts.Tables("daForecasts").Rows(0)("Time1")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Icon1")) Then
                    xIcon1_A = ""
                Else
                    xIcon1_A = xDsForecasts.Tables("daForecasts").Rows(0)("Icon1")
                End If

                ' Slot 2 is read the same way as slot 1, and slots 3 to 7 follow. Each assignment
                ' stands alone, so the order of the blocks has no effect on the result.
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Day2")) Then
                    xDay2_A = ""
                Else
                    xDay2_A = xDsForecasts.Tables("daForecasts").Rows(0)("Day2")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Wx2")) Then
                    xWx2_A = ""
                Else
                    xWx2_A = xDsForecasts.Tables("daForecasts").Rows(0)("Wx2")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempF2")) Then
                    xTempF2_A = ""
                Else
                    xTempF2_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempF2")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Time2")) Then
                    xTime2_A = ""
                Else
                    xTime2_A = xDsForecasts.Tables("daForecasts").Rows(0)("Time2")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Icon2")) Then
                    xIcon2_A = ""
                Else
                    xIcon2_A = xDsForecasts.Tables("daForecasts").Rows(0)("Icon2")
                End If

                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Day3")) Then
                    xDay3_A = ""
                Else
                    xDay3_A = xDsForecasts.Tables("daForecasts").Rows(0)("Day3")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Wx3")) Then
                    xWx3_A = ""
                Else
                    xWx3_A = xDsForecasts.Tables("daForecasts").Rows(0)("Wx3")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempF3")) Then
                    xTempF3_A = ""
                Else
                    xTempF3_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempF3")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Time3")) Then
                    xTime3_A = ""
                Else
                    xTime3_A = xDsForecasts.Tables("daForecasts").Rows(0)("Time3")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Icon3")) Then
                    xIcon3_A = ""
                Else
                    xIcon3_A = xDsForecasts.Tables("daForecasts").Rows(0)("Icon3")
                End If

                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Day4")) Then
                    xDay4_A = ""
                Else
                    xDay4_A = xDsForecasts.Tables("daForecasts").Rows(0)("Day4")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Wx4")) Then
                    xWx4_A = ""
                Else
                    xWx4_A = xDsForecasts.Tables("daForecasts").Rows(0)("Wx4")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempF4")) Then
                    xTempF4_A = ""
                Else
                    xTempF4_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempF4")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Time4")) Then
                    xTime4_A = ""
                Else
                    xTime4_A = xDsForecasts.Tables("daForecasts").Rows(0)("Time4")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Icon4")) Then
                    xIcon4_A = ""
                Else
                    xIcon4_A = xDsForecasts.Tables("daForecasts").Rows(0)("Icon4")
                End If

                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Day5")) Then
                    xDay5_A = ""
                Else
                    xDay5_A = xDsForecasts.Tables("daForecasts").Rows(0)("Day5")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Wx5")) Then
                    xWx5_A = ""
                Else
                    xWx5_A = xDsForecasts.Tables("daForecasts").Rows(0)("Wx5")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempF5")) Then
                    xTempF5_A = ""
                Else
                    xTempF5_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempF5")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Time5")) Then
                    xTime5_A = ""
                Else
                    xTime5_A = xDsForecasts.Tables("daForecasts").Rows(0)("Time5")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Icon5")) Then
                    xIcon5_A = ""
                Else
                    xIcon5_A = xDsForecasts.Tables("daForecasts").Rows(0)("Icon5")
                End If

                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Day6")) Then
                    xDay6_A = ""
                Else
                    xDay6_A = xDsForecasts.Tables("daForecasts").Rows(0)("Day6")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Wx6")) Then
                    xWx6_A = ""
                Else
                    xWx6_A = xDsForecasts.Tables("daForecasts").Rows(0)("Wx6")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempF6")) Then
                    xTempF6_A = ""
                Else
                    xTempF6_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempF6")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Time6")) Then
                    xTime6_A = ""
                Else
                    xTime6_A = xDsForecasts.Tables("daForecasts").Rows(0)("Time6")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Icon6")) Then
                    xIcon6_A = ""
                Else
                    xIcon6_A = xDsForecasts.Tables("daForecasts").Rows(0)("Icon6")
                End If

                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Day7")) Then
                    xDay7_A = ""
                Else
                    xDay7_A = xDsForecasts.Tables("daForecasts").Rows(0)("Day7")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Wx7")) Then
                    xWx7_A = ""
                Else
                    xWx7_A = xDsForecasts.Tables("daForecasts").Rows(0)("Wx7")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempF7")) Then
                    xTempF7_A = ""
                Else
                    xTempF7_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempF7")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Time7")) Then
                    xTime7_A = ""
                Else
                    xTime7_A = xDsForecasts.Tables("daForecasts").Rows(0)("Time7")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("Icon7")) Then
                    xIcon7_A = ""
                Else
                    xIcon7_A = xDsForecasts.Tables("daForecasts").Rows(0)("Icon7")
                End If

                ' The Celsius temperatures for all seven slots are read after the other columns
                ' rather than inside each slot's group. Apart from that they follow the same
                ' null-to-empty rule.
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempC1")) Then
                    xTempC1_A = ""
                Else
                    xTempC1_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempC1")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempC2")) Then
                    xTempC2_A = ""
                Else
                    xTempC2_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempC2")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempC3")) Then
                    xTempC3_A = ""
                Else
                    xTempC3_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempC3")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempC4")) Then
                    xTempC4_A = ""
                Else
                    xTempC4_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempC4")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempC5")) Then
                    xTempC5_A = ""
                Else
                    xTempC5_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempC5")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempC6")) Then
                    xTempC6_A = ""
                Else
                    xTempC6_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempC6")
                End If
                If IsDBNull(xDsForecasts.Tables("daForecasts").Rows(0)("TempC7")) Then
                    xTempC7_A = ""
                Else
                    xTempC7_A = xDsForecasts.Tables("daForecasts").Rows(0)("TempC7")
                End If
            End If
            ' Fill has already closed the connection it opened, and calling Close on a closed
            ' SqlConnection does nothing, so this call is harmless on the success path.
            xCon.Close()

        Catch ex As Exception
            ' If the exception happens partway through the copying, the variables assigned before
            ' it keep their new values and the rest keep their old ones. If Fill itself fails, for
            ' example because the server cannot be reached, no _A variable changes.
            xCon.Close()
            ' The raw exception message goes to the console, in addition to the status log written
            ' below.
            System.Console.WriteLine(ex.Message)

            ' xFunctionName and xValue are not locals. They are set here only to carry the method
            ' name and the message into the status-log call.
            xFunctionName = "Get3HourForecasts_A"
            ' The message gets an "Error: " prefix, so an exception message of "Timeout expired"
            ' is logged as "Error: Timeout expired".
            xValue = "Error: " & ex.Message
            ' The failure is reported through Main.UpdateStatusLog and is not rethrown, so the
            ' caller cannot tell from this method whether the load succeeded.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try
    End Sub

End Class
