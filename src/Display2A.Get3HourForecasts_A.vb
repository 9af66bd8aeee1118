' Reads the forecast columns for one zip code from the WeatherData table and stores them in
' form-level fields ending in _A. A parameterised query is run through a SqlDataAdapter into a
' DataSet. From the first returned row it copies seven groups of day, weather text, Fahrenheit and
' Celsius temperature, time and icon, turning database nulls into empty strings. When no row
' matches, the fields keep whatever values they already held. Failures are written to the console
' and passed to Main.UpdateStatusLog with the routine's name, through the form-level xFunctionName
' and xValue fields.
Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The zip code is not a parameter: it is read from the form-level xWeatherZipCode1, so that
    ''' field must hold the wanted zip code before this routine is called.
    ''' </summary>
    Private Sub Get3HourForecasts_A()
        'This sub will locate 3 Hour Forecast data and store it so that the screen can be populated.

        Dim DBConnection As System.Data.SqlClient.SqlConnection
        ' The connection string comes from the application settings, so pointing at another
        ' database needs no change here.
        Dim xConnString As String = My.Settings.ixsaVexConnectionString
        ' The connection is created but never opened here; SqlDataAdapter.Fill opens a closed
        ' connection itself and closes it again when it finishes.
        DBConnection = New System.Data.SqlClient.SqlConnection(xConnString)

        Try

            ' The query asks for 42 columns, six for each of seven forecast periods. The zip code
            ' is bound through @Zip rather than joined into the text, so its content cannot alter
            ' the statement.
            Dim SQLStmt As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, " & _
                "Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, " & _
                "TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            ' The adapter's SelectCommand uses DBConnection, and the @Zip parameter must be
            ' attached to that command before Fill runs.
            Dim DBAdapt As New System.Data.SqlClient.SqlDataAdapter(SQLStmt, DBConnection)
            ' When xWeatherZipCode1 is Nothing, the If operator substitutes an empty string, so
            ' the parameter always carries a String value.
            DBAdapt.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            Dim DBDataSetFC As New DataSet
            ' Fill puts the result in a table named daForecasts inside the new DataSet; every
            ' later lookup uses that name, so renaming it means changing it everywhere below.
            DBAdapt.Fill(DBDataSetFC, "daForecasts")
            Dim DBDRows As Integer = DBDataSetFC.Tables("daForecasts").Rows.Count
            ' With zero rows this branch does nothing, so every _A field keeps the value it had
            ' from an earlier call or its initial value.
            If DBDRows = 0 Then

            Else

                ' Only Rows(0) is read; if several rows share the zip code, the others are
                ' ignored. Each column follows the same pattern: DBNull becomes an empty string,
                ' and any other value is assigned directly to the field. For example, a row whose
                ' Wx1 is NULL but whose Day1 holds a value sets xWx1_A to "" and xDay1_A to that
                ' value.
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day1")) Then
                    xDay1_A = ""
                Else
                    xDay1_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day1")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx1")) Then
                    xWx1_A = ""
                Else
                    xWx1_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF1")) Then
                    xTempF1_A = ""
                Else
                    xTempF1_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time1")) Then
                    xTime1_A = ""
                Else
                    xTime1_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon1")) Then
                    xIcon1_A = ""
                Else
                    xIcon1_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon1")
                End If

                ' Period 2 repeats period 1's pattern with column suffix 2. Columns are looked up
                ' by name, so their order in the SELECT list does not matter.
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day2")) Then
                    xDay2_A = ""
                Else
                    xDay2_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx2")) Then
                    xWx2_A = ""
                Else
                    xWx2_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF2")) Then
                    xTempF2_A = ""
                Else
                    xTempF2_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time2")) Then
                    xTime2_A = ""
                Else
                    xTime2_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon2")) Then
                    xIcon2_A = ""
                Else
                    xIcon2_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon2")
                End If

                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day3")) Then
                    xDay3_A = ""
                Else
                    xDay3_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx3")) Then
                    xWx3_A = ""
                Else
                    xWx3_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF3")) Then
                    xTempF3_A = ""
                Else
                    xTempF3_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time3")) Then
                    xTime3_A = ""
                Else
                    xTime3_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon3")) Then
                    xIcon3_A = ""
                Else
                    xIcon3_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon3")
                End If

                ' Periods 4 through 7 follow the same five-column pattern. Each column name used
                ' here must also appear in the SELECT list, or Item throws and control jumps to
                ' the Catch block.
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day4")) Then
                    xDay4_A = ""
                Else
                    xDay4_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx4")) Then
                    xWx4_A = ""
                Else
                    xWx4_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF4")) Then
                    xTempF4_A = ""
                Else
                    xTempF4_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time4")) Then
                    xTime4_A = ""
                Else
                    xTime4_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon4")) Then
                    xIcon4_A = ""
                Else
                    xIcon4_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon4")
                End If

                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day5")) Then
                    xDay5_A = ""
                Else
                    xDay5_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx5")) Then
                    xWx5_A = ""
                Else
                    xWx5_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF5")) Then
                    xTempF5_A = ""
                Else
                    xTempF5_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time5")) Then
                    xTime5_A = ""
                Else
                    xTime5_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon5")) Then
                    xIcon5_A = ""
                Else
                    xIcon5_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon5")
                End If

                'Day 6 Forecast Variables

                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day6")) Then
                    xDay6_A = ""
                Else
                    xDay6_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx6")) Then
                    xWx6_A = ""
                Else
                    xWx6_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF6")) Then
                    xTempF6_A = ""
                Else
                    xTempF6_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time6")) Then
                    xTime6_A = ""
                Else
                    xTime6_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time6")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon6")) Then
                    xIcon6_A = ""
                Else
                    xIcon6_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon6")
                End If

                'Day 7 Forecast Variables

                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day7")) Then
                    xDay7_A = ""
                Else
                    xDay7_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx7")) Then
                    xWx7_A = ""
                Else
                    xWx7_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF7")) Then
                    xTempF7_A = ""
                Else
                    xTempF7_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time7")) Then
                    xTime7_A = ""
                Else
                    xTime7_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Time7")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon7")) Then
                    xIcon7_A = ""
                Else
                    xIcon7_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("Icon7")
                End If

                ' The Celsius values are copied after all seven periods instead of inside each
                ' group. Because every lookup is by column name, this order has no effect on the
                ' results.
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC1")) Then
                    xTempC1_A = ""
                Else
                    xTempC1_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC2")) Then
                    xTempC2_A = ""
                Else
                    xTempC2_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC3")) Then
                    xTempC3_A = ""
                Else
                    xTempC3_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC4")) Then
                    xTempC4_A = ""
                Else
                    xTempC4_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC5")) Then
                    xTempC5_A = ""
                Else
                    xTempC5_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC6")) Then
                    xTempC6_A = ""
                Else
                    xTempC6_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                If IsDBNull(DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC7")) Then
                    xTempC7_A = ""
                Else
                    xTempC7_A = DBDataSetFC.Tables("daForecasts").Rows(0).Item("TempC7")
                End If


            End If

            ' On the success path the connection is closed explicitly. Since Fill has already
            ' closed it, this call changes nothing, because closing a closed SqlConnection is
            ' allowed.
            DBConnection.Close()

        Catch ex As Exception
            ' An exception raised partway through, such as a missing column, leaves the fields
            ' assigned before it updated and the remaining fields unchanged. The connection is
            ' closed here as on the success path.
            DBConnection.Close()
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields, not locals. They are set here only
            ' to pass the routine's name and the error text to the log call.
            xFunctionName = "Get3HourForecasts_A"
            xValue = "Error: " & ex.Message
            ' Main.UpdateStatusLog receives the routine name and the message prefixed with "Error:
            ' ". For example, a failed connection produces xValue as "Error: " followed by the
            ' exception's message, and the routine then returns normally without rethrowing.
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
