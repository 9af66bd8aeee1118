' Loads the seven-period forecast for one zip code from the WeatherData table into the form's _B
' fields. Get3HourForecasts_B queries by the zip held in xWeatherZipCode2, fills a DataSet, and,
' when a row matches, copies the Day, Wx, TempF, TempC, Time and Icon columns for periods 1 to 7
' into the matching xDay1_B…xIcon7_B fields, turning database nulls into empty strings. When no
' row matches, the fields keep whatever they held before the call. Any exception is written to the
' console and passed to Main.UpdateStatusLog under this method's name. Code that reads these
' fields sees fresh values only after this method has run.
Partial Class Display1B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads xWeatherZipCode2 and writes 42 fields: six columns for each of seven periods. It
    ''' returns nothing; callers read the fields afterwards. Errors are logged here rather than
    ''' raised, so a caller can't tell a failure from a zip with no row.
    ''' </summary>
    Private Sub Get3HourForecasts_B()
        Dim myConnection As System.Data.SqlClient.SqlConnection
        Dim myConnectionString As String
        ' The connection is created here but never opened explicitly. SqlDataAdapter.Fill opens a
        ' closed connection for the query and closes it again afterwards.
        myConnectionString = My.Settings.ixsaVexConnectionString
        myConnection = New System.Data.SqlClient.SqlConnection(myConnectionString)
        Try
            ' Each column named here must match a string passed to Item below. A column that is
            ' selected but misspelled in a lookup, or looked up but not selected, makes Item
            ' throw, and the catch block logs it.
            Dim mySelectQuery As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            Dim myCommand As New System.Data.SqlClient.SqlDataAdapter(mySelectQuery, myConnection)
            ' The If operator sends an empty string when xWeatherZipCode2 is Nothing, so the
            ' parameter always has a value. In that case the query looks for rows whose Zip is
            ' empty instead of failing for want of a value.
            myCommand.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            Dim myDataSet As New System.Data.DataSet()
            ' Every lookup below goes through the table name "daForecasts", so renaming it here
            ' means renaming all of them.
            myCommand.Fill(myDataSet, "daForecasts")

            'Check to see if the Weather Zip code has been entered into the database
            'This should read as, if the number of rows is not equal to zero then process all other commands
            Dim tblCountF = myDataSet.Tables("daForecasts").Rows.Count
            ' With zero rows the whole block is skipped and the previous period values stay in
            ' place, not blanks. If several rows share the zip, only row 0 is used, whichever the
            ' server returns first.
            If tblCountF <> 0 Then
                ' Each column follows the same pattern: DBNull becomes "", and anything else is
                ' assigned as returned. This assignment from Object to the field relies on
                ' implicit conversion. For example, a null Day1 gives xDay1_B = "", and a stored
                ' "Monday" is copied as is.
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Day1")) = True Then
                    xDay1_B = ""
                Else
                    xDay1_B = myDataSet.Tables("daForecasts").Rows(0).Item("Day1")
                End If
                ' The period 1 weather text follows the same null rule. A null here does not blank
                ' the other period 1 fields; each column is handled on its own.
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx1")) = True Then
                    xWx1_B = ""
                Else
                    xWx1_B = myDataSet.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF1")) = True Then
                    xTempF1_B = ""
                Else
                    xTempF1_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Time1")) = True Then
                    xTime1_B = ""
                Else
                    xTime1_B = myDataSet.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon1")) = True Then
                    xIcon1_B = ""
                Else
                    xIcon1_B = myDataSet.Tables("daForecasts").Rows(0).Item("Icon1")
                End If
                ' Period 2 starts here and repeats the five-column block of period 1 (Day, Wx,
                ' TempF, Time, Icon). Celsius is left for the end.
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Day2")) = True Then
                    xDay2_B = ""
                Else
                    xDay2_B = myDataSet.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx2")) = True Then
                    xWx2_B = ""
                Else
                    xWx2_B = myDataSet.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF2")) = True Then
                    xTempF2_B = ""
                Else
                    xTempF2_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Time2")) = True Then
                    xTime2_B = ""
                Else
                    xTime2_B = myDataSet.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon2")) = True Then
                    xIcon2_B = ""
                Else
                    xIcon2_B = myDataSet.Tables("daForecasts").Rows(0).Item("Icon2")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Day3")) = True Then
                    xDay3_B = ""
                Else
                    xDay3_B = myDataSet.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx3")) = True Then
                    xWx3_B = ""
                Else
                    xWx3_B = myDataSet.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF3")) = True Then
                    xTempF3_B = ""
                Else
                    xTempF3_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Time3")) = True Then
                    xTime3_B = ""
                Else
                    xTime3_B = myDataSet.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon3")) = True Then
                    xIcon3_B = ""
                Else
                    xIcon3_B = myDataSet.Tables("daForecasts").Rows(0).Item("Icon3")
                End If
                ' Period 4 uses the same block. Adding a period means adding its columns to the
                ' SELECT and another block of lookups, since nothing here loops over an index.
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Day4")) = True Then
                    xDay4_B = ""
                Else
                    xDay4_B = myDataSet.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx4")) = True Then
                    xWx4_B = ""
                Else
                    xWx4_B = myDataSet.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF4")) = True Then
                    xTempF4_B = ""
                Else
                    xTempF4_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Time4")) = True Then
                    xTime4_B = ""
                Else
                    xTime4_B = myDataSet.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon4")) = True Then
                    xIcon4_B = ""
                Else
                    xIcon4_B = myDataSet.Tables("daForecasts").Rows(0).Item("Icon4")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Day5")) = True Then
                    xDay5_B = ""
                Else
                    xDay5_B = myDataSet.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx5")) = True Then
                    xWx5_B = ""
                Else
                    xWx5_B = myDataSet.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF5")) = True Then
                    xTempF5_B = ""
                Else
                    xTempF5_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Time5")) = True Then
                    xTime5_B = ""
                Else
                    xTime5_B = myDataSet.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon5")) = True Then
                    xIcon5_B = ""
                Else
                    xIcon5_B = myDataSet.Tables("daForecasts").Rows(0).Item("Icon5")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Day6")) = True Then
                    xDay6_B = ""
                Else
                    xDay6_B = myDataSet.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx6")) = True Then
                    xWx6_B = ""
                Else
                    xWx6_B = myDataSet.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF6")) = True Then
                    xTempF6_B = ""
                Else
                    xTempF6_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Time6")) = True Then
                    xTime6_B = ""
                Else
                    xTime6_B = myDataSet.Tables("daForecasts").Rows(0).Item("Time6")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon6")) = True Then
                    xIcon6_B = ""
                Else
                    xIcon6_B = myDataSet.Tables("daForecasts").Rows(0).Item("Icon6")
                End If
                ' Period 7 is the last one read. A Day8 column would be ignored even if the table
                ' had one, because the query and these lookups stop at 7.
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Day7")) = True Then
                    xDay7_B = ""
                Else
                    xDay7_B = myDataSet.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Wx7")) = True Then
                    xWx7_B = ""
                Else
                    xWx7_B = myDataSet.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempF7")) = True Then
                    xTempF7_B = ""
                Else
                    xTempF7_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Time7")) = True Then
                    xTime7_B = ""
                Else
                    xTime7_B = myDataSet.Tables("daForecasts").Rows(0).Item("Time7")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("Icon7")) = True Then
                    xIcon7_B = ""
                Else
                    xIcon7_B = myDataSet.Tables("daForecasts").Rows(0).Item("Icon7")
                End If
                ' The Celsius values for all seven periods are copied after the other columns. The
                ' order does not change the result of a successful run. If one lookup throws,
                ' though, fields earlier in this sequence already hold new values while later ones
                ' keep their old ones.
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC1")) = True Then
                    xTempC1_B = ""
                Else
                    xTempC1_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC2")) = True Then
                    xTempC2_B = ""
                Else
                    xTempC2_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC3")) = True Then
                    xTempC3_B = ""
                Else
                    xTempC3_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC4")) = True Then
                    xTempC4_B = ""
                Else
                    xTempC4_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC5")) = True Then
                    xTempC5_B = ""
                Else
                    xTempC5_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC6")) = True Then
                    xTempC6_B = ""
                Else
                    xTempC6_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                ' TempC7 is the final assignment. Once it completes, all 42 fields reflect row 0
                ' of the result.
                If IsDBNull(myDataSet.Tables("daForecasts").Rows(0).Item("TempC7")) = True Then
                    xTempC7_B = ""
                Else
                    xTempC7_B = myDataSet.Tables("daForecasts").Rows(0).Item("TempC7")
                End If
            End If
            ' On the success path the connection is normally already closed by Fill. Calling Close
            ' again on a closed SqlConnection does no harm.
            myConnection.Close()
        Catch ex As Exception
            ' Closing in the catch as well releases the connection if the failure happened while
            ' it was still open.
            myConnection.Close()
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are fields rather than locals, and they are set just before
            ' the log call that receives them. Any other code using the same pair will find this
            ' method's name and error text left in them.
            xFunctionName = "Get3HourForecasts_B"
            ' The value is the exception message prefixed with "Error: ", so a failed column
            ' lookup is logged as that prefix followed by the message ADO.NET produced.
            xValue = "Error: " + ex.Message
            ' Status logging goes through Main, so the failure is recorded there as well as on the
            ' console. The method then returns normally.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
