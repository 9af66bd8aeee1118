' Loads a seven-slot forecast for one zip code from the WeatherData table into the form's shared
' _A string fields. The zip comes from xWeatherZipCode1, and the query asks for six columns per
' slot: day, weather text, Fahrenheit and Celsius temperature, time and icon. Row 0 of the result
' is copied into 42 fields, with database nulls turned into empty text, and all 42 are cleared
' when no row matches. Nothing is returned; the fields are the only output, and errors go to the
' console and Main.UpdateStatusLog instead of reaching the caller.
Imports System.Data.SqlClient
Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs synchronously, so the calling thread waits for the whole round trip to the database
    ''' before any field changes.
    ''' </summary>
    Private Sub Get3HourForecasts_A()

        Dim mySqlConnection As SqlConnection
        Dim mySqlString As String = My.Settings.ixsaVexConnectionString
        ' The connection is built outside the Try so the Catch can still reach it. Because of
        ' that, a malformed connection string makes this constructor throw before the Try, and
        ' that exception goes to the caller instead of the status log.
        mySqlConnection = New SqlConnection(mySqlString)

        Try
            ' Columns are later read by name, not by position, so their order in this list does
            ' not have to match the order in which the fields are filled below. A column named
            ' here but missing from the table makes the query fail in Fill, before any field has
            ' changed.
            Dim mySqcCommand As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            Dim mySqlAdapter1 As New SqlDataAdapter(mySqcCommand, mySqlConnection)
            ' If() substitutes empty text when xWeatherZipCode1 is Nothing, so the parameter
            ' always carries a value. With empty text, only rows whose stored Zip is empty can
            ' match; otherwise the no-row branch clears every field.
            mySqlAdapter1.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            ' A fresh DataSet on each call means the "daForecasts" table holds only this query's
            ' rows and never rows from an earlier call.
            Dim myDataSet1 As New DataSet()

            ' Fill opens the closed connection itself, runs the query and closes it again. It
            ' creates the "daForecasts" table with columns named as in the SELECT, which is what
            ' lets the Rows(0)("Day1")-style lookups below find their values.
            mySqlAdapter1.Fill(myDataSet1, "daForecasts")
            ' For example, a zip with no stored forecast gives 0 here and takes the Else branch.
            Dim myCount1 As Integer = myDataSet1.Tables("daForecasts").Rows.Count
            ' With no matching row every field is set to empty text, so no value from the previous
            ' call remains. Only row 0 is read, and the query has no ORDER BY, so if a zip
            ' has several rows the one used is not defined.
            If myCount1 <> 0 Then

                ' The null check is needed because CType cannot cast DBNull.Value to String and
                ' would throw InvalidCastException, sending the method to the Catch with the
                ' remaining fields untouched. The same pattern repeats for every column: a row
                ' with Day1 = "Mon" and Icon1 = NULL gives xDay1_A = "Mon" and xIcon1_A = "".
                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Day1")) = True Then
                    xDay1_A = ""
                Else
                    ' CType applies Visual Basic conversion rules, so non-text columns also end up
                    ' as text. An integer 72 in TempF1 becomes "72", and a decimal value is
                    ' formatted with the current culture's decimal separator.
                    xDay1_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Day1"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Wx1")) = True Then
                    xWx1_A = ""
                Else
                    xWx1_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Wx1"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempF1")) = True Then
                    xTempF1_A = ""
                Else
                    xTempF1_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempF1"), String)
                End If

                ' Time is taken as whatever text the conversion produces, with no parsing or
                ' formatting of its own, so the display shows the column's value as stored.
                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Time1")) = True Then
                    xTime1_A = ""
                Else
                    xTime1_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Time1"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Icon1")) = True Then
                    xIcon1_A = ""
                Else
                    xIcon1_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Icon1"), String)
                End If

                ' Slots 2 to 7 repeat slot 1 exactly, differing only in the column suffix and the
                ' field they write.
                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Day2")) = True Then
                    xDay2_A = ""
                Else
                    xDay2_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Day2"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Wx2")) = True Then
                    xWx2_A = ""
                Else
                    xWx2_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Wx2"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempF2")) = True Then
                    xTempF2_A = ""
                Else
                    xTempF2_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempF2"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Time2")) = True Then
                    xTime2_A = ""
                Else
                    xTime2_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Time2"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Icon2")) = True Then
                    xIcon2_A = ""
                Else
                    xIcon2_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Icon2"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Day3")) = True Then
                    xDay3_A = ""
                Else
                    xDay3_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Day3"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Wx3")) = True Then
                    xWx3_A = ""
                Else
                    xWx3_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Wx3"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempF3")) = True Then
                    xTempF3_A = ""
                Else
                    xTempF3_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempF3"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Time3")) = True Then
                    xTime3_A = ""
                Else
                    xTime3_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Time3"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Icon3")) = True Then
                    xIcon3_A = ""
                Else
                    xIcon3_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Icon3"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Day4")) = True Then
                    xDay4_A = ""
                Else
                    xDay4_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Day4"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Wx4")) = True Then
                    xWx4_A = ""
                Else
                    xWx4_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Wx4"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempF4")) = True Then
                    xTempF4_A = ""
                Else
                    xTempF4_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempF4"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Time4")) = True Then
                    xTime4_A = ""
                Else
                    xTime4_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Time4"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Icon4")) = True Then
                    xIcon4_A = ""
                Else
                    xIcon4_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Icon4"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Day5")) = True Then
                    xDay5_A = ""
                Else
                    xDay5_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Day5"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Wx5")) = True Then
                    xWx5_A = ""
                Else
                    xWx5_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Wx5"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempF5")) = True Then
                    xTempF5_A = ""
                Else
                    xTempF5_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempF5"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Time5")) = True Then
                    xTime5_A = ""
                Else
                    xTime5_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Time5"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Icon5")) = True Then
                    xIcon5_A = ""
                Else
                    xIcon5_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Icon5"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Day6")) = True Then
                    xDay6_A = ""
                Else
                    xDay6_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Day6"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Wx6")) = True Then
                    xWx6_A = ""
                Else
                    xWx6_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Wx6"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempF6")) = True Then
                    xTempF6_A = ""
                Else
                    xTempF6_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempF6"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Time6")) = True Then
                    xTime6_A = ""
                Else
                    xTime6_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Time6"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Icon6")) = True Then
                    xIcon6_A = ""
                Else
                    xIcon6_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Icon6"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Day7")) = True Then
                    xDay7_A = ""
                Else
                    xDay7_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Day7"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Wx7")) = True Then
                    xWx7_A = ""
                Else
                    xWx7_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Wx7"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempF7")) = True Then
                    xTempF7_A = ""
                Else
                    xTempF7_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempF7"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Time7")) = True Then
                    xTime7_A = ""
                Else
                    xTime7_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Time7"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("Icon7")) = True Then
                    xIcon7_A = ""
                Else
                    xIcon7_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("Icon7"), String)
                End If

                ' The seven Celsius values are read after the other 35 fields. Because each lookup
                ' is by column name, this order has no effect on the result.
                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempC1")) = True Then
                    xTempC1_A = ""
                Else
                    xTempC1_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempC1"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempC2")) = True Then
                    xTempC2_A = ""
                Else
                    xTempC2_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempC2"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempC3")) = True Then
                    xTempC3_A = ""
                Else
                    xTempC3_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempC3"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempC4")) = True Then
                    xTempC4_A = ""
                Else
                    xTempC4_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempC4"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempC5")) = True Then
                    xTempC5_A = ""
                Else
                    xTempC5_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempC5"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempC6")) = True Then
                    xTempC6_A = ""
                Else
                    xTempC6_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempC6"), String)
                End If

                If IsDBNull(myDataSet1.Tables("daForecasts").Rows(0)("TempC7")) = True Then
                    xTempC7_A = ""
                Else
                    xTempC7_A = CType(myDataSet1.Tables("daForecasts").Rows(0)("TempC7"), String)
                End If

            Else
                ' All 42 fields are reset here, matching the 42 assignments of the branch above.
                ' With no matching row, the display therefore shows blanks rather than the
                ' forecast of an earlier zip or call.
                xDay1_A = "" : xWx1_A = "" : xTempF1_A = "" : xTempC1_A = "" : xTime1_A = "" : xIcon1_A = ""
                xDay2_A = "" : xWx2_A = "" : xTempF2_A = "" : xTempC2_A = "" : xTime2_A = "" : xIcon2_A = ""
                xDay3_A = "" : xWx3_A = "" : xTempF3_A = "" : xTempC3_A = "" : xTime3_A = "" : xIcon3_A = ""
                xDay4_A = "" : xWx4_A = "" : xTempF4_A = "" : xTempC4_A = "" : xTime4_A = "" : xIcon4_A = ""
                xDay5_A = "" : xWx5_A = "" : xTempF5_A = "" : xTempC5_A = "" : xTime5_A = "" : xIcon5_A = ""
                xDay6_A = "" : xWx6_A = "" : xTempF6_A = "" : xTempC6_A = "" : xTime6_A = "" : xIcon6_A = ""
                xDay7_A = "" : xWx7_A = "" : xTempF7_A = "" : xTempC7_A = "" : xTime7_A = "" : xIcon7_A = ""
            End If

            ' Fill has already returned the connection to its closed state, and Close on a closed
            ' connection does nothing, so this call leaves the state as it is.
            mySqlConnection.Close()
        Catch ex As Exception
            ' Any exception lands here, from the query or from a failing cast. If a cast fails
            ' partway through row 0, the fields assigned before it keep their new values and the
            ' rest keep what they held from the previous call.
            mySqlConnection.Close()
            ' The message goes to the console as well as to the status log below, so it can be
            ' seen when a console or debugger output is attached.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are shared fields set just before the log call. They carry
            ' the method's name and the prefixed message into Main.UpdateStatusLog and keep those
            ' values after this method returns.
            xFunctionName = "Get3HourForecasts_A"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
