' Reads up to seven forecast periods for the zip code in xWeatherZipCode2 from the WeatherData
' table and copies each period's day, weather text, Fahrenheit and Celsius temperature, time and
' icon into the form's _B fields. Only the first row returned is read. When no row matches, every
' _B field keeps the value it held before the call. A database NULL becomes an empty string. Any
' exception is written to the console and sent to Main.UpdateStatusLog rather than passed to the
' caller. Option Strict Off lets the Object values taken from the row be assigned to the fields
' without explicit casts.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Get 3HourForecasts_B"
    ''' <summary>
    ''' Takes no arguments and returns nothing. Callers set xWeatherZipCode2 before the call and
    ''' read the _B fields afterwards. Those fields and the zip variable are shared form state.
    ''' </summary>
    Private Sub Get3HourForecasts_B()

        Dim cn As SqlConnection
        ' The connection string comes from application settings, so the target database can change
        ' without rebuilding the code.
        Dim connectionString As String = My.Settings.ixsaVexConnectionString

        ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when it finishes.
        cn = New SqlConnection(connectionString)

        Try

            ' Asks for 42 columns: six (Day, Wx, TempF, TempC, Time, Icon) for each period 1
            ' through 7. The zip is passed as the @Zip parameter, so its text is sent as a value
            ' and not spliced into the SQL. If several rows share a zip, all of them are fetched,
            ' but only row 0 is read below.
            Dim strsql1 As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, " _
                                & "Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, " _
                                & "TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, " _
                                & "Time7, Icon7 " _
                                & "FROM WeatherData " _
                                & "WHERE Zip = @Zip"

            Dim da1 As New SqlDataAdapter(strsql1, cn)
            ' If() turns a Nothing zip into an empty string, so the parameter always carries a
            ' string value.
            da1.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            Dim ds1 As New DataSet
            ' The table name "daForecasts" given here must match every Tables("daForecasts")
            ' lookup below. Renaming only one side makes those lookups return Nothing and throw.
            da1.Fill(ds1, "daForecasts")
            ' Zero rows means no record exists for this zip. In that case the whole copy block is
            ' skipped.
            Dim daCount As Integer = ds1.Tables("daForecasts").Rows.Count

            'Data was found                                              
            If daCount <> 0 Then

                ' Each column gets the same guard. DBNull cannot be converted to a string, so a
                ' NULL is turned into "" before assignment. For example, a row with Day1 NULL and
                ' Wx1 set leaves xDay1_B empty, while xWx1_B gets the text.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day1")) Then
                    xDay1_B = ""
                Else
                    xDay1_B = ds1.Tables("daForecasts").Rows(0)("Day1")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx1")) Then
                    xWx1_B = ""
                Else
                    xWx1_B = ds1.Tables("daForecasts").Rows(0)("Wx1")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF1")) Then
                    xTempF1_B = ""
                Else
                    xTempF1_B = ds1.Tables("daForecasts").Rows(0)("TempF1")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time1")) Then
                    xTime1_B = ""
                Else
                    xTime1_B = ds1.Tables("daForecasts").Rows(0)("Time1")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon1")) Then
                    xIcon1_B = ""
                Else
                    xIcon1_B = ds1.Tables("daForecasts").Rows(0)("Icon1")
                End If

                ' Period 2 repeats the period 1 pattern with the columns suffixed 2. Each period's
                ' fields are set independently of the others.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day2")) Then
                    xDay2_B = ""
                Else
                    xDay2_B = ds1.Tables("daForecasts").Rows(0)("Day2")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx2")) Then
                    xWx2_B = ""
                Else
                    xWx2_B = ds1.Tables("daForecasts").Rows(0)("Wx2")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF2")) Then
                    xTempF2_B = ""
                Else
                    xTempF2_B = ds1.Tables("daForecasts").Rows(0)("TempF2")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time2")) Then
                    xTime2_B = ""
                Else
                    xTime2_B = ds1.Tables("daForecasts").Rows(0)("Time2")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon2")) Then
                    xIcon2_B = ""
                Else
                    xIcon2_B = ds1.Tables("daForecasts").Rows(0)("Icon2")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day3")) Then
                    xDay3_B = ""
                Else
                    xDay3_B = ds1.Tables("daForecasts").Rows(0)("Day3")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx3")) Then
                    xWx3_B = ""
                Else
                    xWx3_B = ds1.Tables("daForecasts").Rows(0)("Wx3")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF3")) Then
                    xTempF3_B = ""
                Else
                    xTempF3_B = ds1.Tables("daForecasts").Rows(0)("TempF3")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time3")) Then
                    xTime3_B = ""
                Else
                    xTime3_B = ds1.Tables("daForecasts").Rows(0)("Time3")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon3")) Then
                    xIcon3_B = ""
                Else
                    xIcon3_B = ds1.Tables("daForecasts").Rows(0)("Icon3")
                End If

                ' Periods 4 to 7 follow the same pattern. A NULL in one column never blanks the
                ' other columns of that period.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day4")) Then
                    xDay4_B = ""
                Else
                    xDay4_B = ds1.Tables("daForecasts").Rows(0)("Day4")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx4")) Then
                    xWx4_B = ""
                Else
                    xWx4_B = ds1.Tables("daForecasts").Rows(0)("Wx4")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF4")) Then
                    xTempF4_B = ""
                Else
                    xTempF4_B = ds1.Tables("daForecasts").Rows(0)("TempF4")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time4")) Then
                    xTime4_B = ""
                Else
                    xTime4_B = ds1.Tables("daForecasts").Rows(0)("Time4")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon4")) Then
                    xIcon4_B = ""
                Else
                    xIcon4_B = ds1.Tables("daForecasts").Rows(0)("Icon4")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day5")) Then
                    xDay5_B = ""
                Else
                    xDay5_B = ds1.Tables("daForecasts").Rows(0)("Day5")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx5")) Then
                    xWx5_B = ""
                Else
                    xWx5_B = ds1.Tables("daForecasts").Rows(0)("Wx5")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF5")) Then
                    xTempF5_B = ""
                Else
                    xTempF5_B = ds1.Tables("daForecasts").Rows(0)("TempF5")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time5")) Then
                    xTime5_B = ""
                Else
                    xTime5_B = ds1.Tables("daForecasts").Rows(0)("Time5")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon5")) Then
                    xIcon5_B = ""
                Else
                    xIcon5_B = ds1.Tables("daForecasts").Rows(0)("Icon5")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day6")) Then
                    xDay6_B = ""
                Else
                    xDay6_B = ds1.Tables("daForecasts").Rows(0)("Day6")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx6")) Then
                    xWx6_B = ""
                Else
                    xWx6_B = ds1.Tables("daForecasts").Rows(0)("Wx6")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF6")) Then
                    xTempF6_B = ""
                Else
                    xTempF6_B = ds1.Tables("daForecasts").Rows(0)("TempF6")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time6")) Then
                    xTime6_B = ""
                Else
                    xTime6_B = ds1.Tables("daForecasts").Rows(0)("Time6")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon6")) Then
                    xIcon6_B = ""
                Else
                    xIcon6_B = ds1.Tables("daForecasts").Rows(0)("Icon6")
                End If

                ' Period 7 is the last one requested by the query. No eighth period is read, even
                ' if the table has such columns.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day7")) Then
                    xDay7_B = ""
                Else
                    xDay7_B = ds1.Tables("daForecasts").Rows(0)("Day7")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx7")) Then
                    xWx7_B = ""
                Else
                    xWx7_B = ds1.Tables("daForecasts").Rows(0)("Wx7")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF7")) Then
                    xTempF7_B = ""
                Else
                    xTempF7_B = ds1.Tables("daForecasts").Rows(0)("TempF7")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time7")) Then
                    xTime7_B = ""
                Else
                    xTime7_B = ds1.Tables("daForecasts").Rows(0)("Time7")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon7")) Then
                    xIcon7_B = ""
                Else
                    xIcon7_B = ds1.Tables("daForecasts").Rows(0)("Icon7")
                End If

                ' The Celsius values for all seven periods are copied here, after the other five
                ' fields of every period. The order does not matter, because each assignment reads
                ' its own column.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC1")) Then
                    xTempC1_B = ""
                Else
                    xTempC1_B = ds1.Tables("daForecasts").Rows(0)("TempC1")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC2")) Then
                    xTempC2_B = ""
                Else
                    xTempC2_B = ds1.Tables("daForecasts").Rows(0)("TempC2")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC3")) Then
                    xTempC3_B = ""
                Else
                    xTempC3_B = ds1.Tables("daForecasts").Rows(0)("TempC3")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC4")) Then
                    xTempC4_B = ""
                Else
                    xTempC4_B = ds1.Tables("daForecasts").Rows(0)("TempC4")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC5")) Then
                    xTempC5_B = ""
                Else
                    xTempC5_B = ds1.Tables("daForecasts").Rows(0)("TempC5")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC6")) Then
                    xTempC6_B = ""
                Else
                    xTempC6_B = ds1.Tables("daForecasts").Rows(0)("TempC6")
                End If

                ' This is the last column copied. After it, every _B field reflects the matched
                ' row, with NULLs shown as empty strings.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC7")) Then
                    xTempC7_B = ""
                Else
                    xTempC7_B = ds1.Tables("daForecasts").Rows(0)("TempC7")
                End If

            End If

            ' By now Fill has already closed the connection, and calling Close on a closed
            ' SqlConnection has no effect.
            cn.Close()

        Catch ex As Exception
            ' Any failure lands here, whether from Fill, a missing table or a value that cannot be
            ' converted to a field's type. Fields assigned before the failure keep their new
            ' values, and later ones keep their old values, so the _B set can be a mix of two
            ' reads.
            cn.Close()
            ' The console gets only the exception message, with no stack trace.
            Console.WriteLine(ex.Message)

            ' xFunctionName and xValue are shared fields that are set just before the log call.
            ' Any other code reading them later will see this error until they are overwritten.
            xFunctionName = "Get3HourForecasts_B"
            ' The stored message is prefixed, so a failure with message "Timeout expired" is
            ' logged as "Error: Timeout expired".
            xValue = "Error: " & ex.Message
            ' The failure is reported through Main.UpdateStatusLog and not rethrown. The caller
            ' cannot tell from the return whether the read succeeded.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

#End Region

End Class
