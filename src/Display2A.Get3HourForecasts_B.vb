' Loads one zip code's seven-slot forecast from the WeatherData table into the form's _B fields.
' Get3HourForecasts_B runs one parameterized query keyed on xWeatherZipCode2, copies the first
' matching row column by column into form-level fields, and turns database nulls into empty text.
' Those fields are shared state on Display2A, so code that reads them sees the result of the
' latest call. Any failure during the query or the copying is reported through
' Main.UpdateStatusLog instead of being raised to the caller.
Imports System.Data.SqlClient
Partial Public Class Display2A
    Inherits Form


    ''' <summary>
    ''' Takes no arguments and returns nothing. Its inputs are the connection string setting and
    ''' xWeatherZipCode2. Its outputs are the 42 _B fields (six per slot, seven slots) and, on
    ''' error, one status log entry.
    ''' </summary>
    Private Sub Get3HourForecasts_B()

        Dim xConnectionString As String
        Dim xConnection As SqlConnection
        ' The connection is created but not opened here, because SqlDataAdapter.Fill opens a
        ' closed connection for the length of the fill and closes it again afterwards.
        xConnectionString = My.Settings.ixsaVexConnectionString
        xConnection = New SqlConnection(xConnectionString)

        ' The query, the fill and the copying into fields all sit inside this Try, so an
        ' unreachable server or a bad column name ends in the Catch below rather than in the
        ' caller.
        Try
            Dim xSQL3 As String
            ' The query lists six columns for each of seven numbered slots: Day, Wx, TempF, TempC,
            ' Time and Icon. Each name must match a column read back below, or the Item lookup
            ' throws and control jumps to the Catch.
            xSQL3 = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, "
            xSQL3 = xSQL3 & "Day2, Wx2, TempF2, TempC2, Time2, Icon2, "
            xSQL3 = xSQL3 & "Day3, Wx3, TempF3, TempC3, Time3, Icon3, "
            xSQL3 = xSQL3 & "Day4, Wx4, TempF4, TempC4, Time4, Icon4, "
            xSQL3 = xSQL3 & "Day5, Wx5, TempF5, TempC5, Time5, Icon5, "
            xSQL3 = xSQL3 & "Day6, Wx6, TempF6, TempC6, Time6, Icon6, "
            xSQL3 = xSQL3 & "Day7, Wx7, TempF7, TempC7, Time7, Icon7 "
            xSQL3 = xSQL3 & "FROM "
            xSQL3 = xSQL3 & "WeatherData "
            xSQL3 = xSQL3 & "WHERE "
            xSQL3 = xSQL3 & "Zip = "
            xSQL3 = xSQL3 & "@Zip"
            ' The query text becomes the adapter's SelectCommand on xConnection. The parameter
            ' must be added to that command before Fill runs.
            Dim daForecasts As New SqlDataAdapter(xSQL3, xConnection)
            ' The zip is passed as a parameter rather than pasted into the SQL text. If
            ' xWeatherZipCode2 is Nothing, the If operator substitutes empty text, so the
            ' parameter always carries a string.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            Dim dsForecasts As New DataSet()
            ' Fill stores the result as a table named daForecasts inside the DataSet. Every later
            ' lookup uses that same name, so renaming it here means renaming it in each line
            ' below.
            daForecasts.Fill(dsForecasts, "daForecasts")
            Dim iCntForecasts As Integer
            ' This count alone decides between the two branches. Zero means no row has this zip
            ' code.
            iCntForecasts = dsForecasts.Tables("daForecasts").Rows.Count
            ' An Integer used as a condition is true for any nonzero count. When no row matches,
            ' every forecast field is set to empty text, so no value from the previous call
            ' remains. Only the first row is ever read, even if several rows
            ' share the zip code.
            If (iCntForecasts) Then
                ' Each field follows the same pattern: a database NULL becomes empty text, and any
                ' other value is assigned through an implicit conversion to the field's type. For
                ' example, if Wx3 is NULL and TempF3 holds 72, xWx3_B becomes empty and xTempF3_B
                ' receives 72. A value that cannot convert throws partway through. In that case
                ' the fields already assigned keep their new values and the later ones keep their
                ' old ones.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day1")) Then
                    xDay1_B = ""
                Else
                    xDay1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx1")) Then
                    xWx1_B = ""
                Else
                    xWx1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF1")) Then
                    xTempF1_B = ""
                Else
                    xTempF1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time1")) Then
                    xTime1_B = ""
                Else
                    xTime1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon1")) Then
                    xIcon1_B = ""
                Else
                    xIcon1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon1")
                End If

                ' Slots 2 through 7 repeat slot 1's checks for Day, Wx, TempF, Time and Icon. The
                ' Celsius columns of all seven slots are handled together at the end.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day2")) Then
                    xDay2_B = ""
                Else
                    xDay2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx2")) Then
                    xWx2_B = ""
                Else
                    xWx2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF2")) Then
                    xTempF2_B = ""
                Else
                    xTempF2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time2")) Then
                    xTime2_B = ""
                Else
                    xTime2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon2")) Then
                    xIcon2_B = ""
                Else
                    xIcon2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon2")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day3")) Then
                    xDay3_B = ""
                Else
                    xDay3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx3")) Then
                    xWx3_B = ""
                Else
                    xWx3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF3")) Then
                    xTempF3_B = ""
                Else
                    xTempF3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time3")) Then
                    xTime3_B = ""
                Else
                    xTime3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon3")) Then
                    xIcon3_B = ""
                Else
                    xIcon3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon3")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day4")) Then
                    xDay4_B = ""
                Else
                    xDay4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx4")) Then
                    xWx4_B = ""
                Else
                    xWx4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF4")) Then
                    xTempF4_B = ""
                Else
                    xTempF4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time4")) Then
                    xTime4_B = ""
                Else
                    xTime4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon4")) Then
                    xIcon4_B = ""
                Else
                    xIcon4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon4")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day5")) Then
                    xDay5_B = ""
                Else
                    xDay5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx5")) Then
                    xWx5_B = ""
                Else
                    xWx5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF5")) Then
                    xTempF5_B = ""
                Else
                    xTempF5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time5")) Then
                    xTime5_B = ""
                Else
                    xTime5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon5")) Then
                    xIcon5_B = ""
                Else
                    xIcon5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon5")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day6")) Then
                    xDay6_B = ""
                Else
                    xDay6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx6")) Then
                    xWx6_B = ""
                Else
                    xWx6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF6")) Then
                    xTempF6_B = ""
                Else
                    xTempF6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time6")) Then
                    xTime6_B = ""
                Else
                    xTime6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon6")) Then
                    xIcon6_B = ""
                Else
                    xIcon6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon6")
                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day7")) Then
                    xDay7_B = ""
                Else
                    xDay7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx7")) Then
                    xWx7_B = ""
                Else
                    xWx7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF7")) Then
                    xTempF7_B = ""
                Else
                    xTempF7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time7")) Then
                    xTime7_B = ""
                Else
                    xTime7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon7")) Then
                    xIcon7_B = ""
                Else
                    xIcon7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon7")
                End If

                ' TempC1 to TempC7 are copied last. Each assignment stands alone, so this order
                ' has no effect on the result.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC1")) Then
                    xTempC1_B = ""
                Else
                    xTempC1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC2")) Then
                    xTempC2_B = ""
                Else
                    xTempC2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC3")) Then
                    xTempC3_B = ""
                Else
                    xTempC3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC4")) Then
                    xTempC4_B = ""
                Else
                    xTempC4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC5")) Then
                    xTempC5_B = ""
                Else
                    xTempC5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC6")) Then
                    xTempC6_B = ""
                Else
                    xTempC6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC7")) Then
                    xTempC7_B = ""
                Else
                    xTempC7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC7")
                End If
            Else
                ' Each line clears one slot's six fields in the order the query lists them. A
                ' column added to the query needs its field cleared here as well as copied in the
                ' branch above, or this branch would leave that field stale.
                xDay1_B = "" : xWx1_B = "" : xTempF1_B = "" : xTempC1_B = "" : xTime1_B = "" : xIcon1_B = ""
                xDay2_B = "" : xWx2_B = "" : xTempF2_B = "" : xTempC2_B = "" : xTime2_B = "" : xIcon2_B = ""
                xDay3_B = "" : xWx3_B = "" : xTempF3_B = "" : xTempC3_B = "" : xTime3_B = "" : xIcon3_B = ""
                xDay4_B = "" : xWx4_B = "" : xTempF4_B = "" : xTempC4_B = "" : xTime4_B = "" : xIcon4_B = ""
                xDay5_B = "" : xWx5_B = "" : xTempF5_B = "" : xTempC5_B = "" : xTime5_B = "" : xIcon5_B = ""
                xDay6_B = "" : xWx6_B = "" : xTempF6_B = "" : xTempC6_B = "" : xTime6_B = "" : xIcon6_B = ""
                xDay7_B = "" : xWx7_B = "" : xTempF7_B = "" : xTempC7_B = "" : xTime7_B = "" : xIcon7_B = ""
            End If
            ' Fill has normally closed the connection already. Close on a closed SqlConnection
            ' does nothing, so this call has the same effect either way.
            xConnection.Close()

        Catch ex As Exception
            ' The connection is closed again here because the exception may have come while it was
            ' open. The exception is not rethrown, so the caller continues with whatever values
            ' the fields held when it occurred.
            xConnection.Close()
            ' The message goes to the console as well as to the status log below.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are not declared in this method, so they are fields shared
            ' with other code. They are set just before the log call, which receives them as its
            ' two arguments.
            xFunctionName = "Get3HourForecasts_B"
            xValue = "Error: " & ex.Message
            ' The logged value is the exception message prefixed with Error: and a space. Together
            ' with the method name, it identifies which lookup failed.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
