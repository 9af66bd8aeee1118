' Loads seven forecast slots for one zip code from the WeatherData table and copies them into
' class-level fields. Get3HourForecasts_D runs a parameterized SELECT keyed on xWeatherZipCode4
' and fills a DataSet through a SqlDataAdapter. It then maps each of the 42 columns of the first
' returned row onto a matching x..._D field, turning database NULLs into empty strings. The method
' returns nothing, so callers must run it before reading those fields. Option Strict Off is what
' lets the Object values read from the row go straight into the fields, with conversion done at
' run time.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports ThemedWizard

Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

    '***************************************************************************
    '*                         GLOBAL STORAGE LOCATIONS                        *
    '***************************************************************************

    Private Sub Get3HourForecasts_D()
        'Purpose: To obtain the 3 hour forecasts for the specified location and display
        'them in the DemoDisplay Main Page

        'Process: Fetch the records from the database 

        '***************************************************************************
        '*                 LINK TO THE LOCAL DATABASE (RETAINED)                   *
        '***************************************************************************
        Dim daConnectionString As String
        ' Declared outside the Try so that the Catch block can still reach the connection and
        ' close it.
        Dim daConnection As System.Data.SqlClient.SqlConnection
        ' The connection string comes from application settings, so changing that setting points
        ' this query at a different database without touching the code.
        daConnectionString = My.Settings.ixsaVexConnectionString
        ' Constructing the connection does not open it. The adapter's Fill call below opens a
        ' closed connection itself and returns it to the closed state afterwards.
        daConnection = New System.Data.SqlClient.SqlConnection(daConnectionString)

        'Fetch 3 hour forecast record for the specified location zip code
        Try
            ' Every column name here must match a name read with Item below. If a column is
            ' missing from the table, Fill throws. If a name is read below but left out of this
            ' list, Item throws an ArgumentException. Both cases end in the Catch block.
            Dim daSQLSelect As String = _
            "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, " & _
                    "Day2, Wx2, TempF2, TempC2, Time2, Icon2, " & _
                    "Day3, Wx3, TempF3, TempC3, Time3, Icon3, " & _
                    "Day4, Wx4, TempF4, TempC4, Time4, Icon4, " & _
                    "Day5, Wx5, TempF5, TempC5, Time5, Icon5, " & _
                    "Day6, Wx6, TempF6, TempC6, Time6, Icon6, " & _
                    "Day7, Wx7, TempF7, TempC7, Time7, Icon7 " & _
             "FROM WeatherData WHERE Zip = @Zip"
            ' Despite its name, daCommand is a SqlDataAdapter. Its SelectCommand holds the query
            ' text above and the connection.
            Dim daCommand As New System.Data.SqlClient.SqlDataAdapter(daSQLSelect, daConnection)
            ' A Nothing zip code is replaced by an empty string, so AddWithValue always receives a
            ' String. The zip is sent as a parameter value rather than spliced into the SQL text,
            ' so its contents cannot change the query.
            daCommand.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            Dim daDataSet As New System.Data.DataSet()
            ' Fill opens the connection, runs the query and loads the results into a new table
            ' named "daForecasts" inside daDataSet. That table name is what the lookups below
            ' depend on.
            daCommand.Fill(daDataSet, "daForecasts")
            Dim xLocationCount As Integer
            ' This count is the number of WeatherData rows whose Zip equals the parameter. It may
            ' be zero, one or more.
            xLocationCount = daDataSet.Tables("daForecasts").Rows.Count
            ' With zero rows, the whole copy block is skipped. Every x..._D field then keeps
            ' whatever value an earlier call left in it; nothing is cleared.
            If xLocationCount <> 0 Then
                ' Only Rows(0) is read. If several rows share the zip, the query has no ORDER BY,
                ' so which one lands first depends on the order the server returns them. Each
                ' column follows the same pattern: a database NULL becomes "", anything else is
                ' assigned as-is.
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Day1")) Then
                    xDay1_D = ""
                Else
                    ' Under Option Strict Off this Object-to-field assignment converts at run
                    ' time. If the stored value cannot convert to the field's type, an
                    ' InvalidCastException jumps to the Catch block, leaving earlier fields
                    ' updated and later ones unchanged.
                    xDay1_D = daDataSet.Tables("daForecasts").Rows(0).Item("Day1")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Wx1")) Then
                    xWx1_D = ""
                Else
                    xWx1_D = daDataSet.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempF1")) Then
                    xTempF1_D = ""
                Else
                    xTempF1_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Time1")) Then
                    xTime1_D = ""
                Else
                    xTime1_D = daDataSet.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Icon1")) Then
                    xIcon1_D = ""
                Else
                    xIcon1_D = daDataSet.Tables("daForecasts").Rows(0).Item("Icon1")
                End If

                ' Slot 2 repeats the slot 1 pattern for Day, Wx, TempF, Time and Icon. Each
                ' assignment is independent, so a NULL in one column affects only its own field.
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Day2")) Then
                    xDay2_D = ""
                Else
                    xDay2_D = daDataSet.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Wx2")) Then
                    xWx2_D = ""
                Else
                    xWx2_D = daDataSet.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempF2")) Then
                    xTempF2_D = ""
                Else
                    xTempF2_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Time2")) Then
                    xTime2_D = ""
                Else
                    xTime2_D = daDataSet.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Icon2")) Then
                    xIcon2_D = ""
                Else
                    xIcon2_D = daDataSet.Tables("daForecasts").Rows(0).Item("Icon2")
                End If

                ' Slot 3 fields are filled the same way. For example, a row with Wx3 NULL and Day3
                ' present gives xWx3_D = "" while xDay3_D receives the stored value.
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Day3")) Then
                    xDay3_D = ""
                Else
                    xDay3_D = daDataSet.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Wx3")) Then
                    xWx3_D = ""
                Else
                    xWx3_D = daDataSet.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempF3")) Then
                    xTempF3_D = ""
                Else
                    xTempF3_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Time3")) Then
                    xTime3_D = ""
                Else
                    xTime3_D = daDataSet.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Icon3")) Then
                    xIcon3_D = ""
                Else
                    xIcon3_D = daDataSet.Tables("daForecasts").Rows(0).Item("Icon3")
                End If

                ' Slot 4 follows the same NULL-to-empty rule.
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Day4")) Then
                    xDay4_D = ""
                Else
                    xDay4_D = daDataSet.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Wx4")) Then
                    xWx4_D = ""
                Else
                    xWx4_D = daDataSet.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempF4")) Then
                    xTempF4_D = ""
                Else
                    xTempF4_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Time4")) Then
                    xTime4_D = ""
                Else
                    xTime4_D = daDataSet.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Icon4")) Then
                    xIcon4_D = ""
                Else
                    xIcon4_D = daDataSet.Tables("daForecasts").Rows(0).Item("Icon4")
                End If

                ' Slot 5 follows the same NULL-to-empty rule.
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Day5")) Then
                    xDay5_D = ""
                Else
                    xDay5_D = daDataSet.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Wx5")) Then
                    xWx5_D = ""
                Else
                    xWx5_D = daDataSet.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempF5")) Then
                    xTempF5_D = ""
                Else
                    xTempF5_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Time5")) Then
                    xTime5_D = ""
                Else
                    xTime5_D = daDataSet.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Icon5")) Then
                    xIcon5_D = ""
                Else
                    xIcon5_D = daDataSet.Tables("daForecasts").Rows(0).Item("Icon5")
                End If

                ' Slot 6 follows the same NULL-to-empty rule.
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Day6")) Then
                    xDay6_D = ""
                Else
                    xDay6_D = daDataSet.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Wx6")) Then
                    xWx6_D = ""
                Else
                    xWx6_D = daDataSet.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempF6")) Then
                    xTempF6_D = ""
                Else
                    xTempF6_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Time6")) Then
                    xTime6_D = ""
                Else
                    xTime6_D = daDataSet.Tables("daForecasts").Rows(0).Item("Time6")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Icon6")) Then
                    xIcon6_D = ""
                Else
                    xIcon6_D = daDataSet.Tables("daForecasts").Rows(0).Item("Icon6")
                End If

                ' Slot 7 is the last forecast slot the query selects. Any later slot would need
                ' new columns in the SELECT and matching fields.
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Day7")) Then
                    xDay7_D = ""
                Else
                    xDay7_D = daDataSet.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Wx7")) Then
                    xWx7_D = ""
                Else
                    xWx7_D = daDataSet.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempF7")) Then
                    xTempF7_D = ""
                Else
                    xTempF7_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Time7")) Then
                    xTime7_D = ""
                Else
                    xTime7_D = daDataSet.Tables("daForecasts").Rows(0).Item("Time7")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("Icon7")) Then
                    xIcon7_D = ""
                Else
                    xIcon7_D = daDataSet.Tables("daForecasts").Rows(0).Item("Icon7")
                End If

                ' The Celsius values for all seven slots are read after the other columns rather
                ' than alongside them. Because each field is set independently, this order only
                ' matters when an exception stops the block partway: fields assigned before the
                ' failure keep their new values.
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempC1")) Then
                    xTempC1_D = ""
                Else
                    xTempC1_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempC2")) Then
                    xTempC2_D = ""
                Else
                    xTempC2_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempC3")) Then
                    xTempC3_D = ""
                Else
                    xTempC3_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempC4")) Then
                    xTempC4_D = ""
                Else
                    xTempC4_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempC5")) Then
                    xTempC5_D = ""
                Else
                    xTempC5_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempC6")) Then
                    xTempC6_D = ""
                Else
                    xTempC6_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                If IsDBNull(daDataSet.Tables("daForecasts").Rows(0).Item("TempC7")) Then
                    xTempC7_D = ""
                Else
                    xTempC7_D = daDataSet.Tables("daForecasts").Rows(0).Item("TempC7")
                End If
            End If
            ' Fill has already returned the connection to the closed state. Calling Close on a
            ' closed SqlConnection has no effect, so this line is harmless when the query
            ' succeeds.
            daConnection.Close()
        Catch ex As Exception
            ' This closes the connection in case the failure happened while it was open. Like the
            ' call above, it does nothing if the connection is already closed.
            daConnection.Close()
            ' The message goes to the console, which is only visible when one is attached. The
            ' status log call below is the lasting record.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are class-level fields shared with other code in
            ' DemoDisplay. Here they are overwritten to carry this method's name and the error
            ' text to the log.
            xFunctionName = "Get3HourForecasts_D"
            xValue = "Error: " & ex.Message
            ' The exception is not rethrown, so the caller returns normally. A failure is told
            ' apart from a zip with no matching row only through this status log entry.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class 'DemoDisplay
