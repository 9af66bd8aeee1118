' Looks up the stored seven-day forecast for one zip code and copies it into fields of the Display
' class. Get7DaysForecasts_D runs one parameterized query against WeatherData using
' xWeatherZipCode4 and fills a DataSet. It then copies seven columns per day into the matching
' xForecast..._D fields for days 1 to 7: day label, conditions text, Fahrenheit high and low,
' Celsius high and low, and icon. A NULL column becomes empty text, and a zip with no row blanks
' all 49 fields. Exceptions are not rethrown; they are reported through Main.UpdateStatusLog using
' the shared xFunctionName and xValue fields.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class Display
    Inherits System.Windows.Forms.Form
#Region "Get 7 Days Forecasts"

    ''' <summary>
    ''' xWeatherZipCode4 must be set before this is called. The method takes no arguments and
    ''' returns nothing, so its only results are the xForecast..._D fields and, on failure, a
    ''' status-log entry.
    ''' </summary>
    Private Sub Get7DaysForecasts_D()
        ''18.7 Get 7 Days Forecasts
        '18.7 Connect to database and fill data adapters

        Dim m_sConnection As String = My.Settings.ixsaVexConnectionString
        ' The connection is created closed and never opened here. SqlDataAdapter.Fill opens a
        ' closed connection for the length of the fill and closes it again, so the Close calls
        ' below normally run on a connection that is already closed, which SqlConnection allows.
        Dim cnADODB As SqlConnection = New SqlConnection(m_sConnection)

        ' Everything from building the adapter to the last field copy is inside this block. An
        ' exception partway through the copying therefore leaves earlier fields holding the new
        ' row's values and later ones holding whatever they held before.
        Try

            '18.7 Populate the Weather data set with the 7 days forecasts

            Dim daForecasts As SqlDataAdapter
            ' Selects the 49 forecast columns, seven per day, for one zip. There is no ORDER BY
            ' and only Rows(0) is read below, so this relies on WeatherData holding at most one
            ' row per Zip. With several matches, the query does not fix which row is used.
            Dim sSQLForecasts As String = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, " _
                & "ForecastLoC1, ForecastIcon1, " _
                & "ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, " _
                & "ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, " _
                & "ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, " _
                & "ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, " _
                & "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, " _
                & "ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 " _
                & "FROM WeatherData " _
                & "WHERE Zip = @Zip"
            daForecasts = New SqlDataAdapter(sSQLForecasts, cnADODB)
            ' The zip travels as a parameter rather than being joined into the SQL text. If()
            ' turns a Nothing zip into an empty string so the parameter always carries a value,
            ' and AddWithValue infers the SQL type from the .NET String.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode4, ""))
            Dim dsWeather As New DataSet
            ' Fill names the resulting table "daForecasts", and every lookup below uses that name;
            ' renaming it here means changing all of them.
            daForecasts.Fill(dsWeather, "daForecasts")

            Dim nFieldCount As Integer
            ' Holds the number of rows returned. Zero means nothing is stored for that zip and
            ' selects the blanking branch.
            nFieldCount = dsWeather.Tables("daForecasts").Rows.Count

            ' When no row matches, every forecast field is set to empty text, so no older forecast
            ' stays on screen.
            If nFieldCount <> 0 Then

                ' Each column is tested with IsDBNull because a NULL cell comes back as
                ' DBNull.Value, not Nothing. For example, if ForecastDay1 is NULL and ForecastWx1
                ' holds text, the first field becomes empty text while the second still gets the
                ' text, because each of the 49 columns is handled on its own.
                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay1")) = True Then
                    xForecastDay1_D = ""
                Else
                    ' Item returns Object. With Option Strict Off at the top of the file, it is
                    ' assigned straight to the field and converted at run time if the field has a
                    ' narrower type; a failed conversion ends in the Catch below.
                    xForecastDay1_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx1")) = True Then
                    xForecastWx1_D = ""
                Else
                    xForecastWx1_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                    xForecastHiF1_D = ""
                Else
                    ' Values are copied as stored; no unit conversion happens in this method, so
                    ' the Fahrenheit and Celsius figures both come directly from their own table
                    ' columns.
                    xForecastHiF1_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                    xForecastLoF1_D = ""
                Else
                    xForecastLoF1_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) = True Then
                    xForecastIcon1_D = ""
                Else
                    xForecastIcon1_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If



                ' Day 2 repeats the day-1 pattern on the columns ending in 2. The Celsius highs
                ' and lows for every day are read later, after day 7.
                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay2")) = True Then
                    xForecastDay2_D = ""
                Else
                    xForecastDay2_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx2")) = True Then
                    xForecastWx2_D = ""
                Else
                    xForecastWx2_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) = True Then
                    xForecastHiF2_D = ""
                Else
                    xForecastHiF2_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) = True Then
                    xForecastLoF2_D = ""
                Else
                    xForecastLoF2_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) = True Then
                    xForecastIcon2_D = ""
                Else
                    xForecastIcon2_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If



                ' Days 3 through 7 follow the same pattern, one If block per column, with the day
                ' number as the suffix on both the column and the field.
                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay3")) = True Then
                    xForecastDay3_D = ""
                Else
                    xForecastDay3_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx3")) = True Then
                    xForecastWx3_D = ""
                Else
                    xForecastWx3_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) = True Then
                    xForecastHiF3_D = ""
                Else
                    xForecastHiF3_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) = True Then
                    xForecastLoF3_D = ""
                Else
                    xForecastLoF3_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) = True Then
                    xForecastIcon3_D = ""
                Else
                    xForecastIcon3_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If


                ' A column named here but missing from the SELECT list would make Item throw an
                ' ArgumentException, which the Catch below logs.
                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay4")) = True Then
                    xForecastDay4_D = ""
                Else
                    xForecastDay4_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx4")) = True Then
                    xForecastWx4_D = ""
                Else
                    xForecastWx4_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) = True Then
                    xForecastHiF4_D = ""
                Else
                    xForecastHiF4_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) = True Then
                    xForecastLoF4_D = ""
                Else
                    xForecastLoF4_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) = True Then
                    xForecastIcon4_D = ""
                Else
                    xForecastIcon4_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If


                ' Day 5 block, with the same NULL-to-empty rule.
                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay5")) = True Then
                    xForecastDay5_D = ""
                Else
                    xForecastDay5_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx5")) = True Then
                    xForecastWx5_D = ""
                Else
                    xForecastWx5_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) = True Then
                    xForecastHiF5_D = ""
                Else
                    xForecastHiF5_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) = True Then
                    xForecastLoF5_D = ""
                Else
                    xForecastLoF5_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) = True Then
                    xForecastIcon5_D = ""
                Else
                    xForecastIcon5_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If


                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay6")) = True Then
                    xForecastDay6_D = ""
                Else
                    xForecastDay6_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx6")) = True Then
                    xForecastWx6_D = ""
                Else
                    xForecastWx6_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) = True Then
                    xForecastHiF6_D = ""
                Else
                    xForecastHiF6_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) = True Then
                    xForecastLoF6_D = ""
                Else
                    xForecastLoF6_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) = True Then
                    xForecastIcon6_D = ""
                Else
                    xForecastIcon6_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If


                ' Day 7 closes the Fahrenheit, conditions and icon set. The SELECT list and these
                ' blocks must stay in step, with seven fields for each of the seven days.
                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay7")) = True Then
                    xForecastDay7_D = ""
                Else
                    xForecastDay7_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx7")) = True Then
                    xForecastWx7_D = ""
                Else
                    xForecastWx7_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) = True Then
                    xForecastHiF7_D = ""
                Else
                    xForecastHiF7_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) = True Then
                    xForecastLoF7_D = ""
                Else
                    xForecastLoF7_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) = True Then
                    xForecastIcon7_D = ""
                Else
                    xForecastIcon7_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If

                '4.1.	Extracting Degrees from Seven-day Weather Forecasts
                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                    ' Celsius values are copied in a separate pass after every day's other fields.
                    ' The order has no effect on a successful run. If one of these throws, though,
                    ' the Fahrenheit fields already hold the new row while the Celsius ones do
                    ' not.
                    xForecastHiC1_D = ""
                Else
                    xForecastHiC1_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                    xForecastLoC1_D = ""
                Else
                    xForecastLoC1_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If



                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) = True Then
                    xForecastHiC2_D = ""
                Else
                    xForecastHiC2_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) = True Then
                    xForecastLoC2_D = ""
                Else
                    xForecastLoC2_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If



                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) = True Then
                    xForecastHiC3_D = ""
                Else
                    xForecastHiC3_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) = True Then
                    xForecastLoC3_D = ""
                Else
                    xForecastLoC3_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If


                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) = True Then
                    xForecastHiC4_D = ""
                Else
                    xForecastHiC4_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) = True Then
                    xForecastLoC4_D = ""
                Else
                    xForecastLoC4_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If


                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) = True Then
                    xForecastHiC5_D = ""
                Else
                    xForecastHiC5_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) = True Then
                    xForecastLoC5_D = ""
                Else
                    xForecastLoC5_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) = True Then
                    xForecastHiC6_D = ""
                Else
                    xForecastHiC6_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) = True Then
                    xForecastLoC6_D = ""
                Else
                    xForecastLoC6_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If

                ' The day-7 Celsius pair is the last data read from the row.
                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) = True Then
                    xForecastHiC7_D = ""
                Else
                    xForecastHiC7_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If

                If IsDBNull(dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) = True Then
                    xForecastLoC7_D = ""
                Else
                    xForecastLoC7_D = dsWeather.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If

            Else
                ' No row for the zip, so all 49 fields, Celsius included, are set to empty text.
                ' Each line holds one day, in the same column order as the SELECT list.
                xForecastDay1_D = "" : xForecastWx1_D = "" : xForecastHiF1_D = "" : xForecastLoF1_D = "" : xForecastHiC1_D = "" : xForecastLoC1_D = "" : xForecastIcon1_D = ""
                xForecastDay2_D = "" : xForecastWx2_D = "" : xForecastHiF2_D = "" : xForecastLoF2_D = "" : xForecastHiC2_D = "" : xForecastLoC2_D = "" : xForecastIcon2_D = ""
                xForecastDay3_D = "" : xForecastWx3_D = "" : xForecastHiF3_D = "" : xForecastLoF3_D = "" : xForecastHiC3_D = "" : xForecastLoC3_D = "" : xForecastIcon3_D = ""
                xForecastDay4_D = "" : xForecastWx4_D = "" : xForecastHiF4_D = "" : xForecastLoF4_D = "" : xForecastHiC4_D = "" : xForecastLoC4_D = "" : xForecastIcon4_D = ""
                xForecastDay5_D = "" : xForecastWx5_D = "" : xForecastHiF5_D = "" : xForecastLoF5_D = "" : xForecastHiC5_D = "" : xForecastLoC5_D = "" : xForecastIcon5_D = ""
                xForecastDay6_D = "" : xForecastWx6_D = "" : xForecastHiF6_D = "" : xForecastLoF6_D = "" : xForecastHiC6_D = "" : xForecastLoC6_D = "" : xForecastIcon6_D = ""
                xForecastDay7_D = "" : xForecastWx7_D = "" : xForecastHiF7_D = "" : xForecastLoF7_D = "" : xForecastHiC7_D = "" : xForecastLoC7_D = "" : xForecastIcon7_D = ""
            End If

            ' Reached after the row has been copied or the fields have been blanked.
            cnADODB.Close()

        Catch exError As Exception
            ' The connection is also closed on the error path. If the failure came from Fill
            ' itself, the adapter has already returned the connection to its closed state.
            cnADODB.Close()
            ' The message is written to the console as well as to the status log below.
            Console.WriteLine(exError.Message)
            ' xFunctionName and xValue are shared fields that carry the method name and error text
            ' to Main.UpdateStatusLog. They are overwritten here, so any values they held before
            ' are replaced.
            xFunctionName = "Get7DaysForecasts_D"
            xValue = "Error: " & exError.Message
            ' The exception is logged and then swallowed. The method returns normally, and the
            ' forecast fields keep whatever they held when the exception was thrown.
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

#End Region

End Class
