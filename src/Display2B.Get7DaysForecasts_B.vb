' Loads a seven-day forecast for the zip code held in xWeatherZipCode2 from the WeatherData table
' and copies it into the form's xForecast…_B fields for other code to display. The single Sub runs
' one parameterized SELECT through a SqlDataAdapter into a DataSet, then reads each column of the
' first returned row by name. A DBNull column becomes an empty string, and any other value is
' assigned as returned. Nothing is returned: results are left in the fields, and any error is
' written to the console and passed to Main.UpdateStatusLog through the shared xFunctionName and
' xValue fields.
Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. The only input is xWeatherZipCode2 and the only
    ''' output is the set of 49 x…_B fields, so those fields must be read after this Sub returns.
    ''' Exceptions raised inside the Try are logged and swallowed rather than rethrown.
    ''' </summary>
    Private Sub Get7DaysForecasts_B()

        'Create a new instance of SqlConnection.
        Dim CN As SqlClient.SqlConnection
        ' The connection string is read from the application settings on every call, so a settings
        ' change takes effect on the next call without a restart.
        Dim CS As String = My.Settings.ixsaVexConnectionString

        ' The connection is built before the Try. An exception thrown while constructing it, for
        ' example from a malformed connection string, is not logged here and goes straight to the
        ' caller.
        CN = New SqlClient.SqlConnection(CS)

        ' Everything from building the query to the last field assignment runs inside this Try. A
        ' failure at any step jumps to the Catch, and fields already assigned in this call keep
        ' their new values while the rest keep their old ones.
        Try
            'SQL Server Edition.
            Dim sql As String = _
              "SELECT ForecastDay1, ForecastWx1, " & _
              "ForecastHiF1, ForecastLoF1, " & _
              "ForecastHiC1, ForecastLoC1, ForecastIcon1, " & _
              "ForecastDay2, ForecastWx2, " & _
              "ForecastHiF2, ForecastLoF2, " & _
              "ForecastHiC2, ForecastLoC2, ForecastIcon2, " & _
              "ForecastDay3, ForecastWx3, " & _
              "ForecastHiF3, ForecastLoF3, " & _
              "ForecastHiC3, ForecastLoC3, ForecastIcon3, " & _
              "ForecastDay4, ForecastWx4, " & _
              "ForecastHiF4, ForecastLoF4, " & _
              "ForecastHiC4, ForecastLoC4, ForecastIcon4, " & _
              "ForecastDay5, ForecastWx5, " & _
              "ForecastHiF5, ForecastLoF5, " & _
              "ForecastHiC5, ForecastLoC5, ForecastIcon5, " & _
              "ForecastDay6, ForecastWx6, " & _
              "ForecastHiF6, ForecastLoF6, " & _
              "ForecastHiC6, ForecastLoC6, ForecastIcon6, " & _
              "ForecastDay7, ForecastWx7, " & _
              "ForecastHiF7, ForecastLoF7, " & _
              "ForecastHiC7, ForecastLoC7, ForecastIcon7 " & _
              "FROM WeatherData WHERE Zip = @Zip"

            ' The adapter is given the SELECT text and the still-closed connection. Each returned
            ' row carries seven column groups (Day, Wx, HiF, LoF, HiC, LoC, Icon) for each of days
            ' 1 to 7, 49 columns in all. The order of columns in the SELECT does not matter,
            ' because every read below looks a column up by name.
            Dim daForecasts As _
             SqlClient.SqlDataAdapter = _
             New SqlClient.SqlDataAdapter(sql, CN)
            ' The zip is bound as a parameter instead of being joined into the SQL text. If
            ' xWeatherZipCode2 is Nothing, If() substitutes an empty string, so a value is always
            ' bound to @Zip.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))

            ' A fresh DataSet is created on each call, so rows from an earlier call cannot leak
            ' into this one.
            Dim dsForecasts As DataSet = New DataSet()
            ' Fill opens the closed connection, runs the query and closes the connection again.
            ' The result goes into a table named "daForecasts", and every lookup below must use
            ' exactly that name.
            daForecasts.Fill(dsForecasts, "daForecasts")

            ' Counts how many WeatherData rows matched the zip. Only this count guards the Rows(0)
            ' reads that follow.
            Dim rowCountDisplayServer As Integer = _
            dsForecasts.Tables("daForecasts").Rows.Count

            ' For an Integer, Nothing is 0, so this test means "at least one row". With 0 rows the
            ' whole block is skipped and every x…_B field keeps whatever an earlier call stored.
            ' With 3 matching rows, only Rows(0) is read, taken in the order the server returned
            ' them.
            If rowCountDisplayServer <> Nothing Then

                ' Each column is tested for DBNull before it is assigned, because a NULL in the
                ' database arrives as DBNull.Value rather than Nothing. For example, if
                ' ForecastDay1 is NULL, xForecastDay1_B becomes "", and if it holds a value, that
                ' value is assigned.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")) Then
                    ' An empty string stands in for a missing value, so display code that reads
                    ' these fields sees "" rather than DBNull.
                    xForecastDay1_B = ""
                Else
                    ' The column value is assigned as returned, with no formatting or trimming.
                    xForecastDay1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")) Then
                    xForecastWx1_B = ""
                Else
                    xForecastWx1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    xForecastHiF1_B = ""
                Else
                    xForecastHiF1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_B = ""
                Else
                    xForecastLoF1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")


                End If

                ' The icon column follows the same DBNull-to-empty rule as the other columns. An
                ' empty result here means the row had no icon for day 1.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) Then
                    xForecastIcon1_B = ""
                Else
                    xForecastIcon1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")


                End If

                'daForecasts 2
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")) Then
                    xForecastDay2_B = ""
                Else
                    xForecastDay2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")


                End If

                ' The day 2 to day 7 blocks repeat the day 1 pattern with the column suffix
                ' changed. A new column must be added both to the SELECT list and to a block like
                ' this, or Item() throws because the name is not in the table.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")) Then
                    xForecastWx2_B = ""
                Else
                    xForecastWx2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) Then
                    xForecastHiF2_B = ""
                Else
                    xForecastHiF2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) Then
                    xForecastLoF2_B = ""
                Else
                    xForecastLoF2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) Then
                    xForecastIcon2_B = ""
                Else
                    xForecastIcon2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")


                End If

                'daForecasts 3
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")) Then
                    xForecastDay3_B = ""
                Else
                    xForecastDay3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")) Then
                    xForecastWx3_B = ""
                Else
                    xForecastWx3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) Then
                    xForecastHiF3_B = ""
                Else
                    xForecastHiF3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) Then
                    xForecastLoF3_B = ""
                Else
                    xForecastLoF3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")


                End If

                ' The day 3 icon uses the same rule. A column name misspelled in any of these
                ' blocks raises an exception that the Catch logs, leaving the following fields
                ' unassigned for this call.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) Then
                    xForecastIcon3_B = ""
                Else
                    xForecastIcon3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")


                End If

                'daForecasts 4
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")) Then
                    xForecastDay4_B = ""
                Else
                    xForecastDay4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")) Then
                    xForecastWx4_B = ""
                Else
                    xForecastWx4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) Then
                    xForecastHiF4_B = ""
                Else
                    xForecastHiF4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) Then
                    xForecastLoF4_B = ""
                Else
                    xForecastLoF4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) Then
                    xForecastIcon4_B = ""
                Else
                    xForecastIcon4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")


                End If

                'daForecasts 5
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")) Then
                    xForecastDay5_B = ""
                Else
                    xForecastDay5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")) Then
                    xForecastWx5_B = ""
                Else
                    xForecastWx5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) Then
                    xForecastHiF5_B = ""
                Else
                    xForecastHiF5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) Then
                    xForecastLoF5_B = ""
                Else
                    xForecastLoF5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) Then
                    xForecastIcon5_B = ""
                Else
                    xForecastIcon5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")


                End If

                'daForecasts 6
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")) Then
                    xForecastDay6_B = ""
                Else
                    xForecastDay6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")) Then
                    xForecastWx6_B = ""
                Else
                    xForecastWx6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) Then
                    xForecastHiF6_B = ""
                Else
                    xForecastHiF6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) Then
                    xForecastLoF6_B = ""
                Else
                    xForecastLoF6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")


                End If

                ' The day 6 icon is read from the same first row as every other column, so all
                ' seven days always come from a single WeatherData record.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) Then
                    xForecastIcon6_B = ""
                Else
                    xForecastIcon6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")


                End If

                'daForecasts 7
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")) Then
                    xForecastDay7_B = ""
                Else
                    xForecastDay7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")) Then
                    xForecastWx7_B = ""
                Else
                    xForecastWx7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) Then
                    xForecastHiF7_B = ""
                Else
                    xForecastHiF7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) Then
                    xForecastLoF7_B = ""
                Else
                    xForecastLoF7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")


                End If

                ' This is the last of the Day/Wx/HiF/LoF/Icon groups. The HiC and LoC columns for
                ' all seven days are handled after it, as seven pairs.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) Then
                    xForecastIcon7_B = ""
                Else
                    xForecastIcon7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")


                End If

                ' The HiC/LoC pairs are assigned here rather than inside each day's group. Because
                ' every assignment reads its own named column, this order changes nothing except
                ' which fields are already updated if an exception stops the run partway.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    xForecastHiC1_B = ""
                Else
                    xForecastHiC1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_B = ""
                Else
                    xForecastLoC1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")


                End If

                ' The day 2 HiC and LoC follow the same DBNull-to-empty rule, so an empty value in
                ' one of the pair does not affect the other.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) Then
                    xForecastHiC2_B = ""
                Else
                    xForecastHiC2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) Then
                    xForecastLoC2_B = ""
                Else
                    xForecastLoC2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) Then
                    xForecastHiC3_B = ""
                Else
                    xForecastHiC3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) Then
                    xForecastLoC3_B = ""
                Else
                    xForecastLoC3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) Then
                    xForecastHiC4_B = ""
                Else
                    xForecastHiC4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) Then
                    xForecastLoC4_B = ""
                Else
                    xForecastLoC4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) Then
                    xForecastHiC5_B = ""
                Else
                    xForecastHiC5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) Then
                    xForecastLoC5_B = ""
                Else
                    xForecastLoC5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) Then
                    xForecastHiC6_B = ""
                Else
                    xForecastHiC6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")


                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) Then
                    xForecastLoC6_B = ""
                Else
                    xForecastLoC6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")


                End If

                ' These are the last two columns of the row. When they complete, all 49 fields
                ' hold values from this call's Rows(0).
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) Then
                    xForecastHiC7_B = ""
                Else
                    xForecastHiC7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")


                End If

                ' The final DBNull check, for day 7 LoC, ends the field copy. A NULL here gives an
                ' empty xForecastLoC7_B, just as for the other columns.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) Then
                    xForecastLoC7_B = ""
                Else
                    xForecastLoC7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")

                End If

            End If

            ' The connection is already closed after Fill. Close on a closed SqlConnection does
            ' nothing, so this line is reached both with zero rows and after a full copy.
            CN.Close()

        Catch ex As Exception
            ' The connection is closed in the Catch as well. Because Close is harmless on a
            ' connection that is already closed, this works whichever step threw.
            CN.Close()

            ' Only the exception message goes to the console. The stack trace and the exception
            ' type are not written.
            Console.WriteLine(ex.Message)

            'Update Status Log Table.
            xFunctionName = "Get7DaysForecasts_B"
            ' The log value is the message prefixed with "Error: ". For example, a message of
            ' "Timeout expired" is stored as "Error: Timeout expired".
            xValue = "Error: " & ex.Message
            ' The status log gets the function name and that value. The exception is not rethrown,
            ' so the caller continues with fields that may be stale or only partly refreshed.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try
    End Sub

End Class
