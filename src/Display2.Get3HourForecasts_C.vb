' Loads one forecast row for the zip code in xWeatherZipCode3 from the WeatherData table. It
' copies that row's seven sets of day, weather, Fahrenheit, Celsius, time and icon columns into
' the form's _C fields, and turns database nulls into empty strings. Get3HourForecasts_C builds a
' parameterised query, fills a DataSet through a SqlDataAdapter, then reads the first row column
' by column. Code that reads the _C fields sees new values only after this call has finished
' without error. Failures are reported through the shared xFunctionName and xValue fields and the
' Main form's status log; they are not thrown to the caller.
Imports System.Security.Cryptography

Imports System.Data.SqlClient


Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing; its only results are the values it writes into the xDay*_C, xWx*_C,
    ''' xTempF*_C, xTempC*_C, xTime*_C and xIcon*_C fields. When the query finds no row, every one
    ''' of those fields keeps the value it held before the call.
    ''' </summary>
    Private Sub Get3HourForecasts_C()
        ' The connection string comes from application settings, so the target database can change
        ' without touching this method.
        Dim AppConnectionString As String = My.Settings.ixsaVexConnectionString
        ' The connection is never opened explicitly: SqlDataAdapter.Fill opens a closed connection
        ' for the length of the fill and closes it again afterwards.
        Dim AppConnection As New SqlConnection(AppConnectionString)

        Try
            ' Retrieve the forecasts from Database...
            Dim sSQL As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            ' Every column name read below by name must appear in this SELECT list. A name that is
            ' not present makes Item throw, which sends control to the Catch block and leaves that
            ' field and all later ones unchanged.
            Dim da As New SqlDataAdapter(sSQL, AppConnection)
            ' The zip is passed as a parameter rather than joined into the SQL text. When
            ' xWeatherZipCode3 is Nothing, the If operator substitutes an empty string, so the
            ' query then matches only rows whose Zip equals an empty string.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            Dim ds As New DataSet
            ' Fill creates a table named daForecasts inside ds, and every lookup below uses that
            ' same name.
            da.Fill(ds, "daForecasts")

            Dim rcount As Integer
            ' Several rows may share a zip; only the first, in whatever order the server returns
            ' them, is read below.
            rcount = ds.Tables("daForecasts").Rows.Count

            ' A zero count skips every assignment, so values left from an earlier call stay in the
            ' fields rather than being cleared.
            If rcount <> 0 Then
                ' Retrieve the  record
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day1")) Then
                    ' Each column follows the same pattern: DBNull becomes an empty string, and
                    ' any other value is assigned as stored. For example, a row with Day1 = "Mon"
                    ' and a null Wx1 gives xDay1_C = "Mon" and xWx1_C = "".
                    xDay1_C = ""
                Else
                    ' Item returns Object, and the assignment converts it to the field's declared
                    ' type. A value that cannot be converted throws and sends control to the Catch
                    ' block, leaving this field and every one after it at its old value.
                    xDay1_C = ds.Tables("daForecasts").Rows(0).Item("Day1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx1")) Then
                    xWx1_C = ""
                Else
                    xWx1_C = ds.Tables("daForecasts").Rows(0).Item("Wx1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF1")) Then
                    xTempF1_C = ""
                Else
                    xTempF1_C = ds.Tables("daForecasts").Rows(0).Item("TempF1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time1")) Then
                    xTime1_C = ""
                Else
                    xTime1_C = ds.Tables("daForecasts").Rows(0).Item("Time1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon1")) Then
                    xIcon1_C = ""
                Else
                    xIcon1_C = ds.Tables("daForecasts").Rows(0).Item("Icon1")
                End If

                '-------------------------------------

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day2")) Then
                    ' The blocks for days 2 to 7 repeat the day-1 pattern with only the numeric
                    ' suffix changed. A column added to the SELECT needs its own block here and a
                    ' matching field.
                    xDay2_C = ""
                Else
                    xDay2_C = ds.Tables("daForecasts").Rows(0).Item("Day2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx2")) Then
                    xWx2_C = ""
                Else
                    xWx2_C = ds.Tables("daForecasts").Rows(0).Item("Wx2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF2")) Then
                    xTempF2_C = ""
                Else
                    xTempF2_C = ds.Tables("daForecasts").Rows(0).Item("TempF2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time2")) Then
                    xTime2_C = ""
                Else
                    xTime2_C = ds.Tables("daForecasts").Rows(0).Item("Time2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon2")) Then
                    xIcon2_C = ""
                Else
                    xIcon2_C = ds.Tables("daForecasts").Rows(0).Item("Icon2")
                End If

                '-------------------------------------

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day3")) Then
                    xDay3_C = ""
                Else
                    xDay3_C = ds.Tables("daForecasts").Rows(0).Item("Day3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx3")) Then
                    xWx3_C = ""
                Else
                    xWx3_C = ds.Tables("daForecasts").Rows(0).Item("Wx3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF3")) Then
                    xTempF3_C = ""
                Else
                    xTempF3_C = ds.Tables("daForecasts").Rows(0).Item("TempF3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time3")) Then
                    xTime3_C = ""
                Else
                    xTime3_C = ds.Tables("daForecasts").Rows(0).Item("Time3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon3")) Then
                    xIcon3_C = ""
                Else
                    xIcon3_C = ds.Tables("daForecasts").Rows(0).Item("Icon3")
                End If

                '-------------------------------------

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day4")) Then
                    xDay4_C = ""
                Else
                    xDay4_C = ds.Tables("daForecasts").Rows(0).Item("Day4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx4")) Then
                    xWx4_C = ""
                Else
                    xWx4_C = ds.Tables("daForecasts").Rows(0).Item("Wx4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF4")) Then
                    xTempF4_C = ""
                Else
                    xTempF4_C = ds.Tables("daForecasts").Rows(0).Item("TempF4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time4")) Then
                    xTime4_C = ""
                Else
                    xTime4_C = ds.Tables("daForecasts").Rows(0).Item("Time4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon4")) Then
                    xIcon4_C = ""
                Else
                    xIcon4_C = ds.Tables("daForecasts").Rows(0).Item("Icon4")
                End If

                '-------------------------------------

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day5")) Then
                    xDay5_C = ""
                Else
                    xDay5_C = ds.Tables("daForecasts").Rows(0).Item("Day5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx5")) Then
                    xWx5_C = ""
                Else
                    xWx5_C = ds.Tables("daForecasts").Rows(0).Item("Wx5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF5")) Then
                    xTempF5_C = ""
                Else
                    xTempF5_C = ds.Tables("daForecasts").Rows(0).Item("TempF5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time5")) Then
                    xTime5_C = ""
                Else
                    xTime5_C = ds.Tables("daForecasts").Rows(0).Item("Time5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon5")) Then
                    xIcon5_C = ""
                Else
                    xIcon5_C = ds.Tables("daForecasts").Rows(0).Item("Icon5")
                End If

                '-------------------------------------

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day6")) Then
                    xDay6_C = ""
                Else
                    xDay6_C = ds.Tables("daForecasts").Rows(0).Item("Day6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx6")) Then
                    xWx6_C = ""
                Else
                    xWx6_C = ds.Tables("daForecasts").Rows(0).Item("Wx6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF6")) Then
                    xTempF6_C = ""
                Else
                    xTempF6_C = ds.Tables("daForecasts").Rows(0).Item("TempF6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time6")) Then
                    xTime6_C = ""
                Else
                    xTime6_C = ds.Tables("daForecasts").Rows(0).Item("Time6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon6")) Then
                    xIcon6_C = ""
                Else
                    xIcon6_C = ds.Tables("daForecasts").Rows(0).Item("Icon6")
                End If

                '-------------------------------------

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Day7")) Then
                    xDay7_C = ""
                Else
                    xDay7_C = ds.Tables("daForecasts").Rows(0).Item("Day7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Wx7")) Then
                    xWx7_C = ""
                Else
                    xWx7_C = ds.Tables("daForecasts").Rows(0).Item("Wx7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempF7")) Then
                    xTempF7_C = ""
                Else
                    xTempF7_C = ds.Tables("daForecasts").Rows(0).Item("TempF7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Time7")) Then
                    xTime7_C = ""
                Else
                    xTime7_C = ds.Tables("daForecasts").Rows(0).Item("Time7")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("Icon7")) Then
                    xIcon7_C = ""
                Else
                    xIcon7_C = ds.Tables("daForecasts").Rows(0).Item("Icon7")
                End If

                ' The Celsius columns are read after all seven day blocks, not beside their
                ' Fahrenheit partners. Every read comes from the same row, so the order does not
                ' change the values. However, an exception in any earlier block skips all seven
                ' Celsius assignments.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC1")) Then
                    xTempC1_C = ""
                Else
                    xTempC1_C = ds.Tables("daForecasts").Rows(0).Item("TempC1")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC2")) Then
                    xTempC2_C = ""
                Else
                    xTempC2_C = ds.Tables("daForecasts").Rows(0).Item("TempC2")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC3")) Then
                    xTempC3_C = ""
                Else
                    xTempC3_C = ds.Tables("daForecasts").Rows(0).Item("TempC3")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC4")) Then
                    xTempC4_C = ""
                Else
                    xTempC4_C = ds.Tables("daForecasts").Rows(0).Item("TempC4")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC5")) Then
                    xTempC5_C = ""
                Else
                    xTempC5_C = ds.Tables("daForecasts").Rows(0).Item("TempC5")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC6")) Then
                    xTempC6_C = ""
                Else
                    xTempC6_C = ds.Tables("daForecasts").Rows(0).Item("TempC6")
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("TempC7")) Then
                    xTempC7_C = ""
                Else
                    xTempC7_C = ds.Tables("daForecasts").Rows(0).Item("TempC7")
                End If

            End If
            ' Fill has already closed the connection it opened, and closing an already closed
            ' SqlConnection does not throw. This call therefore only ends the success path the
            ' same way the Catch block ends the error path.
            AppConnection.Close()
        Catch ex As Exception
            ' Reached for any exception, whether from building the adapter, from Fill, or from a
            ' column read or conversion. Fields assigned before the failure keep their new values,
            ' while the rest keep their old ones.
            AppConnection.Close()
            ' Console output is not visible in a normal windowed run; the report the user sees
            ' goes through the status log below.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are shared fields written just before the log call. They
            ' describe this failure only until another method overwrites them.
            xFunctionName = "Get3HourForecasts_C"
            xValue = "Error: " + ex.Message
            ' My.Forms.Main refers to the application's default instance of the Main form. The
            ' exception is not rethrown, so a caller cannot tell a failed load from a successful
            ' one except through this log entry or fields left unchanged.
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
