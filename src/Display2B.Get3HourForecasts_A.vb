' Reads one forecast row from the WeatherData table for the zip code in xWeatherZipCode1 and
' copies its seven groups of day, weather text, Fahrenheit and Celsius temperature, time and icon
' values into the form's class-level fields ending in _A. The query runs through a SqlDataAdapter
' into a DataSet, and only the first returned row is read. Any column holding a database null is
' stored as an empty string, so code that later reads these fields gets a string instead of
' DBNull. If no row matches, every field keeps whatever it held before the call. Any exception is
' written to the console and passed to Main.UpdateStatusLog along with the method name.
Imports System.Data.SqlClient 'DB
Imports System.IO 'files
Imports WMPLib

Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its only results are the 42 shared fields it assigns
    ''' (7 slots times Day, Wx, TempF, TempC, Time and Icon), and the status-log fields it sets on
    ''' failure.
    ''' </summary>
    Private Sub Get3HourForecasts_A()

        '************************************************************
        'Load forecast arrays with 3-Hour Forecasts
        '************************************************************

        'define data connection string to the database

        Dim connString As String = My.Settings.ixsaVexConnectionString

        'Connect to the database
        Dim myConnection As New SqlClient.SqlConnection(connString)

        ' The connection object is created before the Try so that both the success path and the
        ' Catch block can close it.
        Try

            'Define sql statement
            Dim sql As String

            ' Every column named here is later read by name through Item. A column dropped from
            ' this list, or renamed in the table, makes that lookup throw, which sends control to
            ' the Catch block.
            sql = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, " _
            & "TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, " _
            & "Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 " _
            & "FROM WeatherData WHERE Zip = @Zip"

            'create the data adapter object to perform the query
            Dim da As New SqlClient.SqlDataAdapter(sql, myConnection)
            ' A Nothing zip code is replaced with an empty string, so the parameter always carries
            ' a value instead of being left unset.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))

            'create the dataset object
            Dim ds As New System.Data.DataSet

            'populate the dataset
            da.Fill(ds, "daForecasts")

            ' Only the count is checked, not whether it equals one. If several rows share the zip,
            ' Rows(0) is used and the rest are ignored.
            Dim RecordCount As Integer
            RecordCount = ds.Tables("daForecasts").Rows.Count

            ' With zero rows nothing is assigned and nothing is logged. For example, an unknown
            ' zip leaves the fields showing the previous forecast.
            If RecordCount <> 0 Then
                ' Each pair of lines follows the same pattern. A DBNull column becomes "", and any
                ' other value is assigned straight from the Object that Item returns, with no
                ' explicit conversion. So a null TempF1 gives xTempF1_A = "".
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day1")) Then
                    xDay1_A = ""
                Else
                    ' If converting this value to the field's type throws, fields assigned earlier
                    ' in this block keep their new values while later ones keep their old values.
                    ' The record is then left partly updated.
                    xDay1_A = ds.Tables("daForecasts").Rows(0).Item("Day1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx1")) Then
                    xWx1_A = ""
                Else
                    xWx1_A = ds.Tables("daForecasts").Rows(0).Item("Wx1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF1")) Then
                    xTempF1_A = ""
                Else
                    xTempF1_A = ds.Tables("daForecasts").Rows(0).Item("TempF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time1")) Then
                    xTime1_A = ""
                Else
                    xTime1_A = ds.Tables("daForecasts").Rows(0).Item("Time1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon1")) Then
                    xIcon1_A = ""
                Else
                    xIcon1_A = ds.Tables("daForecasts").Rows(0).Item("Icon1")
                End If
                '*****************************************************
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day2")) Then
                    ' Slot 2 repeats the slot 1 pattern. Each slot's fields depend only on columns
                    ' with the same number, so reordering the blocks does not change the result.
                    xDay2_A = ""
                Else
                    xDay2_A = ds.Tables("daForecasts").Rows(0).Item("Day2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx2")) Then
                    xWx2_A = ""
                Else
                    xWx2_A = ds.Tables("daForecasts").Rows(0).Item("Wx2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF2")) Then
                    xTempF2_A = ""
                Else
                    xTempF2_A = ds.Tables("daForecasts").Rows(0).Item("TempF2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time2")) Then
                    xTime2_A = ""
                Else
                    xTime2_A = ds.Tables("daForecasts").Rows(0).Item("Time2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon2")) Then
                    xIcon2_A = ""
                Else
                    xIcon2_A = ds.Tables("daForecasts").Rows(0).Item("Icon2")
                End If
                '*****************************************************
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day3")) Then
                    ' Slot 3 follows the same null-to-empty rule. Its TempC3 value is filled in
                    ' further down, after slot 7.
                    xDay3_A = ""
                Else
                    xDay3_A = ds.Tables("daForecasts").Rows(0).Item("Day3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx3")) Then
                    xWx3_A = ""
                Else
                    xWx3_A = ds.Tables("daForecasts").Rows(0).Item("Wx3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF3")) Then
                    xTempF3_A = ""
                Else
                    xTempF3_A = ds.Tables("daForecasts").Rows(0).Item("TempF3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time3")) Then
                    xTime3_A = ""
                Else
                    xTime3_A = ds.Tables("daForecasts").Rows(0).Item("Time3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon3")) Then
                    xIcon3_A = ""
                Else
                    xIcon3_A = ds.Tables("daForecasts").Rows(0).Item("Icon3")
                End If
                '*****************************************************
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day4")) Then
                    ' Slot 4 is read from the same row as the earlier slots, so all seven slots
                    ' always describe one database record.
                    xDay4_A = ""
                Else
                    xDay4_A = ds.Tables("daForecasts").Rows(0).Item("Day4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx4")) Then
                    xWx4_A = ""
                Else
                    xWx4_A = ds.Tables("daForecasts").Rows(0).Item("Wx4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF4")) Then
                    xTempF4_A = ""
                Else
                    xTempF4_A = ds.Tables("daForecasts").Rows(0).Item("TempF4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time4")) Then
                    xTime4_A = ""
                Else
                    xTime4_A = ds.Tables("daForecasts").Rows(0).Item("Time4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon4")) Then
                    xIcon4_A = ""
                Else
                    xIcon4_A = ds.Tables("daForecasts").Rows(0).Item("Icon4")
                End If
                '*****************************************************
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day5")) Then
                    ' Slot 5 uses the same pattern. A missing Day5 with a present Wx5 is stored as
                    ' "" and the weather text, because each column is checked separately.
                    xDay5_A = ""
                Else
                    xDay5_A = ds.Tables("daForecasts").Rows(0).Item("Day5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx5")) Then
                    xWx5_A = ""
                Else
                    xWx5_A = ds.Tables("daForecasts").Rows(0).Item("Wx5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF5")) Then
                    xTempF5_A = ""
                Else
                    xTempF5_A = ds.Tables("daForecasts").Rows(0).Item("TempF5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time5")) Then
                    xTime5_A = ""
                Else
                    xTime5_A = ds.Tables("daForecasts").Rows(0).Item("Time5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon5")) Then
                    xIcon5_A = ""
                Else
                    xIcon5_A = ds.Tables("daForecasts").Rows(0).Item("Icon5")
                End If
                '*****************************************************
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day6")) Then
                    ' Slot 6 is checked column by column, so a partly null slot yields a mix of
                    ' values and empty strings.
                    xDay6_A = ""
                Else
                    xDay6_A = ds.Tables("daForecasts").Rows(0).Item("Day6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx6")) Then
                    xWx6_A = ""
                Else
                    xWx6_A = ds.Tables("daForecasts").Rows(0).Item("Wx6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF6")) Then
                    xTempF6_A = ""
                Else
                    xTempF6_A = ds.Tables("daForecasts").Rows(0).Item("TempF6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time6")) Then
                    xTime6_A = ""
                Else
                    xTime6_A = ds.Tables("daForecasts").Rows(0).Item("Time6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon6")) Then
                    xIcon6_A = ""
                Else
                    xIcon6_A = ds.Tables("daForecasts").Rows(0).Item("Icon6")
                End If
                '*****************************************************
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day7")) Then
                    ' Slot 7 is the last group the SELECT provides. No fields beyond index 7 are
                    ' touched here.
                    xDay7_A = ""
                Else
                    xDay7_A = ds.Tables("daForecasts").Rows(0).Item("Day7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx7")) Then
                    xWx7_A = ""
                Else
                    xWx7_A = ds.Tables("daForecasts").Rows(0).Item("Wx7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF7")) Then
                    xTempF7_A = ""
                Else
                    xTempF7_A = ds.Tables("daForecasts").Rows(0).Item("TempF7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time7")) Then
                    xTime7_A = ""
                Else
                    xTime7_A = ds.Tables("daForecasts").Rows(0).Item("Time7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon7")) Then
                    xIcon7_A = ""
                Else
                    xIcon7_A = ds.Tables("daForecasts").Rows(0).Item("Icon7")
                End If

                ' The Celsius values for all seven slots are read here as a separate run rather
                ' than inside each slot's block. The order makes no difference, because each
                ' assignment reads its own column.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC1")) Then
                    xTempC1_A = ""
                Else
                    xTempC1_A = ds.Tables("daForecasts").Rows(0).Item("TempC1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC2")) Then
                    xTempC2_A = ""
                Else
                    xTempC2_A = ds.Tables("daForecasts").Rows(0).Item("TempC2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC3")) Then
                    xTempC3_A = ""
                Else
                    xTempC3_A = ds.Tables("daForecasts").Rows(0).Item("TempC3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC4")) Then
                    xTempC4_A = ""
                Else
                    xTempC4_A = ds.Tables("daForecasts").Rows(0).Item("TempC4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC5")) Then
                    xTempC5_A = ""
                Else
                    xTempC5_A = ds.Tables("daForecasts").Rows(0).Item("TempC5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC6")) Then
                    xTempC6_A = ""
                Else
                    xTempC6_A = ds.Tables("daForecasts").Rows(0).Item("TempC6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC7")) Then
                    xTempC7_A = ""
                Else
                    xTempC7_A = ds.Tables("daForecasts").Rows(0).Item("TempC7")
                End If

            End If

            ' Fill opens the closed connection itself and closes it again when it finishes. This
            ' Close therefore finds the connection already closed, and calling Close on a closed
            ' SqlConnection raises no error.
            myConnection.Close()

        Catch ex As Exception

            ' Closing here as well means a failure during Fill or during the field copies does not
            ' leave the connection open.
            myConnection.Close()

            ' The console line carries only the exception message. The stack trace is not written
            ' anywhere in this method.
            Console.WriteLine(ex.Message)

            ' xFunctionName and xValue are shared fields, not locals. After an error they still
            ' hold this method's name and message until other code overwrites them.
            xFunctionName = "Get3HourForecasts_A"
            xValue = "Error: " & ex.Message
            ' Main.UpdateStatusLog receives the two shared values just set. It is the only record
            ' of the failure besides the console line.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub
End Class
