' Loads one zip code's seven forecast slots from the WeatherData table into the form's fields
' ending in _C. A single parameterized SELECT fills a DataSet, and only the first returned row is
' read. Each of the 42 columns is checked for DBNull and stored as an empty string in that case,
' otherwise as the value the row holds. When no row matches, every _C field keeps whatever it held
' before the call. A failure in the query or the copying is written to the console and passed to
' Main.UpdateStatusLog under this method's name.
Imports System.Data.SqlClient

Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its input is xWeatherZipCode3 and its results are
    ''' the x..._C fields, so callers read those fields after it returns, and a failed or empty
    ''' lookup leaves values from an earlier call in place.
    ''' </summary>
    Private Sub Get3HourForecasts_C()
        Dim cnnNoaa As SqlClient.SqlConnection
        Dim sqlNoaaData As String
        Dim daNoaaData As SqlClient.SqlDataAdapter
        Dim dsNoaaData As DataSet
        Dim iNoaaDataQty As Integer
        Dim connectionString As String
        ' The connection string comes from application settings, so the target database can change
        ' without touching this code.
        connectionString = My.Settings.ixsaVexConnectionString

        ' The connection is built before the Try block, so an exception from this constructor
        ' leaves the method directly instead of reaching the status log below.
        cnnNoaa = New SqlClient.SqlConnection(connectionString)
        Try
            ' The zip code goes in through the @Zip parameter rather than being joined into the
            ' text. Every column named here must match an Item lookup below, and a lookup of a
            ' column this SELECT leaves out throws inside the Try.
            sqlNoaaData = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, " & _
              "Day2, Wx2, TempF2, TempC2, Time2, Icon2, " & _
              "Day3, Wx3, TempF3, TempC3, Time3, Icon3, " & _
              "Day4, Wx4, TempF4, TempC4, Time4, Icon4, " & _
              "Day5, Wx5, TempF5, TempC5, Time5, Icon5, " & _
              "Day6, Wx6, TempF6, TempC6, Time6, Icon6, " & _
              "Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData" & _
              " WHERE Zip = @Zip"
            ' The adapter's SelectCommand is bound to cnnNoaa, so the parameter added next belongs
            ' to that command.
            daNoaaData = New SqlClient.SqlDataAdapter(sqlNoaaData, cnnNoaa)
            ' A parameter whose value is Nothing counts as not supplied and makes SqlClient reject
            ' the command. Falling back to an empty string avoids that, and the query then matches
            ' only rows whose Zip is an empty string.
            daNoaaData.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            dsNoaaData = New DataSet
            ' Fill opens the connection if it is closed and closes it again when done. The result
            ' table is named daForecasts, and each lookup below must use that exact name.
            daNoaaData.Fill(dsNoaaData, "daForecasts")
            ' Rows.Count is the number of WeatherData rows for this zip code, and the code below
            ' only checks whether it is zero.
            iNoaaDataQty = dsNoaaData.Tables("daForecasts").Rows.Count
            ' With zero rows, nothing below runs and the old field values stay. With several rows,
            ' only row 0 is used, and without an ORDER BY, SQL Server does not fix which row comes
            ' first.
            If iNoaaDataQty <> 0 Then
                ' Each column follows the same pattern: a NULL becomes an empty string, otherwise
                ' the stored value is assigned. For example, if Wx3 is NULL and Day3 has a value,
                ' xWx3_C becomes an empty string while xDay3_C still receives the day.
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Day1")) = True Then
                    xDay1_C = ""
                Else
                    xDay1_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Day1")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx1")) = True Then
                    xWx1_C = ""
                Else
                    xWx1_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF1")) = True Then
                    xTempF1_C = ""
                Else
                    xTempF1_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Time1")) = True Then
                    xTime1_C = ""
                Else
                    xTime1_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon1")) = True Then
                    xIcon1_C = ""
                Else
                    xIcon1_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon1")
                End If
                ' Slot 2 repeats the slot 1 sequence of Day, Wx, TempF, Time and Icon, and slots 3
                ' to 7 do the same with their own suffix.
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Day2")) = True Then
                    xDay2_C = ""
                Else
                    xDay2_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx2")) = True Then
                    xWx2_C = ""
                Else
                    xWx2_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF2")) = True Then
                    xTempF2_C = ""
                Else
                    xTempF2_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Time2")) = True Then
                    xTime2_C = ""
                Else
                    xTime2_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon2")) = True Then
                    xIcon2_C = ""
                Else
                    xIcon2_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon2")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Day3")) = True Then
                    xDay3_C = ""
                Else
                    xDay3_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx3")) = True Then
                    xWx3_C = ""
                Else
                    xWx3_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF3")) = True Then
                    xTempF3_C = ""
                Else
                    xTempF3_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Time3")) = True Then
                    xTime3_C = ""
                Else
                    xTime3_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon3")) = True Then
                    xIcon3_C = ""
                Else
                    xIcon3_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon3")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Day4")) = True Then
                    xDay4_C = ""
                Else
                    xDay4_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx4")) = True Then
                    xWx4_C = ""
                Else
                    xWx4_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF4")) = True Then
                    xTempF4_C = ""
                Else
                    xTempF4_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Time4")) = True Then
                    xTime4_C = ""
                Else
                    xTime4_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon4")) = True Then
                    xIcon4_C = ""
                Else
                    xIcon4_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon4")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Day5")) = True Then
                    xDay5_C = ""
                Else
                    xDay5_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx5")) = True Then
                    xWx5_C = ""
                Else
                    xWx5_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF5")) = True Then
                    xTempF5_C = ""
                Else
                    xTempF5_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Time5")) = True Then
                    xTime5_C = ""
                Else
                    xTime5_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon5")) = True Then
                    xIcon5_C = ""
                Else
                    xIcon5_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon5")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Day6")) = True Then
                    xDay6_C = ""
                Else
                    xDay6_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx6")) = True Then
                    xWx6_C = ""
                Else
                    xWx6_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF6")) = True Then
                    xTempF6_C = ""
                Else
                    xTempF6_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Time6")) = True Then
                    xTime6_C = ""
                Else
                    xTime6_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Time6")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon6")) = True Then
                    xIcon6_C = ""
                Else
                    xIcon6_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon6")
                End If
                ' Slot 7 is the last one read in this sequence, and the Celsius columns for all
                ' seven slots follow in a separate pass.
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Day7")) = True Then
                    xDay7_C = ""
                Else
                    xDay7_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx7")) = True Then
                    xWx7_C = ""
                Else
                    xWx7_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF7")) = True Then
                    xTempF7_C = ""
                Else
                    xTempF7_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Time7")) = True Then
                    xTime7_C = ""
                Else
                    xTime7_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Time7")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon7")) = True Then
                    xIcon7_C = ""
                Else
                    xIcon7_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("Icon7")
                End If
                ' TempC values are read in their own pass and are not converted from TempF. A NULL
                ' TempC gives an empty string even when the matching TempF has a value.
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC1")) = True Then
                    xTempC1_C = ""
                Else
                    xTempC1_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC2")) = True Then
                    xTempC2_C = ""
                Else
                    xTempC2_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC3")) = True Then
                    xTempC3_C = ""
                Else
                    xTempC3_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC4")) = True Then
                    xTempC4_C = ""
                Else
                    xTempC4_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC5")) = True Then
                    xTempC5_C = ""
                Else
                    xTempC5_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC6")) = True Then
                    xTempC6_C = ""
                Else
                    xTempC6_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                If IsDBNull(dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC7")) = True Then
                    xTempC7_C = ""
                Else
                    xTempC7_C = dsNoaaData.Tables("daForecasts").Rows(0).Item("TempC7")
                End If
            End If
            ' Fill has already closed a connection it opened itself, and closing a closed
            ' SqlConnection raises no error.
            cnnNoaa.Close()
        Catch ex As Exception
            ' The connection is closed here too, because an exception can be thrown while it is
            ' still open.
            cnnNoaa.Close()
            ' The console message only shows when a console is attached, so the status log below
            ' is the record users can see.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue carry the arguments for the status log call below.
            xFunctionName = "Get3HourForecasts_C"
            ' The logged text is "Error: " followed by the exception message. For a query that
            ' names a column that does not exist, the log shows that text under
            ' Get3HourForecasts_C.
            xValue = "Error: " & ex.Message      'set by function
            ' UpdateStatusLog is called on Main with the two values set above, and the exception
            ' stops here instead of reaching the caller.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
