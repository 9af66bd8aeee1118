' Reads one row of seven-slot forecast data for a zip code from the WeatherData table and copies
' each column into string fields of the form that end in _D. The zip comes from xWeatherZipCode4
' and is sent as a query parameter. The result is loaded into a DataSet table named "daForecasts",
' and only its first row is read. Null columns become empty strings, and when no row matches, the
' fields keep the values they already had. Errors are not rethrown: they go to the console and to
' Main.UpdateStatusLog, so a caller cannot tell success from failure.
Imports System.Data.SqlClient   ' Needed for SQL database operations

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

#Region "3-Hourly Forecast Subroutine..."

    ''' <summary>
    ''' Takes no arguments and returns nothing, because its whole output is the 42 shared _D fields.
    ''' Any code that reads those fields sees new values only after this has run and found a row.
    ''' </summary>
    Private Sub Get3HourForecasts_D()
        'This subroutine gets the 3 Hourly Forecast Data From The Database

        Dim mySqlConnection As SqlConnection
        ' The connection is declared and built outside the Try so that the Catch block can still
        ' reach it to close it.
        Dim strConnString As String = My.Settings.ixsaVexConnectionString
        ' Building the SqlConnection does not open it. SqlDataAdapter.Fill opens a closed
        ' connection itself and closes it again when it finishes.
        mySqlConnection = New SqlConnection(strConnString)

        Try
            ' Selects 42 columns: Day, Wx, TempF, TempC, Time and Icon for each of slots 1 through
            ' 7. Every column is later read by name, so the order in this list does not matter,
            ' but each name must match a name used below.
            Dim mySelectQuery As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            Dim myAdapter As New SqlDataAdapter(mySelectQuery, mySqlConnection)
            ' If xWeatherZipCode4 is Nothing, the If operator passes an empty string, so the
            ' parameter always has a value. AddWithValue takes the parameter type from that
            ' String, and an empty zip simply matches rows whose Zip is empty, if there are any.
            myAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            Dim mySqlDataSet As DataSet = New DataSet
            ' Fill runs the query and puts every matching row into the "daForecasts" table. If
            ' several rows share the zip, they are all loaded but only Rows(0) is used.
            myAdapter.Fill(mySqlDataSet, "daForecasts")

            ' The row count is checked first because reading Rows(0) from an empty table throws,
            ' and that would send control into the Catch as an error.
            Dim intCountDA1 As Integer = mySqlDataSet.Tables("daForecasts").Rows.Count

            ' When no row matches, nothing is assigned, so every _D field keeps its value from
            ' earlier in the run, or its initial value.
            If intCountDA1 = 0 Then

            Else
                ' Each column goes through the same pattern. IsDBNull is checked first because
                ' CStr on a DBNull value throws InvalidCastException. A null becomes "", and any
                ' other value is converted with CStr, so a numeric 72 becomes "72".
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day1")) = True Then
                    xDay1_D = ""
                Else
                    xDay1_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day1"))
                End If

                ' If a column name here does not match the query, Item throws ArgumentException.
                ' The fields assigned before that point keep their new values and the rest stay as
                ' they were, so the update can be partial.
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx1")) = True Then
                    xWx1_D = ""
                Else
                    xWx1_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx1"))
                End If


                ' Only the Fahrenheit value is read in each slot's block. The Celsius columns are
                ' read together in a separate pass after slot 7. Each assignment stands alone, so
                ' this order has no effect on the result.
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF1")) = True Then
                    xTempF1_D = ""
                Else
                    xTempF1_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF1"))
                End If

                ' Time and Icon are converted to strings just like the other columns, with no
                ' parsing or checking of their content.
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time1")) = True Then
                    xTime1_D = ""
                Else
                    xTime1_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time1"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon1")) = True Then
                    xIcon1_D = ""
                Else
                    xIcon1_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon1"))
                End If


                ' Slot 2 repeats the slot 1 pattern exactly, with "2" column names and "2" fields.
                ' The same holds for slots 3 through 7 below.
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day2")) = True Then
                    xDay2_D = ""
                Else
                    xDay2_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day2"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx2")) = True Then
                    xWx2_D = ""
                Else
                    xWx2_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx2"))
                End If


                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF2")) = True Then
                    xTempF2_D = ""
                Else
                    xTempF2_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF2"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time2")) = True Then
                    xTime2_D = ""
                Else
                    xTime2_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time2"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon2")) = True Then
                    xIcon2_D = ""
                Else
                    xIcon2_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon2"))
                End If


                ' Slot 3 follows the same null check and conversion.
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day3")) = True Then
                    xDay3_D = ""
                Else
                    xDay3_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day3"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx3")) = True Then
                    xWx3_D = ""
                Else
                    xWx3_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx3"))
                End If


                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF3")) = True Then
                    xTempF3_D = ""
                Else
                    xTempF3_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF3"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time3")) = True Then
                    xTime3_D = ""
                Else
                    xTime3_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time3"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon3")) = True Then
                    xIcon3_D = ""
                Else
                    xIcon3_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon3"))
                End If


                ' Slot 4 follows the same null check and conversion.
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day4")) = True Then
                    xDay4_D = ""
                Else
                    xDay4_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day4"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx4")) = True Then
                    xWx4_D = ""
                Else
                    xWx4_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx4"))
                End If


                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF4")) = True Then
                    xTempF4_D = ""
                Else
                    xTempF4_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF4"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time4")) = True Then
                    xTime4_D = ""
                Else
                    xTime4_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time4"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon4")) = True Then
                    xIcon4_D = ""
                Else
                    xIcon4_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon4"))
                End If


                ' Slot 5 follows the same null check and conversion.
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day5")) = True Then
                    xDay5_D = ""
                Else
                    xDay5_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day5"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx5")) = True Then
                    xWx5_D = ""
                Else
                    xWx5_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx5"))
                End If


                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF5")) = True Then
                    xTempF5_D = ""
                Else
                    xTempF5_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF5"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time5")) = True Then
                    xTime5_D = ""
                Else
                    xTime5_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time5"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon5")) = True Then
                    xIcon5_D = ""
                Else
                    xIcon5_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon5"))
                End If


                ' Slot 6 follows the same null check and conversion.
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day6")) = True Then
                    xDay6_D = ""
                Else
                    xDay6_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day6"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx6")) = True Then
                    xWx6_D = ""
                Else
                    xWx6_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx6"))
                End If


                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF6")) = True Then
                    xTempF6_D = ""
                Else
                    xTempF6_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF6"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time6")) = True Then
                    xTime6_D = ""
                Else
                    xTime6_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time6"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon6")) = True Then
                    xIcon6_D = ""
                Else
                    xIcon6_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon6"))
                End If


                ' Slot 7 is the last slot the query returns. There is no column or field for an
                ' eighth slot.
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day7")) = True Then
                    xDay7_D = ""
                Else
                    xDay7_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Day7"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx7")) = True Then
                    xWx7_D = ""
                Else
                    xWx7_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Wx7"))
                End If


                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF7")) = True Then
                    xTempF7_D = ""
                Else
                    xTempF7_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempF7"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time7")) = True Then
                    xTime7_D = ""
                Else
                    xTime7_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Time7"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon7")) = True Then
                    xIcon7_D = ""
                Else
                    xIcon7_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("Icon7"))
                End If

                ' This second pass fills xTempC1_D through xTempC7_D from the TempC columns
                ' already in the query. Nothing is computed from the Fahrenheit values, so a null
                ' TempC gives "" even when TempF in the same slot has a value.
                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC1")) = True Then
                    xTempC1_D = ""
                Else
                    xTempC1_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC1"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC2")) = True Then
                    xTempC2_D = ""
                Else
                    xTempC2_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC2"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC3")) = True Then
                    xTempC3_D = ""
                Else
                    xTempC3_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC3"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC4")) = True Then
                    xTempC4_D = ""
                Else
                    xTempC4_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC4"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC5")) = True Then
                    xTempC5_D = ""
                Else
                    xTempC5_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC5"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC6")) = True Then
                    xTempC6_D = ""
                Else
                    xTempC6_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC6"))
                End If

                If IsDBNull(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC7")) = True Then
                    xTempC7_D = ""
                Else
                    xTempC7_D = CStr(mySqlDataSet.Tables("daForecasts").Rows(0).Item("TempC7"))
                End If

            End If

            ' Fill has already closed the connection it opened, so this Close has no effect in the
            ' normal case. Closing a connection that is already closed does not throw.
            mySqlConnection.Close()

        Catch ex As Exception
            ' Errors from Fill land here, such as a bad connection string, an unreachable server
            ' or an unknown column, along with errors from the column reads. Close is called
            ' again, and it is harmless whether or not the connection was ever opened.
            mySqlConnection.Close()
            ' The raw message goes to the console as well as to the status log below.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are shared fields. They are set just before the call so
            ' that the log entry names this method and carries the message after an "Error: "
            ' prefix.
            xFunctionName = "Get3HourForecasts_D"
            xValue = "Error: " & ex.Message
            ' After logging, the method returns normally. Any fields already assigned before the
            ' failure keep their new values.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

#End Region

End Class
