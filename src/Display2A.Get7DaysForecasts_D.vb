' Reads one row of seven-day forecast data for a single zip code from the WeatherData table and
' copies its columns into fields of the partial Display2A form. The query is parameterized on the
' zip and filled into a DataSet through a SqlDataAdapter, and only the first returned row is read.
' Each column is checked for DBNull and replaced with an empty string, so each _D field ends up
' with either the stored value or "". Errors are written to the console and passed to
' Main.UpdateStatusLog rather than rethrown, so the caller sees no exception and has only the
' field contents to go on.
Imports AxWMPLib
Imports WMPLib
Imports AxShockwaveFlashObjects


Imports System.Data
Imports System.Data.SqlClient


Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    ' Used for DISPLAY

    '************************************************************************************************************************
    '***** BEGIN: Get7DaysForecasts_D *****
    '************************************************************************************************************************        
    Private Sub Get7DaysForecasts_D()

        ' Loads the seven-day forecast for xWeatherZipCode4 into the _D fields, five text values
        ' per day plus two Celsius values.
        Dim MyConString As String = My.Settings.ixsaVexConnectionString

        ' The connection is never opened explicitly: SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when it finishes, so in the normal path the Close calls below
        ' find it already closed.
        Dim MyCon As SqlConnection = _
        New SqlConnection(MyConString)

        ' Everything from building the query to copying values sits in one Try, so an error
        ' partway through the assignments leaves the fields already written updated and the rest
        ' holding whatever they had before this call.
        Try

            Dim SQL As String

            ' The columns come as seven groups of seven in day order: day, weather text,
            ' Fahrenheit high and low, Celsius high and low, and icon. Every column named here
            ' must exist in WeatherData, or Fill throws and no field is changed.
            SQL = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1," _
            & " ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2," _
            & " ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3," _
            & " ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4," _
            & " ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5," _
            & " ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6," _
            & " ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7" _
            & " FROM WeatherData" _
            & " WHERE Zip = @Zip"

            ' A new DataSet is created on each call, so rows from an earlier call cannot carry
            ' over into this one.
            Dim ds As New DataSet
            Dim da As New SqlDataAdapter(SQL, MyCon)
            ' The zip is passed as a parameter, not concatenated into the SQL text. When
            ' xWeatherZipCode4 is Nothing, the If operator substitutes "", and the query then
            ' matches only rows whose Zip equals the empty string.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            ' The result table is named daForecasts, and every later lookup uses that name, so
            ' renaming it here means changing each Tables("daForecasts") reference below.
            da.Fill(ds, "daForecasts")

            Dim Ctr2 As Integer

            ' Ctr2 holds the number of matched rows. Only zero versus nonzero matters below.
            Ctr2 = ds.Tables("daForecasts").Rows.Count

            ' With no matching row nothing is assigned, so every _D field keeps its value from a
            ' previous call, or its initial value, rather than being cleared. If several rows
            ' share the zip, only Rows(0) is read, and because the query has no ORDER BY, which
            ' row that is depends on the order the database returns.
            If Ctr2 <> 0 Then

                ' Every column uses the same pattern: DBNull becomes "", and any other value is
                ' assigned as it stands. For example, a NULL ForecastHiF3 gives xForecastHiF3_D =
                ' "", while a stored 41 in ForecastLoF3 gives xForecastLoF3_D the value 41
                ' converted to that field's type.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastDay1")) = True Then
                    xForecastDay1_D = ""
                Else
                    ' Item returns an Object, so any conversion to the field's type happens
                    ' implicitly at this assignment. A value that cannot convert throws here and
                    ' goes to the Catch, leaving the remaining fields unchanged.
                    xForecastDay1_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastDay1"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastWx1")) = True Then
                    xForecastWx1_D = ""
                Else
                    xForecastWx1_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastWx1"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                    xForecastHiF1_D = ""
                Else
                    xForecastHiF1_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiF1"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoF1"))
                End If

                ' Icon columns are copied the same way as the text columns. An empty icon value
                ' and a NULL one both end up as "", so later code cannot tell them apart.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) = True Then
                    xForecastIcon1_D = ""
                Else
                    xForecastIcon1_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastIcon1"))
                End If

                ' Day 2 repeats the day 1 sequence of day, weather text, Fahrenheit high and low,
                ' then icon. The Celsius columns for all days are handled as a separate run after
                ' day 7.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastDay2")) = True Then
                    xForecastDay2_D = ""
                Else
                    xForecastDay2_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastDay2"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastWx2")) = True Then
                    xForecastWx2_D = ""
                Else
                    xForecastWx2_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastWx2"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) = True Then
                    xForecastHiF2_D = ""
                Else
                    xForecastHiF2_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiF2"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) = True Then
                    xForecastLoF2_D = ""
                Else
                    xForecastLoF2_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoF2"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) = True Then
                    xForecastIcon2_D = ""
                Else
                    xForecastIcon2_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastIcon2"))
                End If

                ' Columns ending in 3 map only to fields ending in 3. Column and field names are
                ' not checked against each other, so a mismatched digit in a copied block would
                ' put one day's value into another day's field without any error.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastDay3")) = True Then
                    xForecastDay3_D = ""
                Else
                    xForecastDay3_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastDay3"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastWx3")) = True Then
                    xForecastWx3_D = ""
                Else
                    xForecastWx3_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastWx3"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) = True Then
                    xForecastHiF3_D = ""
                Else
                    xForecastHiF3_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiF3"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) = True Then
                    xForecastLoF3_D = ""
                Else
                    xForecastLoF3_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoF3"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) = True Then
                    xForecastIcon3_D = ""
                Else
                    xForecastIcon3_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastIcon3"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastDay4")) = True Then
                    xForecastDay4_D = ""
                Else
                    xForecastDay4_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastDay4"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastWx4")) = True Then
                    xForecastWx4_D = ""
                Else
                    xForecastWx4_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastWx4"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) = True Then
                    xForecastHiF4_D = ""
                Else
                    xForecastHiF4_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiF4"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) = True Then
                    xForecastLoF4_D = ""
                Else
                    xForecastLoF4_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoF4"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) = True Then
                    xForecastIcon4_D = ""
                Else
                    xForecastIcon4_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastIcon4"))
                End If

                ' Day 5 follows the same five-field order. Each field assignment is independent,
                ' so a NULL in one column does not affect the others in the same day.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastDay5")) = True Then
                    xForecastDay5_D = ""
                Else
                    xForecastDay5_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastDay5"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastWx5")) = True Then
                    xForecastWx5_D = ""
                Else
                    xForecastWx5_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastWx5"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) = True Then
                    xForecastHiF5_D = ""
                Else
                    xForecastHiF5_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiF5"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) = True Then
                    xForecastLoF5_D = ""
                Else
                    xForecastLoF5_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoF5"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) = True Then
                    xForecastIcon5_D = ""
                Else
                    xForecastIcon5_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastIcon5"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastDay6")) = True Then
                    xForecastDay6_D = ""
                Else
                    xForecastDay6_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastDay6"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastWx6")) = True Then
                    xForecastWx6_D = ""
                Else
                    xForecastWx6_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastWx6"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) = True Then
                    xForecastHiF6_D = ""
                Else
                    xForecastHiF6_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiF6"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) = True Then
                    xForecastLoF6_D = ""
                Else
                    xForecastLoF6_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoF6"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) = True Then
                    xForecastIcon6_D = ""
                Else
                    xForecastIcon6_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastIcon6"))
                End If

                ' Day 7 is the last Fahrenheit and text group. After its icon, the method moves on
                ' to the Celsius pairs.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastDay7")) = True Then
                    xForecastDay7_D = ""
                Else
                    xForecastDay7_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastDay7"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastWx7")) = True Then
                    xForecastWx7_D = ""
                Else
                    xForecastWx7_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastWx7"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) = True Then
                    xForecastHiF7_D = ""
                Else
                    xForecastHiF7_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiF7"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) = True Then
                    xForecastLoF7_D = ""
                Else
                    xForecastLoF7_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoF7"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) = True Then
                    xForecastIcon7_D = ""
                Else
                    xForecastIcon7_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastIcon7"))
                End If

                ' Celsius highs and lows for all seven days are copied here in pairs per day,
                ' using the same DBNull-to-"" rule. A new column needs both an entry in the SELECT
                ' list above and a matching block like these.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiC1"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                    xForecastLoC1_D = ""
                Else
                    xForecastLoC1_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoC1"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) = True Then
                    xForecastHiC2_D = ""
                Else
                    xForecastHiC2_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiC2"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) = True Then
                    xForecastLoC2_D = ""
                Else
                    xForecastLoC2_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoC2"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) = True Then
                    xForecastHiC3_D = ""
                Else
                    xForecastHiC3_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiC3"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) = True Then
                    xForecastLoC3_D = ""
                Else
                    xForecastLoC3_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoC3"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) = True Then
                    xForecastHiC4_D = ""
                Else
                    xForecastHiC4_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiC4"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) = True Then
                    xForecastLoC4_D = ""
                Else
                    xForecastLoC4_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoC4"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) = True Then
                    xForecastHiC5_D = ""
                Else
                    xForecastHiC5_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiC5"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) = True Then
                    xForecastLoC5_D = ""
                Else
                    xForecastLoC5_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoC5"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) = True Then
                    xForecastHiC6_D = ""
                Else
                    xForecastHiC6_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiC6"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) = True Then
                    xForecastLoC6_D = ""
                Else
                    xForecastLoC6_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoC6"))
                End If

                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) = True Then
                    xForecastHiC7_D = ""
                Else
                    xForecastHiC7_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastHiC7"))
                End If

                ' This is the last assignment. If any earlier conversion failed, execution never
                ' reaches this block and the field keeps its previous value.
                If IsDBNull(ds.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) = True Then
                    xForecastLoC7_D = ""
                Else
                    xForecastLoC7_D = (ds.Tables("daForecasts").Rows(0).Item("ForecastLoC7"))
                End If

            End If

            ' On success this Close is reached after the If block. Because Fill has normally
            ' already closed the connection, calling Close again is a no-op.
            MyCon.Close()

        Catch MyError As Exception
            ' Closing here covers an exception thrown while the connection was still open. Close
            ' on an already closed connection has no effect.
            MyCon.Close()
            Console.WriteLine(MyError.Message)

            ' xFunctionName and xValue are shared fields overwritten just before the log call.
            ' They carry this method's name and the exception message prefixed with "Error: ", so
            ' a timeout is logged as "Error: " followed by the exception's own text.
            xFunctionName = "Get7DaysForecasts_D"
            xValue = "Error: " & MyError.Message
            ' The exception is not rethrown, so the caller carries on with whatever field values
            ' were set before the failure.
            Main.UpdateStatusLog(xFunctionName, xValue)


        End Try
    End Sub
    '************************************************************************************************************************
    '***** END: Get7DaysForecasts_D *****
    '************************************************************************************************************************        

End Class
