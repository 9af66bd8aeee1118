' Loads the seven-slot forecast set for the zip code in xWeatherZipCode2 from the WeatherData
' table into the form's _B fields. Get3HourForecasts_B runs one parameterised query and fills a
' DataSet. It then copies the Day, Wx, TempF, TempC, Time and Icon columns of slots 1 to 7 from
' the first returned row, turning database nulls into empty strings. The _B fields are the only
' result, since nothing is returned. Failures are reported through Main.UpdateStatusLog instead of
' being thrown to the caller.
Imports System.Data.SqlClient
Partial Public Class Display
    Inherits System.Windows.Forms.Form

#Region " Declarations "

    'more declarations for xWx 

#End Region

    ''' <summary>
    ''' Uses its own connection and catches every exception, so a caller can only tell success from
    ''' failure by the status log. On zero rows or on an error the _B fields are not cleared, and
    ''' they keep whatever they held before.
    ''' </summary>
    Private Sub Get3HourForecasts_B()
        Dim conData As SqlClient.SqlConnection
        Dim daForecasts As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        ' The database read here is chosen entirely by the application setting, so changing that
        ' setting redirects every forecast lookup.
        Dim strConnectionString As String = My.Settings.ixsaVexConnectionString

        ' The connection is only created here, not opened; Fill below opens it when needed.
        conData = New SqlClient.SqlConnection(strConnectionString)

        Try
            ' Each column name in this SELECT must match a name read below through Item. If a
            ' column is dropped here, the matching Item lookup throws, and control reaches the
            ' Catch after some fields were already set.
            daForecasts = New SqlClient.SqlDataAdapter(
                "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, " & _
                "Day2, Wx2, TempF2, TempC2, Time2, Icon2, " & _
                "Day3, Wx3, TempF3, TempC3, Time3, Icon3, " & _
                "Day4, Wx4, TempF4, TempC4, Time4, Icon4, " & _
                "Day5, Wx5, TempF5, TempC5, Time5, Icon5, " & _
                "Day6, Wx6, TempF6, TempC6, Time6, Icon6, " & _
                "Day7, Wx7, TempF7, TempC7, Time7, Icon7 " & _
                "FROM WeatherData WHERE Zip = @Zip", conData)
            ' If(...,"") substitutes an empty string when xWeatherZipCode2 is Nothing, so the
            ' parameter always gets a String value. The zip is bound as a parameter rather than
            ' concatenated into the SQL text.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))

            ds = New DataSet
            ' Fill opens the connection if it is closed and returns it to closed afterwards. The
            ' table name "daForecasts" given here is the key used by every lookup below, so both
            ' must change together.
            daForecasts.Fill(ds, "daForecasts")

            ' Only whether the count is zero matters. With two matching rows for one zip, only
            ' Rows(0) is read, and without an ORDER BY the server decides which row comes first.
            Dim daForecastsRecordCount As Integer = ds.Tables("daForecasts").Rows.Count
            'more code for xWx 
            If daForecastsRecordCount <> 0 Then
                With ds.Tables("daForecasts")
                    ' Every column follows the same pattern: DBNull becomes "" and any other value
                    ' is assigned straight from the row. For example, a null TempF3 sets xTempF3_B
                    ' to "", while a non-null Day3 is copied as it is. All blocks read the same
                    ' row, so their order does not affect the values stored.
                    If IsDBNull(.Rows(0).Item("Day1")) Then
                        xDay1_B = ""
                    Else
                        xDay1_B = .Rows(0).Item("Day1")
                    End If

                    If IsDBNull(.Rows(0).Item("Wx1")) Then
                        xWx1_B = ""
                    Else
                        xWx1_B = .Rows(0).Item("Wx1")
                    End If

                    If IsDBNull(.Rows(0).Item("TempF1")) Then
                        xTempF1_B = ""
                    Else
                        xTempF1_B = .Rows(0).Item("TempF1")
                    End If

                    If IsDBNull(.Rows(0).Item("Time1")) Then
                        xTime1_B = ""
                    Else
                        xTime1_B = .Rows(0).Item("Time1")
                    End If

                    If IsDBNull(.Rows(0).Item("Icon1")) Then
                        xIcon1_B = ""
                    Else
                        xIcon1_B = .Rows(0).Item("Icon1")
                    End If


                    ' Slot 2 repeats the slot 1 pattern with the columns numbered 2. Slots 3 to 7
                    ' follow the same way, and each slot's numbered fields take only that slot's
                    ' columns.
                    If IsDBNull(.Rows(0).Item("Day2")) Then
                        xDay2_B = ""
                    Else
                        xDay2_B = .Rows(0).Item("Day2")
                    End If

                    If IsDBNull(.Rows(0).Item("Wx2")) Then
                        xWx2_B = ""
                    Else
                        xWx2_B = .Rows(0).Item("Wx2")
                    End If

                    If IsDBNull(.Rows(0).Item("TempF2")) Then
                        xTempF2_B = ""
                    Else
                        xTempF2_B = .Rows(0).Item("TempF2")
                    End If

                    If IsDBNull(.Rows(0).Item("Time2")) Then
                        xTime2_B = ""
                    Else
                        xTime2_B = .Rows(0).Item("Time2")
                    End If

                    If IsDBNull(.Rows(0).Item("Icon2")) Then
                        xIcon2_B = ""
                    Else
                        xIcon2_B = .Rows(0).Item("Icon2")
                    End If


                    If IsDBNull(.Rows(0).Item("Day3")) Then
                        xDay3_B = ""
                    Else
                        xDay3_B = .Rows(0).Item("Day3")
                    End If

                    If IsDBNull(.Rows(0).Item("Wx3")) Then
                        xWx3_B = ""
                    Else
                        xWx3_B = .Rows(0).Item("Wx3")
                    End If

                    If IsDBNull(.Rows(0).Item("TempF3")) Then
                        xTempF3_B = ""
                    Else
                        xTempF3_B = .Rows(0).Item("TempF3")
                    End If

                    If IsDBNull(.Rows(0).Item("Time3")) Then
                        xTime3_B = ""
                    Else
                        xTime3_B = .Rows(0).Item("Time3")
                    End If

                    If IsDBNull(.Rows(0).Item("Icon3")) Then
                        xIcon3_B = ""
                    Else
                        xIcon3_B = .Rows(0).Item("Icon3")
                    End If


                    If IsDBNull(.Rows(0).Item("Day4")) Then
                        xDay4_B = ""
                    Else
                        xDay4_B = .Rows(0).Item("Day4")
                    End If

                    If IsDBNull(.Rows(0).Item("Wx4")) Then
                        xWx4_B = ""
                    Else
                        xWx4_B = .Rows(0).Item("Wx4")
                    End If

                    If IsDBNull(.Rows(0).Item("TempF4")) Then
                        xTempF4_B = ""
                    Else
                        xTempF4_B = .Rows(0).Item("TempF4")
                    End If

                    If IsDBNull(.Rows(0).Item("Time4")) Then
                        xTime4_B = ""
                    Else
                        xTime4_B = .Rows(0).Item("Time4")
                    End If

                    If IsDBNull(.Rows(0).Item("Icon4")) Then
                        xIcon4_B = ""
                    Else
                        xIcon4_B = .Rows(0).Item("Icon4")
                    End If


                    If IsDBNull(.Rows(0).Item("Day5")) Then
                        xDay5_B = ""
                    Else
                        xDay5_B = .Rows(0).Item("Day5")
                    End If

                    If IsDBNull(.Rows(0).Item("Wx5")) Then
                        xWx5_B = ""
                    Else
                        xWx5_B = .Rows(0).Item("Wx5")
                    End If

                    If IsDBNull(.Rows(0).Item("TempF5")) Then
                        xTempF5_B = ""
                    Else
                        xTempF5_B = .Rows(0).Item("TempF5")
                    End If

                    If IsDBNull(.Rows(0).Item("Time5")) Then
                        xTime5_B = ""
                    Else
                        xTime5_B = .Rows(0).Item("Time5")
                    End If

                    If IsDBNull(.Rows(0).Item("Icon5")) Then
                        xIcon5_B = ""
                    Else
                        xIcon5_B = .Rows(0).Item("Icon5")
                    End If

                    If IsDBNull(.Rows(0).Item("Day6")) Then
                        xDay6_B = ""
                    Else
                        xDay6_B = .Rows(0).Item("Day6")
                    End If

                    If IsDBNull(.Rows(0).Item("Wx6")) Then
                        xWx6_B = ""
                    Else
                        xWx6_B = .Rows(0).Item("Wx6")
                    End If

                    If IsDBNull(.Rows(0).Item("TempF6")) Then
                        xTempF6_B = ""
                    Else
                        xTempF6_B = .Rows(0).Item("TempF6")
                    End If

                    If IsDBNull(.Rows(0).Item("Time6")) Then
                        xTime6_B = ""
                    Else
                        xTime6_B = .Rows(0).Item("Time6")
                    End If

                    If IsDBNull(.Rows(0).Item("Icon6")) Then
                        xIcon6_B = ""
                    Else
                        xIcon6_B = .Rows(0).Item("Icon6")
                    End If


                    If IsDBNull(.Rows(0).Item("Day7")) Then
                        xDay7_B = ""
                    Else
                        xDay7_B = .Rows(0).Item("Day7")
                    End If

                    If IsDBNull(.Rows(0).Item("Wx7")) Then
                        xWx7_B = ""
                    Else
                        xWx7_B = .Rows(0).Item("Wx7")
                    End If

                    If IsDBNull(.Rows(0).Item("TempF7")) Then
                        xTempF7_B = ""
                    Else
                        xTempF7_B = .Rows(0).Item("TempF7")
                    End If

                    If IsDBNull(.Rows(0).Item("Time7")) Then
                        xTime7_B = ""
                    Else
                        xTime7_B = .Rows(0).Item("Time7")
                    End If

                    If IsDBNull(.Rows(0).Item("Icon7")) Then
                        xIcon7_B = ""
                    Else
                        xIcon7_B = .Rows(0).Item("Icon7")
                    End If

                    ' The Celsius columns are copied last, after every other group of all seven
                    ' slots. Any exception in an earlier block therefore leaves all seven TempC
                    ' fields unchanged.
                    If IsDBNull(.Rows(0).Item("TempC1")) Then
                        xTempC1_B = ""
                    Else
                        xTempC1_B = .Rows(0).Item("TempC1")
                    End If

                    If IsDBNull(.Rows(0).Item("TempC2")) Then
                        xTempC2_B = ""
                    Else
                        xTempC2_B = .Rows(0).Item("TempC2")
                    End If

                    If IsDBNull(.Rows(0).Item("TempC3")) Then
                        xTempC3_B = ""
                    Else
                        xTempC3_B = .Rows(0).Item("TempC3")
                    End If

                    If IsDBNull(.Rows(0).Item("TempC4")) Then
                        xTempC4_B = ""
                    Else
                        xTempC4_B = .Rows(0).Item("TempC4")
                    End If

                    If IsDBNull(.Rows(0).Item("TempC5")) Then
                        xTempC5_B = ""
                    Else
                        xTempC5_B = .Rows(0).Item("TempC5")
                    End If

                    If IsDBNull(.Rows(0).Item("TempC6")) Then
                        xTempC6_B = ""
                    Else
                        xTempC6_B = .Rows(0).Item("TempC6")
                    End If

                    If IsDBNull(.Rows(0).Item("TempC7")) Then
                        xTempC7_B = ""
                    Else
                        xTempC7_B = .Rows(0).Item("TempC7")
                    End If

                End With
            End If

            ' Closes the connection on the success path. Close does not throw on a connection that
            ' Fill already returned to closed.
            conData.Close()

        Catch myerror As Exception
            ' Every exception lands here, whether it comes from connecting, querying or a column
            ' lookup. Fields assigned before the failure keep their new values, so the _B set can
            ' mix old and new slots. The connection is closed again so that no error path leaves
            ' it open.
            conData.Close()
            Console.WriteLine(myerror.Message)
            ' xFunctionName and xValue are shared fields that carry the method name and message
            ' into Main.UpdateStatusLog, so they are set just before that call. Any failure is
            ' logged under "Get3HourForecasts_B" with "Error: " followed by the exception message.
            xFunctionName = "Get3HourForecasts_B"
            xValue = "Error: " & myerror.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
