' Loads the seven-slot three-hour forecast for one zip code from the WeatherData table into
' Display2A fields ending in _C. A single parameterized query fills a DataSet, and the first
' returned row is copied column by column into matching fields, with DBNull cells stored as empty
' strings. Fahrenheit, weather, time, icon and day values are read slot by slot, then all seven
' Celsius temperatures afterwards. On any failure the message goes to the console and to Main's
' status log through the xFunctionName and xValue fields.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Management
Imports System.Windows.Forms

Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

#Region " Declarations "

    '   Forecast 1
    'Forecast 2
    'Forecast 3
    'Forecast 4
    'Forecast 5
    'Forecast 6
    'Forecast 7

    ' Metric
    'Forecast 1
    'Forecast 2
    'Forecast 3
    'Forecast 4
    'Forecast 5
    'Forecast 6
    'Forecast 7


#End Region

    ''' <summary>
    ''' Reads the zip held in xWeatherZipCode3, queries its forecast row, and overwrites the _C
    ''' fields one at a time, so later code reads the results from those fields rather than from a
    ''' return value.
    ''' </summary>
    Private Sub Get3HourForecasts_C()
        ' 3-HOUR FORECASTS
        Dim con As New SqlConnection(My.Settings.ixsaVexConnectionString)
        ' Everything from the adapter setup to the last field assignment sits inside this Try, so
        ' a connection, query or conversion failure ends the method in the Catch below instead of
        ' propagating to the caller.
        Try
            ' Columns are read by name below, so their order in this list does not matter, but
            ' each name here must match an Item lookup exactly or that lookup throws.
            Dim sSQL As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            ' Fill opens the connection itself when it is closed and returns it to closed
            ' afterwards, which is why the code never calls con.Open.
            Dim da As New SqlDataAdapter(sSQL, con)
            ' A Nothing zip is bound as an empty string, so the parameter carries a string value
            ' and the query matches only rows whose Zip equals that value.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            Dim ds As New DataSet
            ' The result is stored under the table name daForecasts, and every lookup below
            ' fetches that table again by this name.
            da.Fill(ds, "daForecasts")
            ' Only Rows(0) is ever read, so when several rows share the zip the first one returned
            ' wins and the rest are ignored.
            Dim forecastsCount As Integer = ds.Tables("daForecasts").Rows.Count
            ' With no matching row nothing is assigned, and every _C field keeps whatever value it
            ' held before this call.
            If forecastsCount = 0 Then
            Else

                ' Each cell is tested with IsDBNull before use because a database NULL comes back
                ' as DBNull, not Nothing. The cell's Object value is then assigned directly and
                ' converted to the field's type; if a conversion throws, fields assigned before it
                ' keep the new values and later ones keep their old ones.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day1")) = True Then
                    xDay1_C = ""
                Else
                    xDay1_C = ds.Tables("daForecasts").Rows(0).Item("Day1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx1")) = True Then
                    xWx1_C = ""
                Else
                    xWx1_C = ds.Tables("daForecasts").Rows(0).Item("Wx1")
                End If

                ' If the field is a String, a numeric cell such as 72 is stored as "72", while a
                ' NULL cell becomes "" rather than 0.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF1")) = True Then
                    xTempF1_C = ""
                Else
                    xTempF1_C = ds.Tables("daForecasts").Rows(0).Item("TempF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time1")) = True Then
                    xTime1_C = ""
                Else
                    xTime1_C = ds.Tables("daForecasts").Rows(0).Item("Time1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon1")) = True Then
                    xIcon1_C = ""
                Else
                    xIcon1_C = ds.Tables("daForecasts").Rows(0).Item("Icon1")
                End If

                ' Slot 2 repeats the slot 1 pattern of Day, Wx, TempF, Time and Icon, and slots 3
                ' to 7 follow the same order.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day2")) = True Then
                    xDay2_C = ""
                Else
                    xDay2_C = ds.Tables("daForecasts").Rows(0).Item("Day2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx2")) = True Then
                    xWx2_C = ""
                Else
                    xWx2_C = ds.Tables("daForecasts").Rows(0).Item("Wx2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF2")) = True Then
                    xTempF2_C = ""
                Else
                    xTempF2_C = ds.Tables("daForecasts").Rows(0).Item("TempF2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time2")) = True Then
                    xTime2_C = ""
                Else
                    xTime2_C = ds.Tables("daForecasts").Rows(0).Item("Time2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon2")) = True Then
                    xIcon2_C = ""
                Else
                    xIcon2_C = ds.Tables("daForecasts").Rows(0).Item("Icon2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day3")) = True Then
                    xDay3_C = ""
                Else
                    xDay3_C = ds.Tables("daForecasts").Rows(0).Item("Day3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx3")) = True Then
                    xWx3_C = ""
                Else
                    xWx3_C = ds.Tables("daForecasts").Rows(0).Item("Wx3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF3")) = True Then
                    xTempF3_C = ""
                Else
                    xTempF3_C = ds.Tables("daForecasts").Rows(0).Item("TempF3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time3")) = True Then
                    xTime3_C = ""
                Else
                    xTime3_C = ds.Tables("daForecasts").Rows(0).Item("Time3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon3")) = True Then
                    xIcon3_C = ""
                Else
                    xIcon3_C = ds.Tables("daForecasts").Rows(0).Item("Icon3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day4")) = True Then
                    xDay4_C = ""
                Else
                    xDay4_C = ds.Tables("daForecasts").Rows(0).Item("Day4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx4")) = True Then
                    xWx4_C = ""
                Else
                    xWx4_C = ds.Tables("daForecasts").Rows(0).Item("Wx4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF4")) = True Then
                    xTempF4_C = ""
                Else
                    xTempF4_C = ds.Tables("daForecasts").Rows(0).Item("TempF4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time4")) = True Then
                    xTime4_C = ""
                Else
                    xTime4_C = ds.Tables("daForecasts").Rows(0).Item("Time4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon4")) = True Then
                    xIcon4_C = ""
                Else
                    xIcon4_C = ds.Tables("daForecasts").Rows(0).Item("Icon4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day5")) = True Then
                    xDay5_C = ""
                Else
                    xDay5_C = ds.Tables("daForecasts").Rows(0).Item("Day5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx5")) = True Then
                    xWx5_C = ""
                Else
                    xWx5_C = ds.Tables("daForecasts").Rows(0).Item("Wx5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF5")) = True Then
                    xTempF5_C = ""
                Else
                    xTempF5_C = ds.Tables("daForecasts").Rows(0).Item("TempF5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time5")) = True Then
                    xTime5_C = ""
                Else
                    xTime5_C = ds.Tables("daForecasts").Rows(0).Item("Time5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon5")) = True Then
                    xIcon5_C = ""
                Else
                    xIcon5_C = ds.Tables("daForecasts").Rows(0).Item("Icon5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day6")) = True Then
                    xDay6_C = ""
                Else
                    xDay6_C = ds.Tables("daForecasts").Rows(0).Item("Day6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx6")) = True Then
                    xWx6_C = ""
                Else
                    xWx6_C = ds.Tables("daForecasts").Rows(0).Item("Wx6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF6")) = True Then
                    xTempF6_C = ""
                Else
                    xTempF6_C = ds.Tables("daForecasts").Rows(0).Item("TempF6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time6")) = True Then
                    xTime6_C = ""
                Else
                    xTime6_C = ds.Tables("daForecasts").Rows(0).Item("Time6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon6")) = True Then
                    xIcon6_C = ""
                Else
                    xIcon6_C = ds.Tables("daForecasts").Rows(0).Item("Icon6")
                End If

                ' Slot 7 ends the per-slot group; its Celsius value, like every other slot's, is
                ' read only after all seven slots are done.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day7")) = True Then
                    xDay7_C = ""
                Else
                    xDay7_C = ds.Tables("daForecasts").Rows(0).Item("Day7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx7")) = True Then
                    xWx7_C = ""
                Else
                    xWx7_C = ds.Tables("daForecasts").Rows(0).Item("Wx7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF7")) = True Then
                    xTempF7_C = ""
                Else
                    xTempF7_C = ds.Tables("daForecasts").Rows(0).Item("TempF7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time7")) = True Then
                    xTime7_C = ""
                Else
                    xTime7_C = ds.Tables("daForecasts").Rows(0).Item("Time7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon7")) = True Then
                    xIcon7_C = ""
                Else
                    xIcon7_C = ds.Tables("daForecasts").Rows(0).Item("Icon7")
                End If

                ' Celsius temperatures are read in a separate pass after all other columns, so a
                ' failure in slots 1 to 7 leaves every TempC field unchanged.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC1")) = True Then
                    xTempC1_C = ""
                Else
                    xTempC1_C = ds.Tables("daForecasts").Rows(0).Item("TempC1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC2")) = True Then
                    xTempC2_C = ""
                Else
                    xTempC2_C = ds.Tables("daForecasts").Rows(0).Item("TempC2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC3")) = True Then
                    xTempC3_C = ""
                Else
                    xTempC3_C = ds.Tables("daForecasts").Rows(0).Item("TempC3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC4")) = True Then
                    xTempC4_C = ""
                Else
                    xTempC4_C = ds.Tables("daForecasts").Rows(0).Item("TempC4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC5")) = True Then
                    xTempC5_C = ""
                Else
                    xTempC5_C = ds.Tables("daForecasts").Rows(0).Item("TempC5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC6")) = True Then
                    xTempC6_C = ""
                Else
                    xTempC6_C = ds.Tables("daForecasts").Rows(0).Item("TempC6")
                End If

                ' TempC7 is the last assignment, so reaching the Close below means every field
                ' from this row was refreshed.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC7")) = True Then
                    xTempC7_C = ""
                Else
                    xTempC7_C = ds.Tables("daForecasts").Rows(0).Item("TempC7")
                End If

            End If

            ' Closes the connection on the success path; because Fill already returned it to
            ' closed, this call leaves it in that state.
            con.Close()
        Catch ex As Exception
            ' Calling Close on a connection that is already closed does nothing, so this is
            ' harmless whether the failure came before, during or after Fill.
            con.Close()
            Console.WriteLine(ex.Message)
            ' The function name and message are placed in these fields and then passed to
            ' UpdateStatusLog as its two arguments, so the log entry names this method.
            xFunctionName = "Get3HourForecasts_C"
            ' For example, a failed conversion logs "Error: " followed by the exception text,
            ' which also appears on the console line above.
            xValue = "Error: " & ex.Message
            ' The error is logged through the default instance of the Main form, and the method
            ' then returns normally without rethrowing.
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub


End Class
