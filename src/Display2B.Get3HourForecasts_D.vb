' Loads one row of seven-period forecast data for a zip code from the WeatherData table and copies
' each of its 42 columns into a matching form-level "_D" field, turning database nulls into empty
' strings. The caller sets xWeatherZipCode4 first and reads the fields afterwards. The query runs
' through a SqlDataAdapter into a DataSet table named "daForecasts", and only the first returned
' row is read. When no row matches, none of the fields is touched, so they keep the values from
' any earlier call. Errors are caught and written to the console and to Main.UpdateStatusLog
' through the shared xFunctionName and xValue fields.
Option Strict Off
Option Explicit On

Imports ThemedWizard
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Windows.Forms
Partial Public Class Display2B
	Inherits System.Windows.Forms.Form
    'DAILY
    ''' <summary>
    ''' Loads the stored forecast for xWeatherZipCode4 into the period fields. Failures are not
    ''' thrown to the caller. They go to the console and the main window's status log.
    ''' </summary>
    Private Sub Get3HourForecasts_D()
        ' The connection is declared and built before the Try block so that the Catch block can
        ' also reach it and call Close.
        Dim xConnection As SqlConnection
        ' The connection string comes from the application settings, so the target database is
        ' changed there and not in this code.
        Dim myConnectString As String = My.Settings.ixsaVexConnectionString
        xConnection = New SqlConnection(myConnectString)

        Try
            Dim myAdapter As SqlDataAdapter
            Dim myDS As DataSet
            Dim numberOfRows As Integer

            ' Seven periods times six columns (Day, Wx, TempF, TempC, Time, Icon) gives the 42
            ' columns read below. Each column name here must match a name used in the Item
            ' lookups, or that lookup throws and lands in the Catch block. The zip is passed as a
            ' parameter and is not spliced into the SQL text.
            Dim mySQL As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            myAdapter = New SqlDataAdapter(mySQL, xConnection)
            ' If the zip field is Nothing, an empty string is sent in its place, so the query then
            ' matches only rows whose Zip column holds an empty string.
            myAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))

            myDS = New DataSet()
            ' Fill opens the closed connection itself and closes it again when it finishes, which
            ' is why no explicit Open call appears. The rows land in a table named "daForecasts",
            ' and the lookups below find it by that name.
            myAdapter.Fill(myDS, "daForecasts")

            ' A zero count skips every assignment, so the "_D" fields are not cleared when the zip
            ' has no stored forecast. With more than one matching row, only Rows(0) is read, and
            ' without an ORDER BY the database decides which row that is.
            numberOfRows = myDS.Tables("daForecasts").Rows.Count
            If numberOfRows <> 0 Then
                ' Every block below follows the same pattern. A DBNull column becomes "", and any
                ' other value is assigned from the Object that Item returns. Under Option Strict
                ' Off that Object is converted implicitly to the field's type. For example, a null
                ' Wx1 leaves xWx1_D as "", while a stored Day1 value is copied into xDay1_D as is.
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Day1")) Then
                    xDay1_D = ""
                Else
                    xDay1_D = myDS.Tables("daForecasts").Rows(0).Item("Day1")
                End If

                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Wx1")) Then
                    xWx1_D = ""
                Else
                    xWx1_D = myDS.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempF1")) Then
                    xTempF1_D = ""
                Else
                    xTempF1_D = myDS.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Time1")) Then
                    xTime1_D = ""
                Else
                    xTime1_D = myDS.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Icon1")) Then
                    xIcon1_D = ""
                Else
                    xIcon1_D = myDS.Tables("daForecasts").Rows(0).Item("Icon1")
                End If
                ' The period 2 to period 7 blocks repeat the period 1 sequence of Day, Wx, TempF,
                ' Time and Icon. Only the digit in the column name and in the field name changes,
                ' and the two must change together when a period is added.
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Day2")) Then
                    xDay2_D = ""
                Else
                    xDay2_D = myDS.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Wx2")) Then
                    xWx2_D = ""
                Else
                    xWx2_D = myDS.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempF2")) Then
                    xTempF2_D = ""
                Else
                    xTempF2_D = myDS.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Time2")) Then
                    xTime2_D = ""
                Else
                    xTime2_D = myDS.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Icon2")) Then
                    xIcon2_D = ""
                Else
                    xIcon2_D = myDS.Tables("daForecasts").Rows(0).Item("Icon2")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Day3")) Then
                    xDay3_D = ""
                Else
                    xDay3_D = myDS.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Wx3")) Then
                    xWx3_D = ""
                Else
                    xWx3_D = myDS.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempF3")) Then
                    xTempF3_D = ""
                Else
                    xTempF3_D = myDS.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Time3")) Then
                    xTime3_D = ""
                Else
                    xTime3_D = myDS.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Icon3")) Then
                    xIcon3_D = ""
                Else
                    xIcon3_D = myDS.Tables("daForecasts").Rows(0).Item("Icon3")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Day4")) Then
                    xDay4_D = ""
                Else
                    xDay4_D = myDS.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Wx4")) Then
                    xWx4_D = ""
                Else
                    xWx4_D = myDS.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempF4")) Then
                    xTempF4_D = ""
                Else
                    xTempF4_D = myDS.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Time4")) Then
                    xTime4_D = ""
                Else
                    xTime4_D = myDS.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Icon4")) Then
                    xIcon4_D = ""
                Else
                    xIcon4_D = myDS.Tables("daForecasts").Rows(0).Item("Icon4")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Day5")) Then
                    xDay5_D = ""
                Else
                    xDay5_D = myDS.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Wx5")) Then
                    xWx5_D = ""
                Else
                    xWx5_D = myDS.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempF5")) Then
                    xTempF5_D = ""
                Else
                    xTempF5_D = myDS.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Time5")) Then
                    xTime5_D = ""
                Else
                    xTime5_D = myDS.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Icon5")) Then
                    xIcon5_D = ""
                Else
                    xIcon5_D = myDS.Tables("daForecasts").Rows(0).Item("Icon5")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Day6")) Then
                    xDay6_D = ""
                Else
                    xDay6_D = myDS.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Wx6")) Then
                    xWx6_D = ""
                Else
                    xWx6_D = myDS.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempF6")) Then
                    xTempF6_D = ""
                Else
                    xTempF6_D = myDS.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Time6")) Then
                    xTime6_D = ""
                Else
                    xTime6_D = myDS.Tables("daForecasts").Rows(0).Item("Time6")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Icon6")) Then
                    xIcon6_D = ""
                Else
                    xIcon6_D = myDS.Tables("daForecasts").Rows(0).Item("Icon6")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Day7")) Then
                    xDay7_D = ""
                Else
                    xDay7_D = myDS.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Wx7")) Then
                    xWx7_D = ""
                Else
                    xWx7_D = myDS.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempF7")) Then
                    xTempF7_D = ""
                Else
                    xTempF7_D = myDS.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Time7")) Then
                    xTime7_D = ""
                Else
                    xTime7_D = myDS.Tables("daForecasts").Rows(0).Item("Time7")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("Icon7")) Then
                    xIcon7_D = ""
                Else
                    xIcon7_D = myDS.Tables("daForecasts").Rows(0).Item("Icon7")
                End If
                ' The Celsius columns for all seven periods are handled after the other columns.
                ' Each assignment reads only its own column, so this order has no effect on the
                ' result.
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempC1")) Then
                    xTempC1_D = ""
                Else
                    xTempC1_D = myDS.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempC2")) Then
                    xTempC2_D = ""
                Else
                    xTempC2_D = myDS.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempC3")) Then
                    xTempC3_D = ""
                Else
                    xTempC3_D = myDS.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempC4")) Then
                    xTempC4_D = ""
                Else
                    xTempC4_D = myDS.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempC5")) Then
                    xTempC5_D = ""
                Else
                    xTempC5_D = myDS.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempC6")) Then
                    xTempC6_D = ""
                Else
                    xTempC6_D = myDS.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                If IsDBNull(myDS.Tables("daForecasts").Rows(0).Item("TempC7")) Then
                    xTempC7_D = ""
                Else
                    xTempC7_D = myDS.Tables("daForecasts").Rows(0).Item("TempC7")
                End If
            End If
            ' Fill has already closed the connection by this point, and calling Close on a closed
            ' SqlConnection does nothing, so this line is harmless either way.
            xConnection.Close()
        Catch e As Exception
            ' This Close also runs when the failure happens inside Fill or during one of the
            ' column lookups. A failure part way through the assignments leaves the earlier fields
            ' updated and the later ones holding their old values.
            xConnection.Close()
            Console.WriteLine(e.Message)
            ' The function name and message are placed in shared form fields before the call, so
            ' whatever those fields held before is overwritten. Code that reads them later sees
            ' this method's error text.
            xFunctionName = "Get3HourForecasts_D"
            xValue = "Error: " & e.Message
            ' The exception is logged here and not rethrown, so the caller cannot tell a failed
            ' load from a zip that had no stored row.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
