Option Strict Off
Option Explicit On

Imports System.Data.SqlClient


Partial Public Class Display
    Inherits System.Windows.Forms.Form

#Region "Class Level Variables for the Weather Forecast Feature"

#End Region


#Region "Common Functions"

    ''' <summary>
    ''' Loads the seven-day forecast for xWeatherZipCode3 into the class-level day, conditions,
    ''' Fahrenheit, Celsius and icon fields. Each field becomes "" when its column is NULL. Errors
    ''' are logged rather than thrown, so callers always continue with whatever values the fields
    ''' hold.
    ''' </summary>
    Private Sub Get7DaysForecasts_C()

        ' Declared outside the Try so the Catch block below can close the same connection object.
        Dim xConnection As SqlClient.SqlConnection
        ' Holds the connection string only long enough to build the connection.
        Dim xConnectionString As String

        ' Read from the application settings on each call. Get7DaysForecasts_B reads the same
        ' setting, so both loaders query the same database unless the setting changes between
        ' calls.
        xConnectionString = My.Settings.ixsaVexConnectionString
        ' The constructor runs before the Try, so an exception it raises, such as one from a
        ' malformed connection string, goes to the caller and is not written to the status log.
        ' Constructing the object does not open a connection.
        xConnection = New SqlClient.SqlConnection(xConnectionString)

        ' From here to the Catch, any exception ends the sequence at that point. The method then
        ' logs it and returns normally, so the caller continues without knowing whether the reads
        ' finished.
        Try

            ' The query text is the same on every call. Only the value bound to @Zip changes
            ' between calls.
            Dim xSQLString As String
            ' Every column named in an Item lookup below must appear in this list. A name missing
            ' here throws ArgumentException at that lookup, which the Catch logs after some fields
            ' are already set.
            xSQLString = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, " & _
                                       "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, " & _
                                       "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, " & _
                                       "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, " & _
                                       "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, " & _
                                       "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, " & _
                                       "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 " & _
                                       "FROM WeatherData WHERE Zip = @Zip"
            ' The zip goes in as a parameter rather than being joined into the SQL text, so its
            ' characters cannot change the query.
            Dim xDataAdapter As New SqlClient.SqlDataAdapter(xSQLString, xConnection)
            ' A Nothing zip is sent as "" so the parameter always carries a value. The query then
            ' matches only rows whose Zip is empty text.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            ' Created empty on each call, so rows from an earlier call cannot mix in. It is
            ' dropped when the method returns.
            Dim xDataSet As New DataSet

            ' Fill opens the connection itself when it is closed and closes it again afterwards.
            ' The table name given here must match every Tables("daForecasts") lookup below,
            ' because an unknown name returns Nothing and the next access throws.
            xDataAdapter.Fill(xDataSet, "daForecasts")

            ' Int32 is the same type as Integer. Here i holds only the row count and is not a loop
            ' index.
            Dim i As Int32
            ' Row count of the filled table. Zero means no WeatherData row has this Zip.
            i = xDataSet.Tables("daForecasts").Rows.Count

            ' No matching row sets every forecast field to "", so no older forecast stays.
            If i = 0 Then
                ' One line per day, each clearing that day's seven fields. Day 1's line covers the
                ' same seven fields the read branch sets for day 1: five in the first pass and two
                ' in the Celsius pass.
                xForecastDay1_C = "" : xForecastWx1_C = "" : xForecastHiF1_C = "" : xForecastLoF1_C = "" : xForecastHiC1_C = "" : xForecastLoC1_C = "" : xForecastIcon1_C = ""
                xForecastDay2_C = "" : xForecastWx2_C = "" : xForecastHiF2_C = "" : xForecastLoF2_C = "" : xForecastHiC2_C = "" : xForecastLoC2_C = "" : xForecastIcon2_C = ""
                xForecastDay3_C = "" : xForecastWx3_C = "" : xForecastHiF3_C = "" : xForecastLoF3_C = "" : xForecastHiC3_C = "" : xForecastLoC3_C = "" : xForecastIcon3_C = ""
                xForecastDay4_C = "" : xForecastWx4_C = "" : xForecastHiF4_C = "" : xForecastLoF4_C = "" : xForecastHiC4_C = "" : xForecastLoC4_C = "" : xForecastIcon4_C = ""
                xForecastDay5_C = "" : xForecastWx5_C = "" : xForecastHiF5_C = "" : xForecastLoF5_C = "" : xForecastHiC5_C = "" : xForecastLoC5_C = "" : xForecastIcon5_C = ""
                xForecastDay6_C = "" : xForecastWx6_C = "" : xForecastHiF6_C = "" : xForecastLoF6_C = "" : xForecastHiC6_C = "" : xForecastLoC6_C = "" : xForecastIcon6_C = ""
                ' With day 7 cleared, all 49 fields are "", matching the set the read branch
                ' assigns. A new forecast field needs a clearing entry here as well as a read
                ' block.
                xForecastDay7_C = "" : xForecastWx7_C = "" : xForecastHiF7_C = "" : xForecastLoF7_C = "" : xForecastHiC7_C = "" : xForecastLoC7_C = "" : xForecastIcon7_C = ""
            Else

                '99999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay1")) = True Then
                    ' A NULL day name for day 1 gives "". A missing row also leaves "", so a
                    ' caller testing this field for "" cannot tell which case occurred.
                    xForecastDay1_C = ""
                Else
                    ' Option Strict Off lets this late-bound Object be converted to String on
                    ' assignment. A numeric column holding 72 becomes "72". A DBNull would throw
                    ' InvalidCastException, which is why every read is guarded by IsDBNull first.
                    xForecastDay1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If

                ' Every read repeats the full path of Tables, Rows(0) and Item, once in the test
                ' and again in the assignment. A changed table name must be edited in both places
                ' in each of the 49 blocks.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx1")) = True Then
                    xForecastWx1_C = ""
                Else
                    xForecastWx1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If

                ' Fahrenheit high for day 1. A stored 68 gives "68". The Celsius high for the same
                ' day is read later from its own column and is not derived from this one.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                ' Fahrenheit low for day 1, copied as given with no check against the high.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                ' Icon value for day 1, copied as text with no check of its content. It is the
                ' last of the five day 1 fields in this pass.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) = True Then
                    xForecastIcon1_C = ""
                Else
                    xForecastIcon1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If

                '99999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay2")) = True Then
                    ' Day 2 uses the same five reads with the digit 2. Column and field digits
                    ' must match: reading ForecastWx3 into xForecastWx2_C would compile and run,
                    ' giving day 2 the wrong conditions.
                    xForecastDay2_C = ""
                Else
                    xForecastDay2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx2")) = True Then
                    xForecastWx2_C = ""
                Else
                    xForecastWx2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If

                ' Fahrenheit high for day 2. A decimal such as 71.5 in a numeric column is
                ' converted using the current culture, so the text may show a comma instead of a
                ' point.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) = True Then
                    xForecastHiF2_C = ""
                Else
                    xForecastHiF2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) = True Then
                    xForecastLoF2_C = ""
                Else
                    xForecastLoF2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) = True Then
                    xForecastIcon2_C = ""
                Else
                    xForecastIcon2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If

                '99999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay3")) = True Then
                    ' Day 3. If ForecastWx3 were NULL and ForecastHiF3 were 81, day 3 would hold
                    ' "" for conditions and "81" for the high, so one day can mix blanks and
                    ' values.
                    xForecastDay3_C = ""
                Else
                    xForecastDay3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx3")) = True Then
                    xForecastWx3_C = ""
                Else
                    xForecastWx3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) = True Then
                    xForecastHiF3_C = ""
                Else
                    xForecastHiF3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) = True Then
                    xForecastLoF3_C = ""
                Else
                    xForecastLoF3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) = True Then
                    xForecastIcon3_C = ""
                Else
                    xForecastIcon3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If

                '99999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay4")) = True Then
                    ' Day 4. The row index stays 0 for every day, since the seven days are columns
                    ' of one WeatherData row, not separate rows.
                    xForecastDay4_C = ""
                Else
                    xForecastDay4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx4")) = True Then
                    xForecastWx4_C = ""
                Else
                    xForecastWx4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) = True Then
                    xForecastHiF4_C = ""
                Else
                    xForecastHiF4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) = True Then
                    xForecastLoF4_C = ""
                Else
                    xForecastLoF4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) = True Then
                    xForecastIcon4_C = ""
                Else
                    xForecastIcon4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If

                '99999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay5")) = True Then
                    ' Day 5. If several rows shared this Zip, only row 0 would be read. The query
                    ' has no ORDER BY, so which row comes first is not fixed.
                    xForecastDay5_C = ""
                Else
                    xForecastDay5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx5")) = True Then
                    xForecastWx5_C = ""
                Else
                    xForecastWx5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) = True Then
                    xForecastHiF5_C = ""
                Else
                    xForecastHiF5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) = True Then
                    xForecastLoF5_C = ""
                Else
                    xForecastLoF5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) = True Then
                    xForecastIcon5_C = ""
                Else
                    xForecastIcon5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If

                '99999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay6")) = True Then
                    ' Day 6. Each assignment replaces the field outright, so an old value survives
                    ' only if an exception stops the reads before this block.
                    xForecastDay6_C = ""
                Else
                    xForecastDay6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx6")) = True Then
                    xForecastWx6_C = ""
                Else
                    xForecastWx6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) = True Then
                    xForecastHiF6_C = ""
                Else
                    xForecastHiF6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) = True Then
                    xForecastLoF6_C = ""
                Else
                    xForecastLoF6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) = True Then
                    xForecastIcon6_C = ""
                Else
                    xForecastIcon6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If

                '99999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay7")) = True Then
                    ' Day 7 is the last day the query selects. A further day would need new
                    ' columns in the SELECT list, new fields, a read block here and a clearing
                    ' line in the no-row branch.
                    xForecastDay7_C = ""
                Else
                    xForecastDay7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx7")) = True Then
                    xForecastWx7_C = ""
                Else
                    xForecastWx7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) = True Then
                    xForecastHiF7_C = ""
                Else
                    xForecastHiF7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) = True Then
                    xForecastLoF7_C = ""
                Else
                    xForecastLoF7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) = True Then
                    xForecastIcon7_C = ""
                Else
                    xForecastIcon7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If

                ' Celsius values are read in a second pass after all seven days of Fahrenheit and
                ' icon data. They follow the same NULL-to-empty rule, and the order of reads does
                ' not affect the result.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                    ' First Celsius read. An exception in any of the 35 reads above leaves all 14
                    ' Celsius fields holding their previous values.
                    xForecastHiC1_C = ""
                Else
                    xForecastHiC1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) = True Then
                    ' Celsius high for day 2. A stored -3 becomes "-3", since the sign passes
                    ' through the conversion to text.
                    xForecastHiC2_C = ""
                Else
                    xForecastHiC2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) = True Then
                    xForecastLoC2_C = ""
                Else
                    xForecastLoC2_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) = True Then
                    xForecastHiC3_C = ""
                Else
                    xForecastHiC3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) = True Then
                    xForecastLoC3_C = ""
                Else
                    xForecastLoC3_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) = True Then
                    xForecastHiC4_C = ""
                Else
                    xForecastHiC4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) = True Then
                    xForecastLoC4_C = ""
                Else
                    xForecastLoC4_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) = True Then
                    xForecastHiC5_C = ""
                Else
                    xForecastHiC5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) = True Then
                    xForecastLoC5_C = ""
                Else
                    xForecastLoC5_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) = True Then
                    xForecastHiC6_C = ""
                Else
                    xForecastHiC6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) = True Then
                    xForecastLoC6_C = ""
                Else
                    xForecastLoC6_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If

                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) = True Then
                    xForecastHiC7_C = ""
                Else
                    xForecastHiC7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If

                ' Last of the 49 reads. Once it completes, every _C field reflects row 0 for the
                ' current zip, and the Close below runs.
                If IsDBNull(xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) = True Then
                    xForecastLoC7_C = ""
                Else
                    ' The Celsius high and low for a day are separate columns. Nothing here checks
                    ' that they agree with the Fahrenheit pair for the same day.
                    xForecastLoC7_C = xDataSet.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If

            End If

            ' Close on a connection that is already closed does nothing, so this is harmless after
            ' Fill has closed it.
            xConnection.Close()

        Catch ex As Exception

            ' An exception partway through the reads leaves the fields assigned before it updated
            ' and the rest at their old values. For example, a failure at ForecastWx3 keeps the
            ' new day 1 and day 2 values alongside the old day 3 to 7 values.
            xConnection.Close()

            ' The message goes to the console and to the status log. Only ex.Message is kept, not
            ' the stack trace.
            Console.WriteLine(ex.Message)

            ' These shared fields are overwritten on every logged error, so they hold only the
            ' last function name and message passed to the log.
            xFunctionName = "Get7DaysForecasts_C"
            ' The text comes from ex.Message alone. A lookup of a column missing from the result,
            ' for example, carries the DataRow ArgumentException text rather than a SQL Server
            ' message.
            xValue = "Error: " & ex.Message
            ' Main.UpdateStatusLog receives the function name and an "Error: " prefixed message,
            ' so a log entry from here reads like "Error: Invalid column name ...".
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub


#End Region


End Class
