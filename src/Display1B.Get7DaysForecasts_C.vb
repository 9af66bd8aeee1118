' Loads a seven-day forecast for one zip code from the WeatherData table and copies it into
' per-day variables that live outside this method. Get7DaysForecasts_C builds a parameterised
' query and fills a DataSet through a SqlDataAdapter. It then reads only the first returned row,
' turning each database NULL into an empty string. The zip comes from xWeatherZipCode3, so that
' variable must be set before the call for the lookup to find the intended row. Failures are
' caught, written to the console and passed to Main.UpdateStatusLog instead of being thrown to the
' caller.
Imports System.IO.File
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

#Region " Weather Forecasts "
    
    ' Variables for 7-day weather forecast in Celsius

#End Region

#Region " Get 7-day weather forecasts "

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only results are the xForecast..._C variables it
    ''' assigns. When no row matches the zip, none of them is touched, so they keep whatever values
    ''' an earlier call left in them.
    ''' </summary>
    Private Sub Get7DaysForecasts_C()
        Dim cn7 As SqlConnection
        Dim connetionString7 As String

        ' Weather forecast in Celsius
        connetionString7 = My.Settings.ixsaVexConnectionString
        ' The connection string comes from the application settings. The connection is only
        ' constructed here and never opened explicitly, because SqlDataAdapter.Fill opens a closed
        ' connection itself and closes it again when it finishes.
        cn7 = New SqlConnection(connetionString7)

        ' Everything from building the adapter to the last field copy sits inside this Try. A
        ' connection failure during Fill, a column name missing from the result or a failed
        ' conversion all land in the same Catch.
        Try

            ' These locals exist only for this call; the adapter and DataSet are rebuilt on every
            ' call, so nothing is cached between runs.
            Dim daForecasts As SqlDataAdapter
            Dim dsForecasts As DataSet
            Dim mySQLForecastsC As String

            ' The query lists 49 columns: seven per day for days 1 to 7 (Day, Wx, HiF, LoF, HiC,
            ' LoC, Icon). Every name here must also appear, spelled the same, in the Item lookups
            ' below. A name that is read but not selected raises an exception at Item and stops
            ' the copying at that point.
            mySQLForecastsC = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, " & _
                              "ForecastHiC1, ForecastLoC1, ForecastIcon1, " & _
                              "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, " & _
                              "ForecastHiC2, ForecastLoC2, ForecastIcon2, " & _
                              "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, " & _
                              "ForecastHiC3, ForecastLoC3, ForecastIcon3, " & _
                              "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, " & _
                              "ForecastHiC4, ForecastLoC4, ForecastIcon4, " & _
                              "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, " & _
                              "ForecastHiC5, ForecastLoC5, ForecastIcon5, " & _
                              "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, " & _
                              "ForecastHiC6, ForecastLoC6, ForecastIcon6, " & _
                              "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, " & _
                              "ForecastHiC7, ForecastLoC7, ForecastIcon7 " & _
                              "FROM WeatherData " & _
                              "WHERE Zip = @Zip"

            ' The adapter wraps the SQL text and the connection in its SelectCommand, which is
            ' where the zip parameter is attached on the next line.
            daForecasts = New SqlDataAdapter(mySQLForecastsC, cn7)
            ' The zip is bound as the @Zip parameter instead of being concatenated into the SQL
            ' text. The two-argument If is the null-coalescing form: when xWeatherZipCode3 is
            ' Nothing, the parameter receives an empty string, so AddWithValue never gets Nothing.
            ' A zip that matches no row simply produces zero rows.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            ' A fresh DataSet on every call means rows from a previous call can never be mixed
            ' into this one.
            dsForecasts = New DataSet
            ' Fill creates a table named daForecasts inside the DataSet. Every later lookup uses
            ' that exact name, so renaming it here means renaming it in all the lookups too.
            daForecasts.Fill(dsForecasts, "daForecasts")
            ' rCount7 counts every matching row, but only row 0 is read below. When several rows
            ' share one zip, the rest are ignored.
            Dim rCount7 As Integer = dsForecasts.Tables("daForecasts").Rows.Count

            ' Zero rows skips the whole copy block. Every variable then keeps its previous value
            ' instead of being cleared.
            If rCount7 <> 0 Then

                ' Read weather data

                ' ForecastDay1
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")) Then
                    ' Every column follows the same pattern: DBNull becomes an empty string, and
                    ' anything else is assigned straight from the row. The IsDBNull check comes
                    ' first because converting DBNull.Value to a String raises an
                    ' InvalidCastException, which would jump to the Catch.
                    xForecastDay1_C = ""
                Else
                    ' Item returns an Object, so this assignment relies on implicit conversion to
                    ' the variable's type. A value that cannot be converted raises an exception
                    ' and ends the copying at this column.
                    xForecastDay1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If

                ' ForecastWx1
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")) Then
                    xForecastWx1_C = ""
                Else
                    xForecastWx1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If

                ' ForecastHiF1
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) Then
                    ' The HiF and LoF columns are copied into variables that also carry the _C
                    ' suffix, like every other field this method writes.
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                ' ForecastLoF1
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                ' ForecastIcon1
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) Then
                    ' The icon column is copied the same way as the text columns. Any mapping from
                    ' this value to an image happens outside this method.
                    xForecastIcon1_C = ""
                Else
                    xForecastIcon1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If

                ' ForecastDay2
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")) Then
                    ' Days 2 to 7 repeat the day-1 blocks column for column. Only the digit in the
                    ' column name and in the variable name changes, so a new column must be added
                    ' in all seven places and in the SELECT list.
                    xForecastDay2_C = ""
                Else
                    xForecastDay2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If

                ' ForecastWx2
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")) Then
                    xForecastWx2_C = ""
                Else
                    xForecastWx2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If

                ' ForecastHiF2
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) Then
                    xForecastHiF2_C = ""
                Else
                    xForecastHiF2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If

                ' ForecastLoF2
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) Then
                    xForecastLoF2_C = ""
                Else
                    xForecastLoF2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If

                ' ForecastIcon2
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) Then
                    xForecastIcon2_C = ""
                Else
                    xForecastIcon2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If

                ' ForecastDay3
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")) Then
                    ' Day 3 follows the same five-column order as days 1 and 2: Day, Wx, HiF, LoF,
                    ' Icon.
                    xForecastDay3_C = ""
                Else
                    xForecastDay3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If

                ' ForecastWx3
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")) Then
                    xForecastWx3_C = ""
                Else
                    xForecastWx3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If

                ' ForecastHiF3
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) Then
                    xForecastHiF3_C = ""
                Else
                    xForecastHiF3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If

                ' ForecastLoF3
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) Then
                    xForecastLoF3_C = ""
                Else
                    xForecastLoF3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If

                ' ForecastIcon3
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) Then
                    xForecastIcon3_C = ""
                Else
                    xForecastIcon3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If

                ' ForecastDay4
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")) Then
                    xForecastDay4_C = ""
                Else
                    xForecastDay4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If

                ' ForecastWx4
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")) Then
                    xForecastWx4_C = ""
                Else
                    xForecastWx4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If

                ' ForecastHiF4
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) Then
                    xForecastHiF4_C = ""
                Else
                    xForecastHiF4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If

                ' ForecastLoF4
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) Then
                    xForecastLoF4_C = ""
                Else
                    xForecastLoF4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If

                ' ForecastIcon4
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) Then
                    xForecastIcon4_C = ""
                Else
                    xForecastIcon4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If

                ' ForecastDay5
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")) Then
                    ' The blocks for day 5 match the earlier days, and each block reads Rows(0)
                    ' again instead of keeping a reference to the row.
                    xForecastDay5_C = ""
                Else
                    xForecastDay5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If

                ' ForecastWx5
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")) Then
                    xForecastWx5_C = ""
                Else
                    xForecastWx5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If

                ' ForecastHiF5
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) Then
                    xForecastHiF5_C = ""
                Else
                    xForecastHiF5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If

                ' ForecastLoF5
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) Then
                    xForecastLoF5_C = ""
                Else
                    xForecastLoF5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If

                ' ForecastIcon5
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) Then
                    xForecastIcon5_C = ""
                Else
                    xForecastIcon5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If

                ' ForecastDay6
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")) Then
                    xForecastDay6_C = ""
                Else
                    xForecastDay6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If

                ' ForecastWx6
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")) Then
                    xForecastWx6_C = ""
                Else
                    xForecastWx6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If

                ' ForecastHiF6
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) Then
                    xForecastHiF6_C = ""
                Else
                    xForecastHiF6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If

                ' ForecastLoF6
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) Then
                    xForecastLoF6_C = ""
                Else
                    xForecastLoF6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If

                ' ForecastIcon6
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) Then
                    xForecastIcon6_C = ""
                Else
                    xForecastIcon6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If

                ' ForecastDay7
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")) Then
                    ' Day 7 is the last day read in the first pass. After it, the code goes back
                    ' to day 1 for the HiC and LoC columns.
                    xForecastDay7_C = ""
                Else
                    xForecastDay7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If

                ' ForecastWx7
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")) Then
                    xForecastWx7_C = ""
                Else
                    xForecastWx7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If

                ' ForecastHiF7
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) Then
                    xForecastHiF7_C = ""
                Else
                    xForecastHiF7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If

                ' ForecastLoF7
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) Then
                    xForecastLoF7_C = ""
                Else
                    xForecastLoF7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If

                ' ForecastIcon7
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) Then
                    xForecastIcon7_C = ""
                Else
                    xForecastIcon7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If

                ' ForecastHiC1
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) Then
                    ' The HiC and LoC pairs for all seven days are read after the other five
                    ' columns of every day. Each assignment stands alone, so this order matters
                    ' only when an exception occurs. Columns read before the failing one keep
                    ' their new values, and later ones keep their old. For example, a missing
                    ' ForecastHiC1 column leaves all 35 earlier fields updated and all 14 HiC/LoC
                    ' fields unchanged.
                    xForecastHiC1_C = ""
                Else
                    xForecastHiC1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                ' ForecastLoC1
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

                ' ForecastHiC2
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) Then
                    xForecastHiC2_C = ""
                Else
                    xForecastHiC2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If

                ' ForecastLoC2
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) Then
                    xForecastLoC2_C = ""
                Else
                    xForecastLoC2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If

                ' ForecastHiC3
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) Then
                    xForecastHiC3_C = ""
                Else
                    xForecastHiC3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If

                ' ForecastLoC3
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) Then
                    xForecastLoC3_C = ""
                Else
                    xForecastLoC3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If

                ' ForecastHiC4
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) Then
                    xForecastHiC4_C = ""
                Else
                    xForecastHiC4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If

                ' ForecastLoC4
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) Then
                    xForecastLoC4_C = ""
                Else
                    xForecastLoC4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If

                ' ForecastHiC5
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) Then
                    xForecastHiC5_C = ""
                Else
                    xForecastHiC5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If

                ' ForecastLoC5
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) Then
                    xForecastLoC5_C = ""
                Else
                    xForecastLoC5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If

                ' ForecastHiC6
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) Then
                    xForecastHiC6_C = ""
                Else
                    xForecastHiC6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If

                ' ForecastLoC6
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) Then
                    xForecastLoC6_C = ""
                Else
                    xForecastLoC6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If

                ' ForecastHiC7
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) Then
                    xForecastHiC7_C = ""
                Else
                    xForecastHiC7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If

                ' ForecastLoC7
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) Then
                    xForecastLoC7_C = ""
                Else
                    ' This is the last of the 49 copies. Reaching the End If below without an
                    ' exception means every variable now reflects row 0 of the current query.
                    xForecastLoC7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If

            End If

            ' On the success path Fill has already closed the connection it opened. Calling Close
            ' on a SqlConnection that is already closed does nothing.
            cn7.Close()
        Catch ex As System.Exception
            cn7.Close()
            ' The message goes to the console first and then to the status log below, so both
            ' outputs carry the same exception text.
            Console.WriteLine(ex.Message)

            ' xFunctionName and xValue are variables outside this method and are overwritten here
            ' before being passed to Main.UpdateStatusLog. For a missing column, the log receives
            ' Get7DaysForecasts_C and "Error: " followed by the exception message.
            xFunctionName = "Get7DaysForecasts_C"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
            ' The exception is not rethrown. The caller continues as if the call had finished
            ' normally, possibly with only part of the forecast variables updated.
            Exit Sub
        End Try
    End Sub

#End Region

End Class
