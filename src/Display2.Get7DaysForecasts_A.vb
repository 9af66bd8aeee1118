' Loads one zip code's seven-day forecast from the WeatherData table into the form's shared fields
' whose names end in _A. The single method builds a parameterized query over 49 columns: Day, Wx,
' HiF, LoF, HiC, LoC and Icon for days 1 to 7. It fills a DataSet table named daForecasts and
' copies the first row's values field by field, turning database nulls into empty strings. Input
' comes from the shared xWeatherZipCode1 field, so it must be set before the call, and results are
' read from the _A fields afterwards. Failures go to xFunctionName, xValue and
' Main.UpdateStatusLog rather than being rethrown.
Imports System.Data.SqlClient
Imports System.Data.Odbc

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing and reports only through the _A fields and the status log. When no row
    ''' matches the zip, no field is assigned, so the fields still show whatever forecast they held
    ''' before the call.
    ''' </summary>
    Private Sub Get7DaysForecasts_A()

        Dim mySelectQuery1 As String
        Dim objDataAdapter1 As SqlDataAdapter
        Dim objDataSet1 As DataSet


        ' The connection string comes from application settings. Creating the SqlConnection does
        ' not open it, so nothing reaches the server until Fill runs inside the Try.
        Dim provider1 As String = My.Settings.ixsaVexConnectionString
        Dim oConnection1 As SqlConnection = New SqlConnection(provider1)

        ' Everything from building the query to copying the values runs inside one Try, so any
        ' failure, from connecting to reading a column, ends in the same Catch.
        Try

            ' Seven groups of seven columns, one group per forecast day, each in Day, Wx, HiF,
            ' LoF, HiC, LoC, Icon order. Every column named here is read below by name, so
            ' removing one from this list makes that read throw and sends control to the Catch.
            mySelectQuery1 = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, " & _
                "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, " & _
                "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, " & _
                "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, " & _
                "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, " & _
                "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, " & _
                "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 " & _
                "FROM WeatherData " & _
                "WHERE Zip = @Zip"

            ' The adapter owns the select command, and the zip reaches the server as a parameter
            ' rather than being joined into the SQL text.
            objDataAdapter1 = New SqlDataAdapter(mySelectQuery1, oConnection1)
            ' A Nothing zip is replaced with an empty string so the parameter always has a value,
            ' and AddWithValue infers a string parameter type from it. With an empty zip the WHERE
            ' clause matches only rows whose Zip equals the empty string.
            objDataAdapter1.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))

            objDataSet1 = New DataSet()
            ' Fill opens the closed connection itself, runs the query, and creates the daForecasts
            ' table with one column per selected name. It then loads every matching row and closes
            ' the connection again, because the connection was closed when Fill began.
            objDataAdapter1.Fill(objDataSet1, "daForecasts")

            Dim iRowCnt1 As Integer
            ' The query does not limit the result to one row; the count only decides between the
            ' empty case and reading row 0.
            iRowCnt1 = objDataSet1.Tables("daForecasts").Rows.Count

            ' With zero rows nothing is assigned and nothing is logged, which is the path where
            ' earlier field values survive the call.
            If iRowCnt1 = 0 Then
                'Do Nothing --- No data
            Else

                ' Only row 0 is read; with no ORDER BY, the server decides which row comes first
                ' if several share the zip. Each column is checked with IsDBNull before copying,
                ' so a null column becomes "" rather than DBNull.Value.
                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay1")) Then
                    xForecastDay1_A = ""
                Else
                    ' A non-null value is assigned as the row returns it, and any conversion to
                    ' the field's declared type happens at this assignment. If that conversion
                    ' throws, the Catch runs, and fields assigned before this point keep their new
                    ' values while the rest keep their old ones.
                    xForecastDay1_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay1")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx1")) Then
                    xForecastWx1_A = ""
                Else
                    xForecastWx1_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx1")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon1")) Then
                    xForecastIcon1_A = ""
                Else
                    xForecastIcon1_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon1")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay2")) Then
                    xForecastDay2_A = ""
                Else
                    xForecastDay2_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay2")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx2")) Then
                    xForecastWx2_A = ""
                Else
                    xForecastWx2_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx2")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF2")) Then
                    xForecastHiF2_A = ""
                Else
                    xForecastHiF2_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF2")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF2")) Then
                    xForecastLoF2_A = ""
                Else
                    xForecastLoF2_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF2")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon2")) Then
                    xForecastIcon2_A = ""
                Else
                    xForecastIcon2_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon2")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay3")) Then
                    xForecastDay3_A = ""
                Else
                    xForecastDay3_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay3")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx3")) Then
                    xForecastWx3_A = ""
                Else
                    xForecastWx3_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx3")
                End If

                ' Each column is judged on its own. For example, if ForecastHiF3 is null and
                ' ForecastLoF3 holds 41, xForecastHiF3_A becomes "" while xForecastLoF3_A takes
                ' 41.
                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF3")) Then
                    xForecastHiF3_A = ""
                Else
                    xForecastHiF3_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF3")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF3")) Then
                    xForecastLoF3_A = ""
                Else
                    xForecastLoF3_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF3")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon3")) Then
                    xForecastIcon3_A = ""
                Else
                    xForecastIcon3_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon3")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay4")) Then
                    xForecastDay4_A = ""
                Else
                    xForecastDay4_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay4")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx4")) Then
                    xForecastWx4_A = ""
                Else
                    xForecastWx4_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx4")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF4")) Then
                    xForecastHiF4_A = ""
                Else
                    xForecastHiF4_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF4")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF4")) Then
                    xForecastLoF4_A = ""
                Else
                    xForecastLoF4_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF4")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon4")) Then
                    xForecastIcon4_A = ""
                Else
                    xForecastIcon4_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon4")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay5")) Then
                    xForecastDay5_A = ""
                Else
                    xForecastDay5_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay5")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx5")) Then
                    xForecastWx5_A = ""
                Else
                    xForecastWx5_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx5")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF5")) Then
                    xForecastHiF5_A = ""
                Else
                    xForecastHiF5_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF5")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF5")) Then
                    xForecastLoF5_A = ""
                Else
                    xForecastLoF5_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF5")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon5")) Then
                    xForecastIcon5_A = ""
                Else
                    xForecastIcon5_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon5")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay6")) Then
                    xForecastDay6_A = ""
                Else
                    xForecastDay6_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay6")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx6")) Then
                    xForecastWx6_A = ""
                Else
                    xForecastWx6_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx6")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF6")) Then
                    xForecastHiF6_A = ""
                Else
                    xForecastHiF6_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF6")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF6")) Then
                    xForecastLoF6_A = ""
                Else
                    xForecastLoF6_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF6")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon6")) Then
                    xForecastIcon6_A = ""
                Else
                    xForecastIcon6_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon6")
                End If

                ' Day 7 is the last group in the select list; its Day, Wx, HiF, LoF and Icon
                ' values follow the same null-to-empty rule as the earlier days.
                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay7")) Then
                    xForecastDay7_A = ""
                Else
                    xForecastDay7_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastDay7")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx7")) Then
                    xForecastWx7_A = ""
                Else
                    xForecastWx7_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastWx7")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF7")) Then
                    xForecastHiF7_A = ""
                Else
                    xForecastHiF7_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiF7")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF7")) Then
                    xForecastLoF7_A = ""
                Else
                    xForecastLoF7_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoF7")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon7")) Then
                    xForecastIcon7_A = ""
                Else
                    xForecastIcon7_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastIcon7")
                End If

                ' The HiC and LoC values for all seven days are copied after the other five
                ' per-day values, not inside each day's group. Each assignment reads only its own
                ' column, so this order matters only for which fields are already updated if an
                ' exception interrupts the sequence.
                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC2")) Then
                    xForecastHiC2_A = ""
                Else
                    xForecastHiC2_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC2")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC2")) Then
                    xForecastLoC2_A = ""
                Else
                    xForecastLoC2_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC2")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC3")) Then
                    xForecastHiC3_A = ""
                Else
                    xForecastHiC3_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC3")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC3")) Then
                    xForecastLoC3_A = ""
                Else
                    xForecastLoC3_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC3")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC4")) Then
                    xForecastHiC4_A = ""
                Else
                    xForecastHiC4_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC4")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC4")) Then
                    xForecastLoC4_A = ""
                Else
                    xForecastLoC4_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC4")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC5")) Then
                    xForecastHiC5_A = ""
                Else
                    xForecastHiC5_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC5")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC5")) Then
                    xForecastLoC5_A = ""
                Else
                    xForecastLoC5_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC5")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC6")) Then
                    xForecastHiC6_A = ""
                Else
                    xForecastHiC6_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC6")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC6")) Then
                    xForecastLoC6_A = ""
                Else
                    xForecastLoC6_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC6")
                End If

                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC7")) Then
                    xForecastHiC7_A = ""
                Else
                    xForecastHiC7_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastHiC7")
                End If

                ' This is the last of the 49 copies; once it runs, every selected column of row 0
                ' has been moved into its matching _A field.
                If IsDBNull(objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC7")) Then
                    xForecastLoC7_A = ""
                Else
                    xForecastLoC7_A = objDataSet1.Tables("daForecasts").Rows(0)("ForecastLoC7")
                End If


            End If
            ' Fill has already closed the connection it opened, and Close on an already closed
            ' SqlConnection has no effect, so this call only ensures the connection ends closed.
            oConnection1.Close()

        Catch myerror As Exception
            ' Close is repeated on the error path so the connection ends closed whichever step
            ' failed; it is harmless if Fill already closed it.
            oConnection1.Close()
            ' The message goes to the console as well as to the status log below.
            Console.WriteLine(myerror.Message)
            ' xFunctionName and xValue are shared fields used as the log call's arguments, so each
            ' error overwrites them. If the message is "Timeout expired", xValue becomes "Error:
            ' Timeout expired".
            xFunctionName = "Get7DaysForecasts_A"
            xValue = "Error: " & myerror.Message
            ' The exception is not rethrown, so the caller continues as if the load had finished,
            ' and the _A fields may hold a mix of new and earlier values.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
