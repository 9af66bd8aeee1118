' Loads the seven-slot 3-hour forecast for the ZIP code in xWeatherZipCode2 from the WeatherData
' table into the form's _B fields (day, weather text, Fahrenheit and Celsius temperature, time and
' icon for each slot). One parameterised SELECT fills a DataSet, and the first returned row is
' copied field by field, with SQL NULL turned into an empty string. The _B fields are shared form
' state, so other members that read them see whatever this method last wrote. Any exception is
' reported through Main.UpdateStatusLog using the shared xFunctionName and xValue fields, and the
' method returns normally.
Imports System.Data.SqlClient


Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

    Private Sub Get3HourForecasts_B()
        '3-hour interval forecasts

        Dim connectionString As String
        ' The connection string comes from application settings, so changing the target database
        ' needs no code change here.
        connectionString = My.Settings.ixsaVexConnectionString

        Dim dbConnection As SqlConnection
        ' Creating the SqlConnection does not open it; the adapter's Fill call below opens it on
        ' demand.
        dbConnection = New SqlConnection(connectionString)

        Try

            Dim sSQL As String
            ' The columns form seven numbered slots of six fields each (Day, Wx, TempF, TempC,
            ' Time, Icon), 42 in all, and every one is read by name below, so renaming a column
            ' here means renaming its lookup too.
            sSQL = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, " _
                                    & "Day2, Wx2, TempF2, TempC2, Time2, Icon2, " _
                                    & "Day3, Wx3, TempF3, TempC3, Time3, Icon3, " _
                                    & "Day4, Wx4, TempF4, TempC4, Time4, Icon4, " _
                                    & "Day5, Wx5, TempF5, TempC5, Time5, Icon5, " _
                                    & "Day6, Wx6, TempF6, TempC6, Time6, Icon6, " _
                                    & "Day7, Wx7, TempF7, TempC7, Time7, Icon7 " _
                                    & "FROM WeatherData " _
                                    & "WHERE Zip = @Zip"

            Dim daWeather As New System.Data.SqlClient.SqlDataAdapter(sSQL, dbConnection)
            ' Passing the ZIP as a parameter keeps it out of the SQL text. If xWeatherZipCode2 is
            ' Nothing, an empty string is sent, which matches only rows whose Zip is an empty
            ' string, so usually zero rows come back.
            daWeather.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))

            'Fill the data set
            Dim ds As New DataSet()
            ' Because the connection was closed when Fill started, Fill opens it, runs the query
            ' and closes it again. A bad connection string or query failure throws here and goes
            ' to the Catch block.
            daWeather.Fill(ds, "daForecasts")

            ' Only the count is used; if several rows share the ZIP, only Rows(0) is read and the
            ' rest are ignored, in whatever order the server returned them.
            Dim rowCount As Integer = ds.Tables("daForecasts").Rows.Count

            ' With no matching row, none of the _B fields is touched, so they keep the values from
            ' the previous call rather than being cleared.
            If rowCount <> 0 Then

                ' Each column follows the same pattern: DBNull becomes "" so the display fields
                ' never hold DBNull; otherwise the raw column value is assigned and converted to
                ' the field's type.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day1")) Then
                    xDay1_B = ""
                Else
                    xDay1_B = ds.Tables("daForecasts").Rows(0)("Day1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx1")) Then
                    xWx1_B = ""
                Else
                    xWx1_B = ds.Tables("daForecasts").Rows(0)("Wx1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF1")) Then
                    xTempF1_B = ""
                Else
                    xTempF1_B = ds.Tables("daForecasts").Rows(0)("TempF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time1")) Then
                    xTime1_B = ""
                Else
                    xTime1_B = ds.Tables("daForecasts").Rows(0)("Time1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon1")) Then
                    xIcon1_B = ""
                Else
                    xIcon1_B = ds.Tables("daForecasts").Rows(0)("Icon1")
                End If

                ' Slot 2 starts here; slots 2 to 7 repeat the slot 1 pattern with the digit
                ' changed, so a new field per slot has to be added in all seven places.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day2")) Then
                    xDay2_B = ""
                Else
                    xDay2_B = ds.Tables("daForecasts").Rows(0)("Day2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx2")) Then
                    xWx2_B = ""
                Else
                    xWx2_B = ds.Tables("daForecasts").Rows(0)("Wx2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF2")) Then
                    xTempF2_B = ""
                Else
                    xTempF2_B = ds.Tables("daForecasts").Rows(0)("TempF2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time2")) Then
                    xTime2_B = ""
                Else
                    xTime2_B = ds.Tables("daForecasts").Rows(0)("Time2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon2")) Then
                    xIcon2_B = ""
                Else
                    xIcon2_B = ds.Tables("daForecasts").Rows(0)("Icon2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day3")) Then
                    xDay3_B = ""
                Else
                    xDay3_B = ds.Tables("daForecasts").Rows(0)("Day3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx3")) Then
                    xWx3_B = ""
                Else
                    xWx3_B = ds.Tables("daForecasts").Rows(0)("Wx3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF3")) Then
                    xTempF3_B = ""
                Else
                    xTempF3_B = ds.Tables("daForecasts").Rows(0)("TempF3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time3")) Then
                    xTime3_B = ""
                Else
                    xTime3_B = ds.Tables("daForecasts").Rows(0)("Time3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon3")) Then
                    xIcon3_B = ""
                Else
                    xIcon3_B = ds.Tables("daForecasts").Rows(0)("Icon3")
                End If

                ' If a conversion fails partway, such as in slot 4, fields already assigned keep
                ' their new values and later ones keep their old values, since the Catch block
                ' does not roll anything back.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day4")) Then
                    xDay4_B = ""
                Else
                    xDay4_B = ds.Tables("daForecasts").Rows(0)("Day4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx4")) Then
                    xWx4_B = ""
                Else
                    xWx4_B = ds.Tables("daForecasts").Rows(0)("Wx4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF4")) Then
                    xTempF4_B = ""
                Else
                    xTempF4_B = ds.Tables("daForecasts").Rows(0)("TempF4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time4")) Then
                    xTime4_B = ""
                Else
                    xTime4_B = ds.Tables("daForecasts").Rows(0)("Time4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon4")) Then
                    xIcon4_B = ""
                Else
                    xIcon4_B = ds.Tables("daForecasts").Rows(0)("Icon4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day5")) Then
                    xDay5_B = ""
                Else
                    xDay5_B = ds.Tables("daForecasts").Rows(0)("Day5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx5")) Then
                    xWx5_B = ""
                Else
                    xWx5_B = ds.Tables("daForecasts").Rows(0)("Wx5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF5")) Then
                    xTempF5_B = ""
                Else
                    xTempF5_B = ds.Tables("daForecasts").Rows(0)("TempF5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time5")) Then
                    xTime5_B = ""
                Else
                    xTime5_B = ds.Tables("daForecasts").Rows(0)("Time5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon5")) Then
                    xIcon5_B = ""
                Else
                    xIcon5_B = ds.Tables("daForecasts").Rows(0)("Icon5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day6")) Then
                    xDay6_B = ""
                Else
                    xDay6_B = ds.Tables("daForecasts").Rows(0)("Day6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx6")) Then
                    xWx6_B = ""
                Else
                    xWx6_B = ds.Tables("daForecasts").Rows(0)("Wx6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF6")) Then
                    xTempF6_B = ""
                Else
                    xTempF6_B = ds.Tables("daForecasts").Rows(0)("TempF6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time6")) Then
                    xTime6_B = ""
                Else
                    xTime6_B = ds.Tables("daForecasts").Rows(0)("Time6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon6")) Then
                    xIcon6_B = ""
                Else
                    xIcon6_B = ds.Tables("daForecasts").Rows(0)("Icon6")
                End If

                ' Slot 7 is the last slot fetched by the SELECT; there is no loop, so the slot
                ' count is fixed by these blocks and the column list.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day7")) Then
                    xDay7_B = ""
                Else
                    xDay7_B = ds.Tables("daForecasts").Rows(0)("Day7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx7")) Then
                    xWx7_B = ""
                Else
                    xWx7_B = ds.Tables("daForecasts").Rows(0)("Wx7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF7")) Then
                    xTempF7_B = ""
                Else
                    xTempF7_B = ds.Tables("daForecasts").Rows(0)("TempF7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time7")) Then
                    xTime7_B = ""
                Else
                    xTime7_B = ds.Tables("daForecasts").Rows(0)("Time7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon7")) Then
                    xIcon7_B = ""
                Else
                    xIcon7_B = ds.Tables("daForecasts").Rows(0)("Icon7")
                End If

                ' The Celsius values for all seven slots are copied after the other fields instead
                ' of inside each slot's group; the order of these assignments has no effect on the
                ' result.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC1")) Then
                    xTempC1_B = ""
                Else
                    xTempC1_B = ds.Tables("daForecasts").Rows(0)("TempC1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC2")) Then
                    xTempC2_B = ""
                Else
                    xTempC2_B = ds.Tables("daForecasts").Rows(0)("TempC2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC3")) Then
                    xTempC3_B = ""
                Else
                    xTempC3_B = ds.Tables("daForecasts").Rows(0)("TempC3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC4")) Then
                    xTempC4_B = ""
                Else
                    xTempC4_B = ds.Tables("daForecasts").Rows(0)("TempC4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC5")) Then
                    xTempC5_B = ""
                Else
                    xTempC5_B = ds.Tables("daForecasts").Rows(0)("TempC5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC6")) Then
                    xTempC6_B = ""
                Else
                    xTempC6_B = ds.Tables("daForecasts").Rows(0)("TempC6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC7")) Then
                    xTempC7_B = ""
                Else
                    xTempC7_B = ds.Tables("daForecasts").Rows(0)("TempC7")
                End If

            End If

            ' Fill has already closed the connection it opened, and closing a closed SqlConnection
            ' does nothing, so this call is harmless on the success path.
            dbConnection.Close()

        Catch caught As Exception
            ' Closing here covers the case where the exception left the connection open.
            dbConnection.Close()
            ' The message goes to the console as well as to the status log below.
            Console.WriteLine(caught.Message)
            ' xFunctionName and xValue are shared fields that carry the source and text to the
            ' status log; they are overwritten on every error, so they only describe the most
            ' recent one.
            xFunctionName = "Get3HourForecasts_B"
            xValue = "Error: " & caught.Message
            ' The error is logged and swallowed, so callers cannot tell from this method whether
            ' the forecast fields were refreshed.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
End Class
