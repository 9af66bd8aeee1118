Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Display
    Inherits System.Windows.Forms.Form

    '
    '
    '
    '
    '
    '
    '
    '
    '
    Private Sub Get7DaysForecasts_A()
        '
        Dim xSQLcn As String = My.Settings.ixsaVexConnectionString
        ' The connection is created before the Try, so an exception from the constructor, such as
        ' one for a malformed connection string, reaches the caller rather than the status log.
        ' Creating it does not open it; that happens inside Fill.
        Dim SQLcn As New SqlClient.SqlConnection(xSQLcn)
        '
        Try
            'Get data for forecasts.
            Dim sSQL_A As [String] = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, " & _
                "ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, " & _
                "ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, " & _
                "ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip"
            ' The query reads the same WeatherData table as Get3HourForecasts_D but selects the
            ' seven-day columns and is keyed by xWeatherZipCode1, so the two loaders can show
            ' forecasts for different zip codes. The query has no ORDER BY, so when duplicates
            ' exist, which row comes first depends on the database.
            Dim daForecasts_A As New SqlDataAdapter(sSQL_A, SQLcn)
            ' A missing zip code is sent as empty text rather than Nothing, because SqlClient
            ' rejects a parameter whose value is Nothing as one that was not supplied.
            daForecasts_A.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            ' A fresh DataSet on each call keeps rows from an earlier call out of this result.
            Dim DsForecasts_A As New DataSet()
            ' Fill opens the connection itself when it is closed and closes it again, so no
            ' explicit Open is needed; an unreachable database or a bad query throws here and goes
            ' to the Catch.
            daForecasts_A.Fill(DsForecasts_A, "daForecasts")
            ' The table name here must match the one given to Fill, or the lookup returns Nothing
            ' and the Rows access throws.
            Dim X_A As Integer = DsForecasts_A.Tables("daForecasts").Rows.Count
            ' With no row for the zip code, every forecast field is set to empty text, so the
            ' screen does not go on showing an older forecast.
            If X_A = 0 Then
                ' Seven fields per day for seven days make 49 assignments here, matching the 49
                ' columns in the SELECT list. Get3HourForecasts_D returns and keeps its old values
                ' in this case, but this loader blanks every field.
                xForecastDay1_A = "" : xForecastWx1_A = "" : xForecastHiF1_A = "" : xForecastLoF1_A = "" : xForecastHiC1_A = "" : xForecastLoC1_A = "" : xForecastIcon1_A = ""
                ' Blanking is done one day per line, seven fields per line, in the same Day, Wx,
                ' HiF, LoF, HiC, LoC, Icon order as the SELECT list.
                xForecastDay2_A = "" : xForecastWx2_A = "" : xForecastHiF2_A = "" : xForecastLoF2_A = "" : xForecastHiC2_A = "" : xForecastLoC2_A = "" : xForecastIcon2_A = ""
                xForecastDay3_A = "" : xForecastWx3_A = "" : xForecastHiF3_A = "" : xForecastLoF3_A = "" : xForecastHiC3_A = "" : xForecastLoC3_A = "" : xForecastIcon3_A = ""
                xForecastDay4_A = "" : xForecastWx4_A = "" : xForecastHiF4_A = "" : xForecastLoF4_A = "" : xForecastHiC4_A = "" : xForecastLoC4_A = "" : xForecastIcon4_A = ""
                xForecastDay5_A = "" : xForecastWx5_A = "" : xForecastHiF5_A = "" : xForecastLoF5_A = "" : xForecastHiC5_A = "" : xForecastLoC5_A = "" : xForecastIcon5_A = ""
                xForecastDay6_A = "" : xForecastWx6_A = "" : xForecastHiF6_A = "" : xForecastLoF6_A = "" : xForecastHiC6_A = "" : xForecastLoC6_A = "" : xForecastIcon6_A = ""
                ' Day 7 is the last line of the blanking. A field left out of these lines would
                ' keep showing its previous value when the zip code has no row.
                xForecastDay7_A = "" : xForecastWx7_A = "" : xForecastHiF7_A = "" : xForecastLoF7_A = "" : xForecastHiC7_A = "" : xForecastLoC7_A = "" : xForecastIcon7_A = ""
            Else
                ' Only the first row is read, so if the table holds more than one row for the same
                ' zip code, the rest are ignored.
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay1")) Then
                    ' Empty text, not Nothing, so display code can use the value without a null
                    ' check.
                    xForecastDay1_A = ""
                Else
                    ' This assignment converts the column's Object to a String at run time, which
                    ' relies on Option Strict being Off; a numeric column becomes its text, so 72
                    ' is stored as "72".
                    xForecastDay1_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay1")
                End If
                ' Day 1 is read in the order Day, Wx, HiF, LoF, Icon. The Celsius pair for every
                ' day is read in a separate block after day 7.
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx1")) Then
                    xForecastWx1_A = ""
                Else
                    ' A value whose column is not text is converted by Visual Basic's conversion
                    ' rules, which can depend on the current culture, so the same row can produce
                    ' different text under different regional settings.
                    xForecastWx1_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx1")
                End If
                ' A column name missing from the result throws ArgumentException mid-way, so the
                ' fields already assigned keep new values while the later ones keep old ones.
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If
                ' The Fahrenheit low is checked independently of the high, so one can be empty
                ' text while the other holds a value.
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If
                ' Icon1 is copied as text like every other column, and nothing here checks its
                ' contents.
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon1")) Then
                    xForecastIcon1_A = ""
                Else
                    xForecastIcon1_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon1")
                End If
                '
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay2")) Then
                    ' Day 2 follows the same null-to-empty rule as day 1.
                    xForecastDay2_A = ""
                Else
                    xForecastDay2_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay2")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx2")) Then
                    xForecastWx2_A = ""
                Else
                    xForecastWx2_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx2")
                End If
                ' The table is looked up by name for every column, so renaming "daForecasts" in
                ' the Fill call means changing each of these lookups too.
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF2")) Then
                    xForecastHiF2_A = ""
                Else
                    xForecastHiF2_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF2")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF2")) Then
                    xForecastLoF2_A = ""
                Else
                    xForecastLoF2_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF2")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon2")) Then
                    xForecastIcon2_A = ""
                Else
                    xForecastIcon2_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon2")
                End If
                '
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay3")) Then
                    ' Day 3, same rule.
                    xForecastDay3_A = ""
                Else
                    xForecastDay3_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay3")
                End If
                ' Each day repeats the same five blocks, with only the digit in the column and
                ' field names changing. A misspelled column name throws and stops the load at that
                ' point.
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx3")) Then
                    xForecastWx3_A = ""
                Else
                    xForecastWx3_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx3")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF3")) Then
                    xForecastHiF3_A = ""
                Else
                    xForecastHiF3_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF3")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF3")) Then
                    xForecastLoF3_A = ""
                Else
                    xForecastLoF3_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF3")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon3")) Then
                    xForecastIcon3_A = ""
                Else
                    xForecastIcon3_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon3")
                End If
                '
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay4")) Then
                    ' Day 4, same rule.
                    xForecastDay4_A = ""
                Else
                    xForecastDay4_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay4")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx4")) Then
                    xForecastWx4_A = ""
                Else
                    xForecastWx4_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx4")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF4")) Then
                    xForecastHiF4_A = ""
                Else
                    xForecastHiF4_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF4")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF4")) Then
                    xForecastLoF4_A = ""
                Else
                    xForecastLoF4_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF4")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon4")) Then
                    xForecastIcon4_A = ""
                Else
                    xForecastIcon4_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon4")
                End If
                '
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay5")) Then
                    ' Day 5, same rule.
                    xForecastDay5_A = ""
                Else
                    ' Adding a column to a day means adding it to the SELECT list, to the blanking
                    ' lines above and as a new If block here. If the blanking line is left out,
                    ' the field stays stale when there is no row. If the SELECT entry is left out,
                    ' the read throws.
                    xForecastDay5_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay5")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx5")) Then
                    xForecastWx5_A = ""
                Else
                    xForecastWx5_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx5")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF5")) Then
                    xForecastHiF5_A = ""
                Else
                    xForecastHiF5_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF5")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF5")) Then
                    xForecastLoF5_A = ""
                Else
                    xForecastLoF5_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF5")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon5")) Then
                    xForecastIcon5_A = ""
                Else
                    xForecastIcon5_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon5")
                End If

                '
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay6")) Then
                    ' Day 6, same rule.
                    xForecastDay6_A = ""
                Else
                    xForecastDay6_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay6")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx6")) Then
                    xForecastWx6_A = ""
                Else
                    xForecastWx6_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx6")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF6")) Then
                    xForecastHiF6_A = ""
                Else
                    xForecastHiF6_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF6")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF6")) Then
                    xForecastLoF6_A = ""
                Else
                    xForecastLoF6_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF6")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon6")) Then
                    xForecastIcon6_A = ""
                Else
                    xForecastIcon6_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon6")
                End If
                '
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay7")) Then
                    ' Day 7, same rule.
                    xForecastDay7_A = ""
                Else
                    ' Day 7 is the last day read in this block. There is no loop, so the number of
                    ' days is fixed by the columns written out here.
                    xForecastDay7_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastDay7")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx7")) Then
                    xForecastWx7_A = ""
                Else
                    xForecastWx7_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastWx7")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF7")) Then
                    xForecastHiF7_A = ""
                Else
                    xForecastHiF7_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiF7")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF7")) Then
                    xForecastLoF7_A = ""
                Else
                    xForecastLoF7_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoF7")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon7")) Then
                    xForecastIcon7_A = ""
                Else
                    xForecastIcon7_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastIcon7")
                End If
                '
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    ' The Celsius highs and lows for all seven days are read last. None of them
                    ' depends on another field, so the order only decides which fields are already
                    ' updated if a read throws.
                    xForecastHiC1_A = ""
                Else
                    ' Worked example: if ForecastHiC1 holds 22 and ForecastLoC1 is NULL,
                    ' xForecastHiC1_A becomes "22" and xForecastLoC1_A becomes empty text.
                    xForecastHiC1_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC2")) Then
                    xForecastHiC2_A = ""
                Else
                    xForecastHiC2_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC2")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC2")) Then
                    xForecastLoC2_A = ""
                Else
                    xForecastLoC2_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC2")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC3")) Then
                    xForecastHiC3_A = ""
                Else
                    xForecastHiC3_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC3")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC3")) Then
                    xForecastLoC3_A = ""
                Else
                    xForecastLoC3_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC3")
                End If
                ' The pattern continues as one HiC, LoC pair per day through day 7.
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC4")) Then
                    xForecastHiC4_A = ""
                Else
                    xForecastHiC4_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC4")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC4")) Then
                    xForecastLoC4_A = ""
                Else
                    xForecastLoC4_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC4")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC5")) Then
                    xForecastHiC5_A = ""
                Else
                    xForecastHiC5_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC5")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC5")) Then
                    xForecastLoC5_A = ""
                Else
                    xForecastLoC5_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC5")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC6")) Then
                    xForecastHiC6_A = ""
                Else
                    xForecastHiC6_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC6")
                End If
                ' Each day's low follows its high, so if the ForecastLoC6 read throws,
                ' xForecastHiC6_A has already been updated.
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC6")) Then
                    xForecastLoC6_A = ""
                Else
                    xForecastLoC6_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC6")
                End If
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC7")) Then
                    xForecastHiC7_A = ""
                Else
                    xForecastHiC7_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastHiC7")
                End If
                ' ForecastLoC7 is the final column read, so an exception anywhere earlier leaves
                ' at least this field at its previous value.
                If IsDBNull(DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC7")) Then
                    xForecastLoC7_A = ""
                Else
                    ' After this block, each of the 49 fields holds text, either a converted value
                    ' or empty text.
                    xForecastLoC7_A = DsForecasts_A.Tables("daForecasts").Rows(0)("ForecastLoC7")
                End If
                '
            End If
            ' On this path Fill has already closed the connection it opened, so this Close finds
            ' it closed and does nothing.
            SQLcn.Close()
        Catch ex As Exception
            ' Close on a connection that is already closed does nothing, so it is called on both
            ' paths without checking the state.
            SQLcn.Close()
            ' The message goes both to the console and, below, to the main window's status log;
            ' the error is not rethrown, so callers cannot tell a failed load from a successful
            ' one.
            Console.WriteLine(ex.Message)
            ' These shared fields are overwritten on every failure and only carry the function
            ' name and message to the status log.
            xFunctionName = "Get7DaysForecasts_A"
            ' Only exceptions reach here, so every entry this method writes to the log starts with
            ' "Error: ".
            xValue = "Error: " & ex.Message
            ' The load is not retried. Until the next call, the fields keep whatever the method
            ' assigned before the exception, alongside their older values.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    '
End Class
