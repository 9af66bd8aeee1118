Imports System.Data.SqlClient
Imports WMPLib.WMPPlayState
Imports Microsoft.VisualBasic

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the forecast row for xWeatherZipCode4 into the _D fields. If no row matches, every
    ''' field keeps its previous value. If an exception is thrown partway through, fields already
    ''' assigned hold new values and the rest keep old ones.
    ''' </summary>
    Private Sub Get3HourForecasts_D()
        ' MyConnection is declared before Try so that the Catch block can still reach it and close
        ' it after a failure anywhere inside Try.
        Dim MyConnection As SqlConnection
        ' The connection string is read from the application settings on every call, so a changed
        ' setting takes effect on the next load. The surrounding parentheses do not alter the
        ' value.
        Dim DBConnection As String = (My.Settings.ixsaVexConnectionString)
        ' This line runs outside Try, so an exception from the SqlConnection constructor, such as
        ' one for a malformed connection string, goes to the caller instead of the status log.
        MyConnection = New SqlConnection(DBConnection)
        Try
            ' Each column name here must match a Rows(0)(...) lookup below. A misspelled or
            ' missing column throws, and the error goes to the catch block.
            Dim strSQL As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, " + _
                                   "Day2, Wx2, TempF2, TempC2, Time2, Icon2, " + _
                                   "Day3, Wx3, TempF3, TempC3, Time3, Icon3, " + _
                                   "Day4, Wx4, TempF4, TempC4, Time4, Icon4, " + _
                                   "Day5, Wx5, TempF5, TempC5, Time5, Icon5, " + _
                                   "Day6, Wx6, TempF6, TempC6, Time6, Icon6, " + _
                                   "Day7, Wx7, TempF7, TempC7, Time7, Icon7 " + _
                                   "FROM WeatherData WHERE Zip = @Zip"
            ' A new DataSet is made on each call, so the daForecasts table holds only this query's
            ' rows and nothing carried over from an earlier load.
            Dim ds1 = New DataSet
            ' The adapter only stores the query and the connection here. No database work happens
            ' until Fill.
            Dim da1 As New SqlDataAdapter(strSQL, MyConnection)
            ' A zip code that was never set is sent as an empty string. Only rows whose Zip equals
            ' "" would then match.
            da1.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            ' Fill opens the connection itself when it is closed and closes it again afterwards,
            ' so no explicit Open is needed.
            da1.Fill(ds1, "daForecasts")
            ' Fill creates the daForecasts table even when no row matches, so this lookup does not
            ' return Nothing for an unknown ZIP. The count is simply 0.
            Dim iCount As Integer = ds1.Tables("daForecasts").Rows.Count
            ' Nothing compared with an Integer means 0, so this checks that at least one row was
            ' returned.
            If iCount <> Nothing Then
                ' Only the first row is read. Other rows with the same Zip are ignored. Each
                ' column is checked for DBNull first because converting DBNull to String throws an
                ' InvalidCastException.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day1")) Then
                    ' An empty string stands for a NULL day name, so later code cannot tell a NULL
                    ' from a value that was stored as an empty string.
                    xDay1_D = ""
                Else
                    ' Non-null values are converted to String on assignment, so numeric columns
                    ' become their default text form.
                    xDay1_D = ds1.Tables("daForecasts").Rows(0)("Day1")
                End If
                ' Each field is tested and copied on its own. With Day1 = "Mon" and Wx1 NULL, the
                ' result is xDay1_D = "Mon" and xWx1_D = "".
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx1")) Then
                    xWx1_D = ""
                Else
                    xWx1_D = ds1.Tables("daForecasts").Rows(0)("Wx1")
                End If
                ' If the column is numeric, the conversion to text follows the current culture, so
                ' 72.5 becomes "72.5" where the decimal separator is a period and "72,5" where it
                ' is a comma.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF1")) Then
                    xTempF1_D = ""
                Else
                    xTempF1_D = ds1.Tables("daForecasts").Rows(0)("TempF1")
                End If
                ' If Time1 is a date/time column, the text follows the current culture's date and
                ' time format, so the same stored value can read differently on differently
                ' configured machines.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time1")) Then
                    xTime1_D = ""
                Else
                    xTime1_D = ds1.Tables("daForecasts").Rows(0)("Time1")
                End If
                ' Whatever the icon column holds is copied as text. This method does not check
                ' that the value names anything the display can show.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon1")) Then
                    xIcon1_D = ""
                Else
                    xIcon1_D = ds1.Tables("daForecasts").Rows(0)("Icon1")
                End If

                ' The number at the end of each column name picks the period and must match the
                ' field suffix, for example Day2 to xDay2_D. A mismatched pair would silently load
                ' one period's value into another period's field.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day2")) Then
                    xDay2_D = ""
                Else
                    xDay2_D = ds1.Tables("daForecasts").Rows(0)("Day2")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx2")) Then
                    xWx2_D = ""
                Else
                    xWx2_D = ds1.Tables("daForecasts").Rows(0)("Wx2")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF2")) Then
                    xTempF2_D = ""
                Else
                    xTempF2_D = ds1.Tables("daForecasts").Rows(0)("TempF2")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time2")) Then
                    xTime2_D = ""
                Else
                    xTime2_D = ds1.Tables("daForecasts").Rows(0)("Time2")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon2")) Then
                    xIcon2_D = ""
                Else
                    xIcon2_D = ds1.Tables("daForecasts").Rows(0)("Icon2")
                End If

                ' Periods 3 to 7 repeat the same five-column pattern. Changing the column set for
                ' one period means changing both the SELECT and that period's blocks.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day3")) Then
                    xDay3_D = ""
                Else
                    xDay3_D = ds1.Tables("daForecasts").Rows(0)("Day3")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx3")) Then
                    xWx3_D = ""
                Else
                    xWx3_D = ds1.Tables("daForecasts").Rows(0)("Wx3")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF3")) Then
                    xTempF3_D = ""
                Else
                    xTempF3_D = ds1.Tables("daForecasts").Rows(0)("TempF3")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time3")) Then
                    xTime3_D = ""
                Else
                    xTime3_D = ds1.Tables("daForecasts").Rows(0)("Time3")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon3")) Then
                    xIcon3_D = ""
                Else
                    xIcon3_D = ds1.Tables("daForecasts").Rows(0)("Icon3")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day4")) Then
                    xDay4_D = ""
                Else
                    xDay4_D = ds1.Tables("daForecasts").Rows(0)("Day4")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx4")) Then
                    xWx4_D = ""
                Else
                    xWx4_D = ds1.Tables("daForecasts").Rows(0)("Wx4")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF4")) Then
                    xTempF4_D = ""
                Else
                    xTempF4_D = ds1.Tables("daForecasts").Rows(0)("TempF4")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time4")) Then
                    xTime4_D = ""
                Else
                    xTime4_D = ds1.Tables("daForecasts").Rows(0)("Time4")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon4")) Then
                    xIcon4_D = ""
                Else
                    xIcon4_D = ds1.Tables("daForecasts").Rows(0)("Icon4")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day5")) Then
                    xDay5_D = ""
                Else
                    xDay5_D = ds1.Tables("daForecasts").Rows(0)("Day5")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx5")) Then
                    xWx5_D = ""
                Else
                    xWx5_D = ds1.Tables("daForecasts").Rows(0)("Wx5")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF5")) Then
                    xTempF5_D = ""
                Else
                    xTempF5_D = ds1.Tables("daForecasts").Rows(0)("TempF5")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time5")) Then
                    xTime5_D = ""
                Else
                    xTime5_D = ds1.Tables("daForecasts").Rows(0)("Time5")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon5")) Then
                    xIcon5_D = ""
                Else
                    xIcon5_D = ds1.Tables("daForecasts").Rows(0)("Icon5")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day6")) Then
                    xDay6_D = ""
                Else
                    xDay6_D = ds1.Tables("daForecasts").Rows(0)("Day6")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx6")) Then
                    xWx6_D = ""
                Else
                    xWx6_D = ds1.Tables("daForecasts").Rows(0)("Wx6")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF6")) Then
                    xTempF6_D = ""
                Else
                    xTempF6_D = ds1.Tables("daForecasts").Rows(0)("TempF6")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time6")) Then
                    xTime6_D = ""
                Else
                    xTime6_D = ds1.Tables("daForecasts").Rows(0)("Time6")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon6")) Then
                    xIcon6_D = ""
                Else
                    xIcon6_D = ds1.Tables("daForecasts").Rows(0)("Icon6")
                End If

                ' Period 7 is the last one the SELECT supplies. Reading a column it does not list,
                ' such as Day8, would throw and be logged, and later fields would keep their old
                ' values.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Day7")) Then
                    xDay7_D = ""
                Else
                    xDay7_D = ds1.Tables("daForecasts").Rows(0)("Day7")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Wx7")) Then
                    xWx7_D = ""
                Else
                    xWx7_D = ds1.Tables("daForecasts").Rows(0)("Wx7")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempF7")) Then
                    xTempF7_D = ""
                Else
                    xTempF7_D = ds1.Tables("daForecasts").Rows(0)("TempF7")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Time7")) Then
                    xTime7_D = ""
                Else
                    xTime7_D = ds1.Tables("daForecasts").Rows(0)("Time7")
                End If
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("Icon7")) Then
                    xIcon7_D = ""
                Else
                    xIcon7_D = ds1.Tables("daForecasts").Rows(0)("Icon7")
                End If

                ' The Celsius columns are handled separately from the other per-period fields.
                ' Each one still gets its own DBNull check.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC1")) Then
                    ' A NULL Celsius value gives "" independently of the Fahrenheit field, so a
                    ' period can show a Fahrenheit value with an empty Celsius one, or the
                    ' reverse. No conversion between the two scales is done here.
                    xTempC1_D = ""
                Else
                    xTempC1_D = ds1.Tables("daForecasts").Rows(0)("TempC1")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC2")) Then
                    xTempC2_D = ""
                Else
                    xTempC2_D = ds1.Tables("daForecasts").Rows(0)("TempC2")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC3")) Then
                    xTempC3_D = ""
                Else
                    xTempC3_D = ds1.Tables("daForecasts").Rows(0)("TempC3")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC4")) Then
                    xTempC4_D = ""
                Else
                    xTempC4_D = ds1.Tables("daForecasts").Rows(0)("TempC4")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC5")) Then
                    xTempC5_D = ""
                Else
                    xTempC5_D = ds1.Tables("daForecasts").Rows(0)("TempC5")
                End If

                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC6")) Then
                    xTempC6_D = ""
                Else
                    xTempC6_D = ds1.Tables("daForecasts").Rows(0)("TempC6")
                End If

                ' This is the last field written on success. If this lookup threw, every other _D
                ' field would already hold the new row's values.
                If IsDBNull(ds1.Tables("daForecasts").Rows(0)("TempC7")) Then
                    xTempC7_D = ""
                Else
                    xTempC7_D = ds1.Tables("daForecasts").Rows(0)("TempC7")
                End If
            End If
            ' This Close runs on the success path, both when a row was copied and when none
            ' matched.
            MyConnection.Close()
        Catch ex As Exception
            ' Close also runs here, so the connection is not left open when an exception is
            ' thrown.
            MyConnection.Close()
            ' The message goes to the console as well as to the status log below.
            Console.WriteLine(ex.Message)
            ' The logged text is "Error: " plus the exception message. For example, "Error: Column
            ' 'TempC8' does not belong to table daForecasts." is logged when a lookup names a
            ' column the SELECT did not return.
            xFunctionName = "Get3HourForecasts_D"
            xValue = "Error: " & ex.Message
            ' Reports the failure through the main window's status log, using this method's name
            ' as the source.
            Main.UpdateStatusLog(xFunctionName, xValue)
            Exit Sub
        End Try
    End Sub
End Class
