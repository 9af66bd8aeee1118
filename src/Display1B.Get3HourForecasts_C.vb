' Loads seven three-hour forecast slots for one zip code from the WeatherData table into
' form-level fields ending in _C. The query takes the zip as a parameter, and a SqlDataAdapter
' fills a DataSet table named daForecasts, of which only the first row is read. Each slot's day,
' weather, Fahrenheit, time and icon columns, and the seven Celsius columns after them, are copied
' one by one into their own fields, with database nulls turned into empty strings. If no row
' matches, every field keeps the value it held before the call. Any failure is written to the
' console and passed to Main.UpdateStatusLog under this method's name.
Imports System.Data.SqlClient


Partial Public Class Display1B
    Inherits System.Windows.Forms.Form





#Region "THREE-HOUR FORECASTS"

    ''' <summary>
    ''' Takes no arguments: its input is the zip held in xWeatherZipCode3 and its output is the 42
    ''' _C fields, so callers set the zip before calling and read the fields afterwards.
    ''' </summary>
    Private Sub Get3HourForecasts_C()

        Dim nnConnectionString2 As String
        nnConnectionString2 = My.Settings.ixsaVexConnectionString
        ' The connection is created but never opened here; SqlDataAdapter.Fill opens a closed
        ' connection for the duration of the fill and closes it again, so the fill works without
        ' an explicit Open.
        Dim nnDBConnection2 As New SqlConnection(nnConnectionString2)

        '*** Get the 3-Hour Forecasts data from the WeatherData Table in ixsaVex.mdf

        Try


            ' The adapter and DataSet are locals, so each call starts from an empty DataSet and
            ' nothing from an earlier fill carries over; only the _C fields persist between calls.
            Dim daForecasts As SqlDataAdapter
            Dim dsForecasts As DataSet


            ' Six columns are selected per slot, seven slots in all; every name listed here is
            ' read back by name below, so a name that is dropped here or misspelled below makes
            ' Item throw and sends control to the Catch block.
            Dim nnSQL4 As String = "SELECT " & _
            "Day1, Wx1, TempF1, TempC1, Time1, Icon1, " & _
            "Day2, Wx2, TempF2, TempC2, Time2, Icon2, " & _
            "Day3, Wx3, TempF3, TempC3, Time3, Icon3, " & _
            "Day4, Wx4, TempF4, TempC4, Time4, Icon4, " & _
            "Day5, Wx5, TempF5, TempC5, Time5, Icon5, " & _
            "Day6, Wx6, TempF6, TempC6, Time6, Icon6, " & _
            "Day7, Wx7, TempF7, TempC7, Time7, Icon7 " & _
            "FROM WeatherData WHERE Zip = @Zip"

            daForecasts = New SqlDataAdapter(nnSQL4, nnDBConnection2)
            ' The zip goes in as a parameter rather than being joined into the SQL text. When
            ' xWeatherZipCode3 is Nothing, the If operator substitutes an empty string, so the
            ' parameter always carries a value and the WHERE clause compares Zip against that
            ' value.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            dsForecasts = New DataSet()

            ' The table name given here is the key that every later Tables lookup uses; if the two
            ' names differ, Tables returns Nothing and the first .Rows access throws.
            daForecasts.Fill(dsForecasts, "daForecasts")

            '*** Make sure that the table has rows.


            Dim xLastRow3 As Integer = dsForecasts.Tables("daForecasts").Rows.Count

            ' For an Integer, Nothing is 0, so this branch is taken only when the query returned
            ' no rows, and then no field is assigned. With one or more rows, only Rows(0) is used,
            ' so further rows for the same zip are ignored.
            If xLastRow3 = Nothing Then

                '*** Do nothing

            Else

                '***----- DAY 1

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day1")) Then

                    ' Every column follows the same pattern: DBNull becomes an empty string, and
                    ' any other value is assigned as the raw Item object. For example, a Day1
                    ' stored as NULL gives xDay1_C = "" instead of an invalid-cast error on
                    ' DBNull.
                    xDay1_C = ""

                Else

                    ' The Item result is an Object, so any conversion to the field's declared type
                    ' happens at this assignment, and a failed conversion ends the method in the
                    ' Catch block.
                    xDay1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day1")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx1")) Then

                    xWx1_C = ""

                Else

                    xWx1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx1")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF1")) Then

                    xTempF1_C = ""

                Else

                    xTempF1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF1")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time1")) Then

                    xTime1_C = ""

                Else

                    xTime1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time1")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon1")) Then

                    xIcon1_C = ""

                Else

                    xIcon1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon1")

                End If

                '***----- DAY 2

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day2")) Then

                    ' Slot 2 repeats the slot 1 pattern. Only the numeric suffix shared by the
                    ' column name and the field name ties a column to its field, so the two must
                    ' change together.
                    xDay2_C = ""

                Else

                    xDay2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day2")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx2")) Then

                    xWx2_C = ""

                Else

                    xWx2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx2")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF2")) Then

                    xTempF2_C = ""

                Else

                    xTempF2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF2")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time2")) Then

                    xTime2_C = ""

                Else

                    xTime2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time2")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon2")) Then

                    xIcon2_C = ""

                Else

                    xIcon2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon2")

                End If

                '***----- DAY 3

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day3")) Then

                    ' Slot 3: the same five columns, each with its null check, all read from
                    ' Rows(0).
                    xDay3_C = ""

                Else

                    xDay3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day3")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx3")) Then

                    xWx3_C = ""

                Else

                    xWx3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx3")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF3")) Then

                    xTempF3_C = ""

                Else

                    xTempF3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF3")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time3")) Then

                    xTime3_C = ""

                Else

                    xTime3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time3")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon3")) Then

                    xIcon3_C = ""

                Else

                    xIcon3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon3")

                End If

                '***----- DAY 4

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day4")) Then

                    ' Slot 4: as above; each assignment is independent, so an error here leaves
                    ' slots 1 to 3 already updated.
                    xDay4_C = ""

                Else

                    xDay4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day4")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx4")) Then

                    xWx4_C = ""

                Else

                    xWx4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx4")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF4")) Then

                    xTempF4_C = ""

                Else

                    xTempF4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF4")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time4")) Then

                    xTime4_C = ""

                Else

                    xTime4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time4")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon4")) Then

                    xIcon4_C = ""

                Else

                    xIcon4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon4")

                End If

                '***----- DAY 5

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day5")) Then

                    ' Slot 5: the same pattern, still reading only the first row.
                    xDay5_C = ""

                Else

                    xDay5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day5")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx5")) Then

                    xWx5_C = ""

                Else

                    xWx5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx5")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF5")) Then

                    xTempF5_C = ""

                Else

                    xTempF5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF5")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time5")) Then

                    xTime5_C = ""

                Else

                    xTime5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time5")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon5")) Then

                    xIcon5_C = ""

                Else

                    xIcon5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon5")

                End If

                '***----- DAY 6

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day6")) Then

                    ' Slot 6: the same pattern.
                    xDay6_C = ""

                Else

                    xDay6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day6")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx6")) Then

                    xWx6_C = ""

                Else

                    xWx6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx6")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF6")) Then

                    xTempF6_C = ""

                Else

                    xTempF6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF6")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time6")) Then

                    xTime6_C = ""

                Else

                    xTime6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time6")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon6")) Then

                    xIcon6_C = ""

                Else

                    xIcon6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon6")

                End If

                '***----- DAY 7

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day7")) Then

                    ' Slot 7 is the last slot the query selects; adding an eighth would need new
                    ' columns in the SELECT as well as new blocks here.
                    xDay7_C = ""

                Else

                    xDay7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Day7")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx7")) Then

                    xWx7_C = ""

                Else

                    xWx7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx7")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF7")) Then

                    xTempF7_C = ""

                Else

                    xTempF7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF7")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time7")) Then

                    xTime7_C = ""

                Else

                    xTime7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Time7")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon7")) Then

                    xIcon7_C = ""

                Else

                    xIcon7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon7")

                End If
                '***----- TEMPC

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC1")) Then

                    ' The Celsius columns are read after all seven slots instead of inside each
                    ' slot's block. Order makes no difference to the values, but an exception in
                    ' any earlier column stops all of these from being updated.
                    xTempC1_C = ""

                Else

                    xTempC1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC1")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC2")) Then

                    xTempC2_C = ""

                Else

                    xTempC2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC2")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC3")) Then

                    xTempC3_C = ""

                Else

                    xTempC3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC3")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC4")) Then

                    xTempC4_C = ""

                Else

                    xTempC4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC4")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC5")) Then

                    xTempC5_C = ""

                Else

                    xTempC5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC5")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC6")) Then

                    xTempC6_C = ""

                Else

                    xTempC6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC6")

                End If

                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC7")) Then

                    ' TempC7 is the last column read, so reaching this point means all 42 fields
                    ' now hold values from the same row.
                    xTempC7_C = ""

                Else

                    xTempC7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC7")

                End If

            End If

            ' Reached only when every read succeeded. Fill has already closed the connection it
            ' opened, and Close on a closed SqlConnection does nothing, so this line only makes
            ' sure the connection does not stay open.
            nnDBConnection2.Close()


        Catch nnException As Exception

            nnDBConnection2.Close()         '***  Failed at the Try statement, so close the connection.
            ' Any exception lands here, whether a SQL error from Fill or a lookup or cast error
            ' from Item. Fields assigned before the failing column keep their new values and later
            ' ones keep their old values, so the set can end up partly updated.
            Console.WriteLine(nnException.Message)

            ' xFunctionName and xValue are form-level fields that carry the method name and the
            ' message into Main.UpdateStatusLog; the "Error: " prefix marks the logged text as a
            ' failure of this read.
            xFunctionName = "Get3HourForecasts_C"
            xValue = "Error: " & nnException.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub
#End Region

End Class
