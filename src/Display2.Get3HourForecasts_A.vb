Imports ThemedWizard
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft
Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the forecast row for xWeatherZipCode1 into the fields above. Errors are logged, not
    ''' rethrown, so callers always continue with whatever values the fields hold afterwards.
    ''' </summary>
    Private Sub Get3HourForecasts_A()
        ' The connection string is read from application settings on every call, so each load uses
        ' whatever the setting holds at that moment.
        Dim xConnectionString As String = My.Settings.ixsaVexConnectionString
        ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when done.
        Dim SQLConnection1 = New SqlConnection(xConnectionString)
        ' Creating the adapter, running Fill and reading every column all happen inside this one
        ' Try, so a failure at any step lands in the same catch. The connection is created before
        ' the Try so the catch can still close it.
        Try
            ' Every column name read through Item below must appear in this list. A missing name
            ' throws partway through, which leaves the earlier fields updated and the later ones
            ' holding old values.
            Dim xCommand As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            'fill the data adapter
            Dim myData As New SqlDataAdapter(xCommand, SQLConnection1)
            ' A parameter whose value is Nothing is treated as not supplied and makes the query
            ' fail. Substituting "" instead matches only rows whose Zip is an empty string.
            myData.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            ' A new DataSet is built on each call, so rows from an earlier load cannot linger.
            ' Fill creates the daForecasts table inside it.
            Dim xDataSet As New DataSet
            ' Only the comparison with zero below uses this value. Any positive count leads to the
            ' same path.
            Dim xReturn As Integer
            ' The table name given here must match the name used in every lookup below.
            myData.Fill(xDataSet, "daForecasts")
            ' With no matching row nothing is assigned, so the fields keep the previous forecast
            ' rather than being cleared. If several rows share the Zip, only the first one is
            ' used.
            xReturn = xDataSet.Tables("daForecasts").Rows.Count
            ' For example, a zip with one stored row gives a count of 1 and every field below is
            ' reassigned. An unknown zip gives 0, and the whole block is skipped.
            If xReturn <> 0 Then
                'we have forecast data
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Day1")) = True Then
                    ' A NULL column clears its field to an empty string. This differs from the
                    ' no-row case, where the field is left alone. Afterwards a caller cannot tell
                    ' a NULL column from one that held empty text.
                    xDay1_A = ""
                Else
                    ' The Object-to-String assignment relies on implicit conversion. Numeric
                    ' columns are formatted in the current culture, so a temperature of 72.5
                    ' becomes "72.5", or "72,5" where the comma is the decimal separator.
                    xDay1_A = xDataSet.Tables("daForecasts").Rows(0).Item("Day1")
                End If
                ' Each block has the same shape: test the cell for DBNull, then look the same cell
                ' up again by name and assign it. Adding a column means adding it to the SELECT
                ' and writing a block like this one.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Wx1")) = True Then
                    xWx1_A = ""
                Else
                    ' A text column passes through unchanged. Only non-string column types depend
                    ' on the implicit conversion to produce text.
                    xWx1_A = xDataSet.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                ' Temperature columns go through the same conversion as text columns, so a value
                ' of 72 becomes "72" and a NULL becomes "". Nothing here checks the range of the
                ' value.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempF1")) = True Then
                    xTempF1_A = ""
                Else
                    xTempF1_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                ' If Time1 holds a date or time value, the implicit conversion formats it with the
                ' current culture, so the stored text follows the machine's regional settings.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Time1")) = True Then
                    xTime1_A = ""
                Else
                    xTime1_A = xDataSet.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                ' The icon value is copied as whatever the column holds. This method does not
                ' check it in any way.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Icon1")) = True Then
                    xIcon1_A = ""
                Else
                    xIcon1_A = xDataSet.Tables("daForecasts").Rows(0).Item("Icon1")
                End If

                ' Period 2 repeats the five-column block of period 1. The block for period n reads
                ' the columns ending in n and writes the _A fields with the same number.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Day2")) = True Then
                    xDay2_A = ""
                Else
                    xDay2_A = xDataSet.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Wx2")) = True Then
                    xWx2_A = ""
                Else
                    xWx2_A = xDataSet.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempF2")) = True Then
                    xTempF2_A = ""
                Else
                    xTempF2_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Time2")) = True Then
                    xTime2_A = ""
                Else
                    xTime2_A = xDataSet.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Icon2")) = True Then
                    xIcon2_A = ""
                Else
                    xIcon2_A = xDataSet.Tables("daForecasts").Rows(0).Item("Icon2")
                End If

                ' Every field written here ends in _A and comes from the row for xWeatherZipCode1.
                ' Get3HourForecasts_B and Get3HourForecasts_C fill their own _B and _C fields from
                ' their own zip codes in the same way.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Day3")) = True Then
                    xDay3_A = ""
                Else
                    xDay3_A = xDataSet.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Wx3")) = True Then
                    xWx3_A = ""
                Else
                    xWx3_A = xDataSet.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempF3")) = True Then
                    xTempF3_A = ""
                Else
                    xTempF3_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Time3")) = True Then
                    xTime3_A = ""
                Else
                    xTime3_A = xDataSet.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Icon3")) = True Then
                    xIcon3_A = ""
                Else
                    xIcon3_A = xDataSet.Tables("daForecasts").Rows(0).Item("Icon3")
                End If

                ' A NULL clears only its own field. A period can therefore end up with a Day and
                ' Icon but an empty Wx.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Day4")) = True Then
                    xDay4_A = ""
                Else
                    xDay4_A = xDataSet.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Wx4")) = True Then
                    xWx4_A = ""
                Else
                    xWx4_A = xDataSet.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempF4")) = True Then
                    xTempF4_A = ""
                Else
                    xTempF4_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Time4")) = True Then
                    xTime4_A = ""
                Else
                    xTime4_A = xDataSet.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Icon4")) = True Then
                    xIcon4_A = ""
                Else
                    xIcon4_A = xDataSet.Tables("daForecasts").Rows(0).Item("Icon4")
                End If

                ' Columns are looked up by name rather than by position. The order of the SELECT
                ' list does not matter; only the presence of each name does.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Day5")) = True Then
                    xDay5_A = ""
                Else
                    xDay5_A = xDataSet.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Wx5")) = True Then
                    xWx5_A = ""
                Else
                    xWx5_A = xDataSet.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempF5")) = True Then
                    xTempF5_A = ""
                Else
                    xTempF5_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Time5")) = True Then
                    xTime5_A = ""
                Else
                    xTime5_A = xDataSet.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Icon5")) = True Then
                    xIcon5_A = ""
                Else
                    xIcon5_A = xDataSet.Tables("daForecasts").Rows(0).Item("Icon5")
                End If

                ' Every lookup goes back through the Tables collection to the same row that Fill
                ' loaded once. All values read in one call therefore come from a single snapshot
                ' of the row.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Day6")) = True Then
                    xDay6_A = ""
                Else
                    xDay6_A = xDataSet.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Wx6")) = True Then
                    xWx6_A = ""
                Else
                    xWx6_A = xDataSet.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempF6")) = True Then
                    xTempF6_A = ""
                Else
                    xTempF6_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Time6")) = True Then
                    xTime6_A = ""
                Else
                    xTime6_A = xDataSet.Tables("daForecasts").Rows(0).Item("Time6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Icon6")) = True Then
                    xIcon6_A = ""
                Else
                    xIcon6_A = xDataSet.Tables("daForecasts").Rows(0).Item("Icon6")
                End If

                ' Period 7 is the last of the Day, Wx, TempF, Time and Icon groups. After it, only
                ' the TempC columns remain, and they are handled as a separate run.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Day7")) = True Then
                    xDay7_A = ""
                Else
                    xDay7_A = xDataSet.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Wx7")) = True Then
                    xWx7_A = ""
                Else
                    xWx7_A = xDataSet.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempF7")) = True Then
                    xTempF7_A = ""
                Else
                    xTempF7_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Time7")) = True Then
                    xTime7_A = ""
                Else
                    xTime7_A = xDataSet.Tables("daForecasts").Rows(0).Item("Time7")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("Icon7")) = True Then
                    xIcon7_A = ""
                Else
                    xIcon7_A = xDataSet.Tables("daForecasts").Rows(0).Item("Icon7")
                End If

                ' Celsius values are read last, after every other column. Any earlier failure
                ' therefore leaves all seven of them unchanged.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempC1")) = True Then
                    ' For example, a row whose TempC1 is NULL sets xTempC1_A to "", while a stored
                    ' 22 sets it to "22".
                    xTempC1_A = ""
                Else
                    xTempC1_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempC2")) = True Then
                    xTempC2_A = ""
                Else
                    xTempC2_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempC3")) = True Then
                    xTempC3_A = ""
                Else
                    xTempC3_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempC4")) = True Then
                    xTempC4_A = ""
                Else
                    xTempC4_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempC5")) = True Then
                    xTempC5_A = ""
                Else
                    xTempC5_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempC6")) = True Then
                    xTempC6_A = ""
                Else
                    xTempC6_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("TempC7")) = True Then
                    xTempC7_A = ""
                Else
                    ' TempC7 is read last. Getting past this assignment means all 42 selected
                    ' columns have been copied into their fields.
                    xTempC7_A = xDataSet.Tables("daForecasts").Rows(0).Item("TempC7")
                End If

            End If
            ' Close is called on both paths so the connection is released whether or not Fill and
            ' the reads succeed.
            SQLConnection1.Close()
        Catch ex As Exception
            ' Calling Close on a connection that is already closed has no effect. The call is
            ' harmless whether the failure came from Fill or from one of the column reads.
            SQLConnection1.Close()
            ' The same message goes to the console and, together with the method name, to the main
            ' window's status log.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are not declared in this method. They are shared with other
            ' code in the class, and each logged error overwrites them.
            xFunctionName = "Get3HourForecasts_A"
            ' For example, a missing Icon7 column gives a message such as "Column 'Icon7' does not
            ' belong to table daForecasts.", which is stored here with "Error: " in front.
            xValue = "Error: " & ex.Message
            ' This call runs inside the catch. An exception thrown by UpdateStatusLog itself is
            ' not handled here and leaves this method.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
