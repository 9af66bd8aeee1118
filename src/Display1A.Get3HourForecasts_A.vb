Imports System
Imports System.IO.Path
Imports System.Data
Imports System.Data.SqlClient
Imports System.Runtime.CompilerServices
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Management
Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

#Region " Variables "

#End Region

#Region " Sub Get3HourForecasts_A"

    ''' <summary>
    ''' Loads the seven-period forecast for xWeatherZipCode1 from WeatherData into the
    ''' xDay/xWx/xTempF/xTempC/xTime/xIcon fields. Each period number maps to the matching numbered
    ''' columns.
    ''' </summary>
    Private Sub Get3HourForecasts_A()

        ' The connection string comes from application settings, so the database is chosen by
        ' configuration. Get3HourForecasts_B reads the same setting and the same WeatherData
        ' table. It uses a different zip field and fills the _B fields.
        Dim xConnection As String = My.Settings.ixsaVexConnectionString

        ' The connection is built before the Try. An invalid connection string therefore raises
        ' its exception straight to whoever called this method. The Catch below only sees failures
        ' from building the query onward.
        Dim myConnection As New SqlConnection(xConnection)
        ' Building the query, filling and every field assignment share one Try. A failure at any
        ' step ends the load at that point and goes to the single Catch.
        Try

            ' The column list must stay in step with the per-field reads below. A name missing
            ' here makes Item throw on that read.
            Dim xQuery As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            ' A new DataSet is made on each call, so rows from an earlier call are never read back
            ' here. The only state carried between calls is the _A fields themselves.
            Dim objDataSet As New DataSet
            ' The adapter's SelectCommand holds the query text and the connection. The zip
            ' parameter has to be added to it before Fill, because Fill runs that command as it
            ' stands.
            Dim myCommand As New SqlDataAdapter(xQuery, myConnection)
            ' An unset zip code is sent as an empty string so the parameter always carries a
            ' value. A Nothing value would leave the parameter unsupplied and the query would
            ' fail.
            myCommand.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))

            ' Fill opens the connection itself when it is closed and closes it again afterwards.
            ' The explicit Close calls only matter if the connection was left open.
            myCommand.Fill(objDataSet, "daForecasts")
            ' Rows.Count chooses between the two branches. A zip with one stored row gives 1, and
            ' the fields are loaded from it. A zip with no stored row gives 0, and all 42 fields
            ' (7 periods times 6 fields) are blanked.
            Dim intTableCount = objDataSet.Tables("daForecasts").Rows.Count

            ' With no matching row every field is set to empty text, so nothing an earlier call
            ' stored remains.
            If intTableCount <> 0 Then

                ' Each column is checked for DBNull first because assigning DBNull to a String
                ' throws InvalidCastException. A NULL column shows as a blank instead.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Day1")) Then
                    ' Blank text is stored rather than Nothing. After either branch, code reading
                    ' these fields gets a String, not a null reference.
                    xDay1_A = ""
                Else
                    ' Only the first row is read. The query has no ORDER BY, so if several rows
                    ' share this Zip, which one comes first is not fixed.
                    xDay1_A = objDataSet.Tables("daForecasts").Rows(0).Item("Day1")
                End If
                ' The IsDBNull test and the assignment below it each look the column up by name
                ' separately. Both must use the same string. If they differ, one column is tested
                ' and another is assigned.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx1")) Then
                    xWx1_A = ""
                Else
                    xWx1_A = objDataSet.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                ' TempF is kept as text, not a number. Any arithmetic or comparison on it
                ' elsewhere would need its own conversion and would have to handle the blank
                ' produced for NULL.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF1")) Then
                    xTempF1_A = ""
                Else
                    ' The assignment converts the column value to String at run time. A value that
                    ' cannot convert throws and jumps to the Catch. Fields already assigned keep
                    ' their new values and the rest keep their old ones, so the screen can show a
                    ' mix of two forecasts.
                    xTempF1_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Time1")) Then
                    xTime1_A = ""
                Else
                    xTime1_A = objDataSet.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon1")) Then
                    xIcon1_A = ""
                Else
                    xIcon1_A = objDataSet.Tables("daForecasts").Rows(0).Item("Icon1")
                End If

                ' Period 2 reads columns numbered 2 into fields numbered 2. Only the matching
                ' digit in the column name and the field name ties a column to its field, so both
                ' must be edited together.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Day2")) Then
                    xDay2_A = ""
                Else
                    xDay2_A = objDataSet.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx2")) Then
                    xWx2_A = ""
                Else
                    xWx2_A = objDataSet.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF2")) Then
                    xTempF2_A = ""
                Else
                    xTempF2_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Time2")) Then
                    xTime2_A = ""
                Else
                    xTime2_A = objDataSet.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon2")) Then
                    xIcon2_A = ""
                Else
                    xIcon2_A = objDataSet.Tables("daForecasts").Rows(0).Item("Icon2")
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Day3")) Then
                    xDay3_A = ""
                Else
                    xDay3_A = objDataSet.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx3")) Then
                    xWx3_A = ""
                Else
                    xWx3_A = objDataSet.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF3")) Then
                    xTempF3_A = ""
                Else
                    xTempF3_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Time3")) Then
                    xTime3_A = ""
                Else
                    xTime3_A = objDataSet.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon3")) Then
                    xIcon3_A = ""
                Else
                    xIcon3_A = objDataSet.Tables("daForecasts").Rows(0).Item("Icon3")
                End If

                ' Each period repeats the same five-field pattern: Day, Wx, TempF, Time, Icon.
                ' Adding a field to a period means adding it to the query, to this block for all
                ' seven periods, and to the no-row branch.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Day4")) Then
                    xDay4_A = ""
                Else
                    xDay4_A = objDataSet.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx4")) Then
                    xWx4_A = ""
                Else
                    xWx4_A = objDataSet.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF4")) Then
                    xTempF4_A = ""
                Else
                    xTempF4_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Time4")) Then
                    xTime4_A = ""
                Else
                    xTime4_A = objDataSet.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon4")) Then
                    xIcon4_A = ""
                Else
                    xIcon4_A = objDataSet.Tables("daForecasts").Rows(0).Item("Icon4")
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Day5")) Then
                    xDay5_A = ""
                Else
                    xDay5_A = objDataSet.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx5")) Then
                    xWx5_A = ""
                Else
                    xWx5_A = objDataSet.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF5")) Then
                    xTempF5_A = ""
                Else
                    xTempF5_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Time5")) Then
                    xTime5_A = ""
                Else
                    xTime5_A = objDataSet.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon5")) Then
                    xIcon5_A = ""
                Else
                    xIcon5_A = objDataSet.Tables("daForecasts").Rows(0).Item("Icon5")
                End If

                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Day6")) Then
                    xDay6_A = ""
                Else
                    xDay6_A = objDataSet.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx6")) Then
                    xWx6_A = ""
                Else
                    xWx6_A = objDataSet.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF6")) Then
                    xTempF6_A = ""
                Else
                    xTempF6_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Time6")) Then
                    xTime6_A = ""
                Else
                    xTime6_A = objDataSet.Tables("daForecasts").Rows(0).Item("Time6")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon6")) Then
                    xIcon6_A = ""
                Else
                    xIcon6_A = objDataSet.Tables("daForecasts").Rows(0).Item("Icon6")
                End If

                ' Period 7 is the last one read. The query selects exactly seven periods, so an
                ' eighth would need new columns in the query as well as new fields and blocks
                ' here.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Day7")) Then
                    xDay7_A = ""
                Else
                    xDay7_A = objDataSet.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Wx7")) Then
                    xWx7_A = ""
                Else
                    xWx7_A = objDataSet.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempF7")) Then
                    xTempF7_A = ""
                Else
                    xTempF7_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Time7")) Then
                    xTime7_A = ""
                Else
                    xTime7_A = objDataSet.Tables("daForecasts").Rows(0).Item("Time7")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("Icon7")) Then
                    xIcon7_A = ""
                Else
                    xIcon7_A = objDataSet.Tables("daForecasts").Rows(0).Item("Icon7")
                End If

                ' Celsius values are read only after all seven periods' other fields. A failure
                ' earlier in the sequence leaves every Celsius field unchanged.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC1")) Then
                    xTempC1_A = ""
                Else
                    ' TempC values go through the same implicit String conversion as TempF. The
                    ' Celsius and Fahrenheit text for a period come from separate columns, and
                    ' nothing here checks that the two agree.
                    xTempC1_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC2")) Then
                    xTempC2_A = ""
                Else
                    xTempC2_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC3")) Then
                    xTempC3_A = ""
                Else
                    xTempC3_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC4")) Then
                    xTempC4_A = ""
                Else
                    xTempC4_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC5")) Then
                    xTempC5_A = ""
                Else
                    xTempC5_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC6")) Then
                    xTempC6_A = ""
                Else
                    xTempC6_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0).Item("TempC7")) Then
                    xTempC7_A = ""
                Else
                    ' This is the last assignment on the row branch. Getting past it means all 42
                    ' _A fields now hold values from the same row.
                    xTempC7_A = objDataSet.Tables("daForecasts").Rows(0).Item("TempC7")
                End If

            Else
                ' Each line here blanks all six fields of one period, TempC included. Together
                ' with the row branch, this means every one of the 42 fields is assigned on both
                ' paths. A field added to the row branch must also be added here, or it keeps
                ' stale text when no row is found.
                xDay1_A = "" : xWx1_A = "" : xTempF1_A = "" : xTempC1_A = "" : xTime1_A = "" : xIcon1_A = ""
                xDay2_A = "" : xWx2_A = "" : xTempF2_A = "" : xTempC2_A = "" : xTime2_A = "" : xIcon2_A = ""
                xDay3_A = "" : xWx3_A = "" : xTempF3_A = "" : xTempC3_A = "" : xTime3_A = "" : xIcon3_A = ""
                xDay4_A = "" : xWx4_A = "" : xTempF4_A = "" : xTempC4_A = "" : xTime4_A = "" : xIcon4_A = ""
                xDay5_A = "" : xWx5_A = "" : xTempF5_A = "" : xTempC5_A = "" : xTime5_A = "" : xIcon5_A = ""
                xDay6_A = "" : xWx6_A = "" : xTempF6_A = "" : xTempC6_A = "" : xTime6_A = "" : xIcon6_A = ""
                xDay7_A = "" : xWx7_A = "" : xTempF7_A = "" : xTempC7_A = "" : xTime7_A = "" : xIcon7_A = ""
            End If

            ' This runs only after every assignment has succeeded. The Catch has its own Close, so
            ' the connection is closed on both ways out.
            myConnection.Close()

        Catch ex As Exception
            ' Calling Close on a SqlConnection that is already closed does not throw. This line
            ' works whether the failure came before Fill, during it, or afterwards.
            myConnection.Close()
            ' The message is also written to the console, in addition to the status log below.
            Console.WriteLine(ex.Message)

            ' xFunctionName and xValue are not declared in this method, so they are shared state
            ' of the class. The error path overwrites whatever they held before the status-log
            ' call.
            xFunctionName = "Get3HourForecasts_A"
            ' Only "Error: " followed by the exception message is recorded; no stack trace or
            ' inner exception is kept. The exception is not rethrown, so the caller carries on as
            ' if the load had finished, with the fields possibly half-updated.
            xValue = "Error: " & ex.Message
            ' Errors are reported to the main status log, tagged with this method's name.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

#End Region

End Class
