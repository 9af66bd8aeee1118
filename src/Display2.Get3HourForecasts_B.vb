' Loads one row of seven-slot forecast data from the WeatherData table for the zip code in
' xWeatherZipCode2. Each Day, Wx, TempF, TempC, Time and Icon column is copied into the matching
' _B field of the form, and a database null becomes an empty string. A data adapter runs the query
' into a DataSet, and only the first returned row is read. When no row matches, the fields keep
' the values they already held. Failures during the query or the copying are caught, then written
' to the console and to Main.UpdateStatusLog.
Imports System.Data.SqlClient
Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects xWeatherZipCode2 to be set before the call. It has no return value; its whole result
    ''' is the twenty-eight _B fields, four columns of text and two of temperature for each of the
    ''' seven slots. A later read of those fields shows either this call's data or, when nothing
    ''' matched, the data from an earlier call.
    ''' </summary>
    Private Sub Get3HourForecasts_B()

        ' The connection string comes from the application settings, so pointing at another
        ' database needs no code change here.
        Dim cConnString As String = My.Settings.ixsaVexConnectionString

        ' The connection is created outside the Try so that the Catch block can still reach it and
        ' close it. It is never opened explicitly, because SqlDataAdapter.Fill opens a closed
        ' connection itself and closes it again afterwards.
        Dim oConnection = New SqlConnection(cConnString)

        Try

            ' Every column named in this query is read back by name below. Removing one here makes
            ' the matching Item lookup throw, which lands in the Catch. Adding a new column has no
            ' effect until a matching read is written.
            Dim daForecasts = New SqlDataAdapter("SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, " & _
                                                              "Day2, Wx2, TempF2, TempC2, Time2, Icon2, " & _
                                                              "Day3, Wx3, TempF3, TempC3, Time3, Icon3, " & _
                                                              "Day4, Wx4, TempF4, TempC4, Time4, Icon4, " & _
                                                              "Day5, Wx5, TempF5, TempC5, Time5, Icon5, " & _
                                                              "Day6, Wx6, TempF6, TempC6, Time6, Icon6, " & _
                                                              "Day7, Wx7, TempF7, TempC7, Time7, Icon7 " & _
                                                              "FROM WeatherData " & _
                                                              "WHERE Zip = @Zip", oConnection)
            ' If(x, "") swaps Nothing for an empty string, so the @Zip parameter always carries a
            ' value. With an empty zip, the query matches only rows whose Zip column holds an
            ' empty string.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))

            Dim dsForecasts = New DataSet()

            ' The filled table is stored under the name "daForecasts". Every lookup below uses
            ' that exact key, so renaming it here means renaming it in each read.
            daForecasts.Fill(dsForecasts, "daForecasts")

            ' More than one row can come back if several rows share the zip. The query has no
            ' ORDER BY, so which one ends up as Rows(0) is not fixed.
            Dim intRowsReturned = dsForecasts.Tables("daForecasts").Rows.Count()

            ' With zero rows every assignment is skipped and no field is cleared. The display then
            ' keeps showing the previous forecast rather than blanks.
            If intRowsReturned <> 0 Then

                ' Each column follows the same pattern: test for DBNull first, then assign.
                ' Assigning DBNull straight into a string field would throw a cast error. Item
                ' returns Object, so the assignment relies on implicit conversion to the field's
                ' type. For example, a null Day1 sets xDay1_B to "", while a stored value is
                ' copied as it is.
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

                ' Slot 2 repeats the slot 1 pattern with columns that end in 2. Any new column
                ' added to the query needs its own block in every slot that uses it.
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

                ' Slot 3 follows the same null-to-empty rule.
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

                ' Slot 5: the fields stay independent, so one null column does not affect its
                ' neighbours in the same slot.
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


                ' Slot 7 is the last group of Day, Wx, TempF, Time and Icon. Its Celsius value is
                ' read with the other Celsius columns below.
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

                ' All seven TempC columns are read after the other groups. Since each assignment
                ' stands alone, this order has no effect on the result.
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

                ' Last column read. If an exception occurs partway through the blocks, the fields
                ' already assigned keep their new values and the later ones keep their old values.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC7")) Then
                    xTempC7_B = ""
                Else
                    xTempC7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC7")
                End If

            End If

            ' Fill has already closed the connection it opened, and calling Close on a closed
            ' SqlConnection does not throw, so this line is harmless on the success path.
            oConnection.Close()

        Catch ex As Exception

            ' The connection is closed here as well, because any exception skips the Close at the
            ' end of the Try block.
            oConnection.Close()

            ' The console line is only visible when a console is attached. The status log below is
            ' the lasting record.
            Console.WriteLine(ex.Message)

            ' xFunctionName and xValue are shared fields overwritten here before logging. Any
            ' earlier values in them are lost, and the message is prefixed with "Error: ".
            xFunctionName = "Get3HourForecasts_B"
            xValue = "Error: " & ex.Message

            ' The method name is passed along so the log entry shows which forecast loader failed.
            ' The exception is not rethrown, so the caller carries on with whatever field values
            ' are present.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

End Class
