Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Management
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Security.Cryptography
Imports System.Threading.Thread
Imports System.Security.Principal

Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

#Region "Declarations"
    '7 Day Forecast Data
    'new fields for celsius
#End Region

    ''' <summary>
    ''' Copies the first row stored for xWeatherZipCode1 into the 49 form fields (seven days of day
    ''' name, condition, high and low in F and C, and icon). If no row matches, every field is
    ''' set to empty text, so the screen does not go on showing an older forecast.
    ''' </summary>
    Private Sub Get7DaysForecasts_A()
        ' strSQL gets its text only inside the Try, so nothing in the Catch can rely on it holding
        ' the query.
        Dim strSQL As String
        Dim strConnection As String
        ' The adapter and the DataSet are local to this call. The values it needs are copied into
        ' form fields, so nothing from the query result is kept once the method returns.
        Dim objAdapter As SqlDataAdapter
        Dim objDataSet As DataSet
        ' The connection string is read from application settings on each call rather than stored,
        ' so every call uses whatever the settings object holds at that moment.
        strConnection = My.Settings.ixsaVexConnectionString
        ' The connection is created before the Try so the Catch can close it. A malformed
        ' connection string throws here, outside the Catch, and is not written to the status log.
        Dim objCon As New SqlConnection(strConnection)
        ' Everything from here to End Try shares one Catch. A failure at any step is logged and
        ' swallowed, and the caller gets no sign of it, so it cannot tell fresh fields from stale
        ' ones.
        Try
            ' Every column name read below must appear in this list. Reading a name that is not
            ' selected throws, and a name that is missing from WeatherData makes Fill throw.
            ' Either way no field is updated after that point.
            strSQL = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, ForecastLoC5, ForecastIcon5, ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, ForecastLoC7, ForecastIcon7 FROM WeatherData WHERE Zip = @Zip"
            ' The adapter builds its SelectCommand from the query text and the still-closed
            ' connection. Only that command is used here.
            objAdapter = New SqlDataAdapter(strSQL, objCon)
            ' A parameter whose value is Nothing is not sent to the server, and the command then
            ' fails for lack of @Zip. Passing an empty string instead means an unset postal code
            ' just finds no row, unless a row is stored with an empty Zip.
            objAdapter.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode1, ""))
            ' A new DataSet on each call matters. Filling an existing DataSet that already held a
            ' "daForecasts" table would add rows to it, and Rows(0) could then come from an
            ' earlier call.
            objDataSet = New DataSet
            ' The connection is still closed at this point, so Fill opens it and closes it again
            ' itself. It also names the result table "daForecasts", which the lookups below depend
            ' on.
            objAdapter.Fill(objDataSet, "daForecasts")
            ' xRowCount is used only to tell an empty result from a non-empty one.
            Dim xRowCount As Integer
            ' A count of zero skips every assignment below. It is not an error and is not logged.
            xRowCount = objDataSet.Tables("daForecasts").Rows.Count
            ' Only row 0 is read. If the table holds more than one row for the same Zip, the rest
            ' are ignored, and with no ORDER BY the row that comes first is not fixed.
            If xRowCount <> 0 Then
                '7 Day Forecast Data
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastDay1")) Then
                    ' Each column is tested for DBNull before it is used. A database null then
                    ' shows as empty text in the field instead of being assigned as DBNull.Value.
                    xForecastDay1_A = ""
                Else
                    ' The cell comes back as an Object and is assigned to the field unchanged, so
                    ' what the field holds depends on the column's type in WeatherData.
                    xForecastDay1_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastDay1")
                End If
                ' For day 1 only the day name, condition, Fahrenheit high and low, and icon are
                ' read here. Its Celsius pair is read later with the other Celsius columns.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastWx1")) Then
                    xForecastWx1_A = ""
                Else
                    xForecastWx1_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastWx1")
                End If
                ' HiF and LoF are separate columns and separate fields. A null high does not
                ' affect the low, and each falls back to empty text on its own.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")) Then
                    xForecastHiF1_A = ""
                Else
                    xForecastHiF1_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF1")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")) Then
                    xForecastLoF1_A = ""
                Else
                    xForecastLoF1_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF1")
                End If
                ' The icon value is copied as stored. No file name or image is resolved here.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon1")) Then
                    xForecastIcon1_A = ""
                Else
                    xForecastIcon1_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon1")
                End If

                ' Day 2 repeats day 1's pattern with suffix 2. Column n always goes to the field
                ' with suffix n, so a new column must be added to the SELECT and here with the
                ' same suffix.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastDay2")) Then
                    xForecastDay2_A = ""
                Else
                    xForecastDay2_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastDay2")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastWx2")) Then
                    xForecastWx2_A = ""
                Else
                    xForecastWx2_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastWx2")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF2")) Then
                    xForecastHiF2_A = ""
                Else
                    xForecastHiF2_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF2")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF2")) Then
                    xForecastLoF2_A = ""
                Else
                    xForecastLoF2_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF2")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon2")) Then
                    xForecastIcon2_A = ""
                Else
                    xForecastIcon2_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon2")
                End If

                ' Fields are written in code order. If, for example, reading ForecastHiF3 throws,
                ' days 1 and 2 and Day3/Wx3 hold new values, while every later field, including
                ' all 14 Celsius fields, keeps its earlier value.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastDay3")) Then
                    xForecastDay3_A = ""
                Else
                    xForecastDay3_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastDay3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastWx3")) Then
                    xForecastWx3_A = ""
                Else
                    xForecastWx3_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastWx3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF3")) Then
                    xForecastHiF3_A = ""
                Else
                    xForecastHiF3_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF3")) Then
                    xForecastLoF3_A = ""
                Else
                    xForecastLoF3_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon3")) Then
                    xForecastIcon3_A = ""
                Else
                    xForecastIcon3_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon3")
                End If

                ' Day 4 follows the same five-column pattern. The day number is fixed by the
                ' suffix, not by any date held in the row.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastDay4")) Then
                    xForecastDay4_A = ""
                Else
                    xForecastDay4_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastDay4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastWx4")) Then
                    xForecastWx4_A = ""
                Else
                    xForecastWx4_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastWx4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF4")) Then
                    xForecastHiF4_A = ""
                Else
                    xForecastHiF4_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF4")) Then
                    xForecastLoF4_A = ""
                Else
                    xForecastLoF4_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon4")) Then
                    xForecastIcon4_A = ""
                Else
                    xForecastIcon4_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon4")
                End If

                ' Day 5 repeats the pattern. A null in any one column clears only that field; the
                ' other columns of the same day are still copied.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastDay5")) Then
                    xForecastDay5_A = ""
                Else
                    xForecastDay5_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastDay5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastWx5")) Then
                    xForecastWx5_A = ""
                Else
                    xForecastWx5_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastWx5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF5")) Then
                    xForecastHiF5_A = ""
                Else
                    xForecastHiF5_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF5")) Then
                    xForecastLoF5_A = ""
                Else
                    xForecastLoF5_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon5")) Then
                    xForecastIcon5_A = ""
                Else
                    xForecastIcon5_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon5")
                End If

                ' Day 6 repeats the pattern with suffix 6.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastDay6")) Then
                    xForecastDay6_A = ""
                Else
                    xForecastDay6_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastDay6")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastWx6")) Then
                    xForecastWx6_A = ""
                Else
                    xForecastWx6_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastWx6")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF6")) Then
                    xForecastHiF6_A = ""
                Else
                    xForecastHiF6_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF6")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF6")) Then
                    xForecastLoF6_A = ""
                Else
                    xForecastLoF6_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF6")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon6")) Then
                    xForecastIcon6_A = ""
                Else
                    xForecastIcon6_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon6")
                End If

                ' Day 7 is the last Fahrenheit block. After it, every one of the 35 day,
                ' condition, Fahrenheit and icon fields has been set from the row or to empty
                ' text.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastDay7")) Then
                    xForecastDay7_A = ""
                Else
                    xForecastDay7_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastDay7")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastWx7")) Then
                    xForecastWx7_A = ""
                Else
                    xForecastWx7_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastWx7")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF7")) Then
                    xForecastHiF7_A = ""
                Else
                    xForecastHiF7_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiF7")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF7")) Then
                    xForecastLoF7_A = ""
                Else
                    xForecastLoF7_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoF7")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon7")) Then
                    xForecastIcon7_A = ""
                Else
                    xForecastIcon7_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastIcon7")
                End If
                'new C fields
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")) Then
                    ' The 14 Celsius fields are filled after all seven days of the other columns,
                    ' in the order HiC then LoC for days 1 through 7, with the same DBNull
                    ' fallback.
                    xForecastHiC1_A = ""
                Else
                    xForecastHiC1_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC1")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")) Then
                    xForecastLoC1_A = ""
                Else
                    xForecastLoC1_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC1")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC2")) Then
                    xForecastHiC2_A = ""
                Else
                    xForecastHiC2_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC2")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC2")) Then
                    xForecastLoC2_A = ""
                Else
                    xForecastLoC2_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC2")
                End If
                ' Each Celsius value is copied from its own column and is not worked out from the
                ' Fahrenheit fields, so the two scales can disagree if the stored data does.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC3")) Then
                    xForecastHiC3_A = ""
                Else
                    xForecastHiC3_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC3")) Then
                    xForecastLoC3_A = ""
                Else
                    xForecastLoC3_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC3")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC4")) Then
                    xForecastHiC4_A = ""
                Else
                    xForecastHiC4_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC4")) Then
                    xForecastLoC4_A = ""
                Else
                    xForecastLoC4_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC4")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC5")) Then
                    xForecastHiC5_A = ""
                Else
                    xForecastHiC5_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC5")) Then
                    xForecastLoC5_A = ""
                Else
                    xForecastLoC5_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC5")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC6")) Then
                    xForecastHiC6_A = ""
                Else
                    xForecastHiC6_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC6")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC6")) Then
                    xForecastLoC6_A = ""
                Else
                    xForecastLoC6_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC6")
                End If
                ' ForecastHiC7 and ForecastLoC7 are the last two reads. Once they succeed, all 49
                ' fields reflect the current row.
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC7")) Then
                    xForecastHiC7_A = ""
                Else
                    xForecastHiC7_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastHiC7")
                End If
                If IsDBNull(objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC7")) Then
                    xForecastLoC7_A = ""
                Else
                    xForecastLoC7_A = objDataSet.Tables("daForecasts").Rows(0)("ForecastLoC7")
                End If
            Else
                ' With no row found, all 49 fields are cleared, one day per line in the order Day,
                ' Wx, HiF, LoF, HiC, LoC, Icon. Get3HourForecasts_D instead leaves its fields
                ' untouched when nothing matches.
                xForecastDay1_A = "" : xForecastWx1_A = "" : xForecastHiF1_A = "" : xForecastLoF1_A = "" : xForecastHiC1_A = "" : xForecastLoC1_A = "" : xForecastIcon1_A = ""
                xForecastDay2_A = "" : xForecastWx2_A = "" : xForecastHiF2_A = "" : xForecastLoF2_A = "" : xForecastHiC2_A = "" : xForecastLoC2_A = "" : xForecastIcon2_A = ""
                xForecastDay3_A = "" : xForecastWx3_A = "" : xForecastHiF3_A = "" : xForecastLoF3_A = "" : xForecastHiC3_A = "" : xForecastLoC3_A = "" : xForecastIcon3_A = ""
                xForecastDay4_A = "" : xForecastWx4_A = "" : xForecastHiF4_A = "" : xForecastLoF4_A = "" : xForecastHiC4_A = "" : xForecastLoC4_A = "" : xForecastIcon4_A = ""
                xForecastDay5_A = "" : xForecastWx5_A = "" : xForecastHiF5_A = "" : xForecastLoF5_A = "" : xForecastHiC5_A = "" : xForecastLoC5_A = "" : xForecastIcon5_A = ""
                xForecastDay6_A = "" : xForecastWx6_A = "" : xForecastHiF6_A = "" : xForecastLoF6_A = "" : xForecastHiC6_A = "" : xForecastLoC6_A = "" : xForecastIcon6_A = ""
                ' A field left out of these seven lines would keep showing the previous location's
                ' value after a search that finds nothing, so this list must match the one filled
                ' above.
                xForecastDay7_A = "" : xForecastWx7_A = "" : xForecastHiF7_A = "" : xForecastLoF7_A = "" : xForecastHiC7_A = "" : xForecastLoC7_A = "" : xForecastIcon7_A = ""
            End If

            ' Closing a connection that is already closed does nothing, so this call and the one
            ' in the Catch are both harmless after Fill.
            objCon.Close()
        Catch Exc As Exception
            ' The connection may never have been opened, for example when the error came from the
            ' query or from reading a column. Close is still called here so that an error raised
            ' while the connection was open does not leave it open.
            objCon.Close()
            ' The message is written to the console as well as logged, so it can be seen when the
            ' process runs with a console attached.
            Console.WriteLine(Exc.Message)
            ' The function name and message go to the main window's status log, which is where
            ' this error becomes visible on the display screen.
            xFunctionName = "Get7DaysForecasts_A"
            ' Both sides are strings, so + joins them here the same way & would, giving text such
            ' as "Error: " followed by the exception message.
            xValue = "Error: " + Exc.Message
            ' The two shared fields are set just before this call and passed as its arguments, so
            ' the log receives this method's name and message. The fields keep those values until
            ' another method sets them.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
