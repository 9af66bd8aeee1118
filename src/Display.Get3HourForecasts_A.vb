' Looks up one row of forecast data for the zip code in xWeatherZipCode1 and copies its seven
' forecast slots into the form's _A fields. Each slot holds a day, a weather text, a Fahrenheit
' and a Celsius temperature, a time and an icon, and a database null becomes an empty string.
' Get3HourForecasts_A fills a DataSet through a SqlDataAdapter and reads only the first row of the
' result. When no row matches, every _A field keeps the value it already had. On any exception the
' message is written to the console and passed to Main.UpdateStatusLog through the shared
' xFunctionName and xValue fields.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Management
Partial Public Class Display
  Inherits System.Windows.Forms.Form
#Region "****************************************** Variable Declarations ******************************************"
#Region "** Forecast Declarations **"
#End Region
#End Region
#Region "****************************************** Friend Functions ******************************************"
#Region "** Show 3-Hour Forecasts **"
  ''' <summary>
  ''' Takes no arguments and returns nothing; its only outputs are the form-level _A fields and, on
  ''' error, the status log, so callers must read those fields after it returns.
  ''' </summary>
  Private Sub Get3HourForecasts_A()
    ' The connection string comes from application settings, so the target database changes with
    ' configuration rather than code.
    Dim cnDataDirectory As String = My.Settings.ixsaVexConnectionString
    ' The connection is never opened explicitly; SqlDataAdapter.Fill opens a closed connection
    ' itself and closes it again when it finishes.
    Dim cnData As New SqlConnection(cnDataDirectory)
    Try
      ' The query lists seven groups of six columns. Every value is later read by column name, so
      ' the order in this list does not matter, but each name must match a column in WeatherData
      ' or Fill throws.
      Dim daFind As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, " & _
                             "Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, " & _
                             "Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, " & _
                             "Day7, Wx7, TempF7, TempC7, Time7, Icon7 " & _
                             "FROM WeatherData WHERE Zip = @Zip"
      Dim daFocusArea As New SqlDataAdapter(daFind, cnData)
      ' The zip is sent as a parameter, not concatenated into the SQL. If xWeatherZipCode1 is
      ' Nothing, the If operator substitutes an empty string, so a value is always supplied.
      daFocusArea.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
      Dim daForecast As New DataSet
      ' "daForecasts" names the DataTable created by Fill; every lookup below uses the same name,
      ' so renaming it here requires renaming it everywhere.
      daFocusArea.Fill(daForecast, "daForecasts")
      Dim RowsReturned As Integer = daForecast.Tables("daForecasts").Rows.Count
      ' With zero rows the whole copy block is skipped and the fields keep their earlier contents
      ' instead of being cleared. With several matching rows only row 0 is used.
      If RowsReturned <> 0 Then
        ' Each column is tested with IsDBNull before assignment so that callers see an empty
        ' string, never a DBNull object, for a missing value.
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Day1")) Then
          xDay1_A = ""
        Else
          ' Option Strict Off lets the Object returned by Item be assigned without a cast; it is
          ' converted at run time to the field's declared type. A value that cannot be converted
          ' throws and ends the copy in the Catch block.
          xDay1_A = daForecast.Tables("daForecasts").Rows(0).Item("Day1")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Wx1")) Then
          xWx1_A = ""
        Else
          xWx1_A = daForecast.Tables("daForecasts").Rows(0).Item("Wx1")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempF1")) Then
          xTempF1_A = ""
        Else
          xTempF1_A = daForecast.Tables("daForecasts").Rows(0).Item("TempF1")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Time1")) Then
          xTime1_A = ""
        Else
          xTime1_A = daForecast.Tables("daForecasts").Rows(0).Item("Time1")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Icon1")) Then
          xIcon1_A = ""
        Else
          xIcon1_A = daForecast.Tables("daForecasts").Rows(0).Item("Icon1")
        End If
        ' The second slot repeats the same pattern; only the numeric suffix in the column name and
        ' the field name changes.
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Day2")) Then
          xDay2_A = ""
        Else
          xDay2_A = daForecast.Tables("daForecasts").Rows(0).Item("Day2")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Wx2")) Then
          xWx2_A = ""
        Else
          xWx2_A = daForecast.Tables("daForecasts").Rows(0).Item("Wx2")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempF2")) Then
          xTempF2_A = ""
        Else
          xTempF2_A = daForecast.Tables("daForecasts").Rows(0).Item("TempF2")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Time2")) Then
          xTime2_A = ""
        Else
          xTime2_A = daForecast.Tables("daForecasts").Rows(0).Item("Time2")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Icon2")) Then
          xIcon2_A = ""
        Else
          xIcon2_A = daForecast.Tables("daForecasts").Rows(0).Item("Icon2")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Day3")) Then
          xDay3_A = ""
        Else
          xDay3_A = daForecast.Tables("daForecasts").Rows(0).Item("Day3")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Wx3")) Then
          xWx3_A = ""
        Else
          xWx3_A = daForecast.Tables("daForecasts").Rows(0).Item("Wx3")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempF3")) Then
          xTempF3_A = ""
        Else
          xTempF3_A = daForecast.Tables("daForecasts").Rows(0).Item("TempF3")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Time3")) Then
          xTime3_A = ""
        Else
          xTime3_A = daForecast.Tables("daForecasts").Rows(0).Item("Time3")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Icon3")) Then
          xIcon3_A = ""
        Else
          xIcon3_A = daForecast.Tables("daForecasts").Rows(0).Item("Icon3")
        End If
        ' If an exception occurs partway through, the fields assigned before it hold new values
        ' while the later ones still hold old ones, so a failed call can leave the slots mixed.
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Day4")) Then
          xDay4_A = ""
        Else
          xDay4_A = daForecast.Tables("daForecasts").Rows(0).Item("Day4")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Wx4")) Then
          xWx4_A = ""
        Else
          xWx4_A = daForecast.Tables("daForecasts").Rows(0).Item("Wx4")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempF4")) Then
          xTempF4_A = ""
        Else
          xTempF4_A = daForecast.Tables("daForecasts").Rows(0).Item("TempF4")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Time4")) Then
          xTime4_A = ""
        Else
          xTime4_A = daForecast.Tables("daForecasts").Rows(0).Item("Time4")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Icon4")) Then
          xIcon4_A = ""
        Else
          xIcon4_A = daForecast.Tables("daForecasts").Rows(0).Item("Icon4")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Day5")) Then
          xDay5_A = ""
        Else
          xDay5_A = daForecast.Tables("daForecasts").Rows(0).Item("Day5")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Wx5")) Then
          xWx5_A = ""
        Else
          xWx5_A = daForecast.Tables("daForecasts").Rows(0).Item("Wx5")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempF5")) Then
          xTempF5_A = ""
        Else
          xTempF5_A = daForecast.Tables("daForecasts").Rows(0).Item("TempF5")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Time5")) Then
          xTime5_A = ""
        Else
          xTime5_A = daForecast.Tables("daForecasts").Rows(0).Item("Time5")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Icon5")) Then
          xIcon5_A = ""
        Else
          xIcon5_A = daForecast.Tables("daForecasts").Rows(0).Item("Icon5")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Day6")) Then
          xDay6_A = ""
        Else
          xDay6_A = daForecast.Tables("daForecasts").Rows(0).Item("Day6")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Wx6")) Then
          xWx6_A = ""
        Else
          xWx6_A = daForecast.Tables("daForecasts").Rows(0).Item("Wx6")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempF6")) Then
          xTempF6_A = ""
        Else
          xTempF6_A = daForecast.Tables("daForecasts").Rows(0).Item("TempF6")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Time6")) Then
          xTime6_A = ""
        Else
          xTime6_A = daForecast.Tables("daForecasts").Rows(0).Item("Time6")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Icon6")) Then
          xIcon6_A = ""
        Else
          xIcon6_A = daForecast.Tables("daForecasts").Rows(0).Item("Icon6")
        End If
        ' The seventh slot is the last one read for day, weather, temperature in Fahrenheit, time
        ' and icon; the Celsius columns follow as a separate group.
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Day7")) Then
          xDay7_A = ""
        Else
          xDay7_A = daForecast.Tables("daForecasts").Rows(0).Item("Day7")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Wx7")) Then
          xWx7_A = ""
        Else
          xWx7_A = daForecast.Tables("daForecasts").Rows(0).Item("Wx7")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempF7")) Then
          xTempF7_A = ""
        Else
          xTempF7_A = daForecast.Tables("daForecasts").Rows(0).Item("TempF7")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Time7")) Then
          xTime7_A = ""
        Else
          xTime7_A = daForecast.Tables("daForecasts").Rows(0).Item("Time7")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("Icon7")) Then
          xIcon7_A = ""
        Else
          xIcon7_A = daForecast.Tables("daForecasts").Rows(0).Item("Icon7")
        End If
        ' The Celsius temperatures are copied after all seven slots, unlike their place in the
        ' SELECT list. Each assignment is independent, so this order has no effect on the result.
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempC1")) Then
          xTempC1_A = ""
        Else
          xTempC1_A = daForecast.Tables("daForecasts").Rows(0).Item("TempC1")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempC2")) Then
          xTempC2_A = ""
        Else
          xTempC2_A = daForecast.Tables("daForecasts").Rows(0).Item("TempC2")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempC3")) Then
          xTempC3_A = ""
        Else
          xTempC3_A = daForecast.Tables("daForecasts").Rows(0).Item("TempC3")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempC4")) Then
          xTempC4_A = ""
        Else
          xTempC4_A = daForecast.Tables("daForecasts").Rows(0).Item("TempC4")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempC5")) Then
          xTempC5_A = ""
        Else
          xTempC5_A = daForecast.Tables("daForecasts").Rows(0).Item("TempC5")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempC6")) Then
          xTempC6_A = ""
        Else
          xTempC6_A = daForecast.Tables("daForecasts").Rows(0).Item("TempC6")
        End If
        If IsDBNull(daForecast.Tables("daForecasts").Rows(0).Item("TempC7")) Then
          xTempC7_A = ""
        Else
          ' The final Celsius value completes the copy; a column added to the query needs its own
          ' null check and assignment like these.
          xTempC7_A = daForecast.Tables("daForecasts").Rows(0).Item("TempC7")
        End If
      End If
      '*********************************************************************************************************************************
      cnData.Close()
    Catch ex As Exception
      ' Close is called again here because the exception may come from Fill or from a conversion;
      ' calling Close on a connection that is already closed does not throw.
      cnData.Close()
      ' The message also goes to the console, which is visible only when output is captured, for
      ' example under a debugger.
      Console.WriteLine(ex.Message)
      ' xFunctionName and xValue are shared form fields that are overwritten here just before the
      ' logging call, so their earlier contents are lost.
      xFunctionName = "Get3HourForecasts_A"
      xValue = "Error: " & ex.Message
      ' The error is passed on rather than rethrown, so the caller gets no signal that the load
      ' failed except through this log entry.
      Main.UpdateStatusLog(xFunctionName, xValue)
    End Try
  End Sub
#End Region
#End Region
End Class
