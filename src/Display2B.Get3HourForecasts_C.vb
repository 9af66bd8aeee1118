' Loads the seven forecast slots stored for the zip code in xWeatherZipCode3 from the WeatherData
' table and copies them into the form's _C fields, turning database nulls into empty strings. A
' parameterized SqlDataAdapter fills a DataSet, and only the first returned row is read. When no
' row matches, every field keeps whatever value it held before the call. Any failure is written to
' the console and passed to Main.UpdateStatusLog under this method's name, so the method itself
' never throws.
Imports System.Data.SqlClient
Imports System.Xml.XPath

Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

#Region "Get Weather"


    ''' <summary>
    ''' Takes no arguments and returns nothing. Its whole result is the 42 _C fields it assigns, six
    ''' per slot for slots 1 through 7: Day, Wx, TempF, TempC, Time and Icon. A caller must read
    ''' those fields after this call returns.
    ''' </summary>
    Private Sub Get3HourForecasts_C()
        Dim xConnection As String
        ' The connection string comes from the application settings, so the target database can
        ' change without editing this code.
        xConnection = My.Settings.ixsaVexConnectionString
        ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when it finishes.
        Dim Conn As SqlConnection = New SqlConnection(xConnection)
        Dim Sql As String
        Try
            ' Selects 42 columns, the same six columns repeated for slots 1 to 7, for a single zip
            ' code. The column names here must match the names read below, or the read throws and
            ' the catch block logs it.
            Sql = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            Dim da As SqlDataAdapter = New SqlDataAdapter(Sql, Conn)
            ' If() turns a Nothing zip code into an empty string, so the parameter always has a
            ' value. The query then looks for rows whose Zip is empty instead of failing.
            da.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            Dim ds As DataSet = New DataSet
            ' Opens the connection, runs the query and loads the results into a table named
            ' daForecasts. The reads below depend on that name.
            da.Fill(ds, "daForecasts")
            Dim xRows As Integer = ds.Tables("daForecasts").Rows.Count
            ' With zero rows, nothing is assigned, so stale values from an earlier call or another
            ' zip code stay in the fields. When several rows share a zip, only Rows(0) is used.
            If xRows <> 0 Then
                '3 Hour Forecasts
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day1")) Then
                    ' Every column follows the same rule: DBNull becomes an empty string, and any
                    ' other value is assigned as read. A caller can test for empty text instead of
                    ' checking for nulls.
                    xDay1_C = ""
                Else
                    xDay1_C = ds.Tables("daForecasts").Rows(0)("Day1")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx1")) Then
                    xWx1_C = ""
                Else
                    xWx1_C = ds.Tables("daForecasts").Rows(0)("Wx1")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF1")) Then
                    xTempF1_C = ""
                Else
                    xTempF1_C = ds.Tables("daForecasts").Rows(0)("TempF1")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time1")) Then
                    xTime1_C = ""
                Else
                    xTime1_C = ds.Tables("daForecasts").Rows(0)("Time1")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon1")) Then
                    xIcon1_C = ""
                Else
                    xIcon1_C = ds.Tables("daForecasts").Rows(0)("Icon1")
                End If
                ' Slot 2 starts here. Each column is checked on its own, so one slot can be partly
                ' filled. For example, a null Day2 with Wx2 = "Rain" gives xDay2_C = "" and xWx2_C
                ' = "Rain".
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day2")) Then
                    xDay2_C = ""
                Else
                    xDay2_C = ds.Tables("daForecasts").Rows(0)("Day2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx2")) Then
                    xWx2_C = ""
                Else
                    xWx2_C = ds.Tables("daForecasts").Rows(0)("Wx2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF2")) Then
                    xTempF2_C = ""
                Else
                    xTempF2_C = ds.Tables("daForecasts").Rows(0)("TempF2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time2")) Then
                    xTime2_C = ""
                Else
                    xTime2_C = ds.Tables("daForecasts").Rows(0)("Time2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon2")) Then
                    xIcon2_C = ""
                Else
                    xIcon2_C = ds.Tables("daForecasts").Rows(0)("Icon2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day3")) Then
                    xDay3_C = ""
                Else
                    xDay3_C = ds.Tables("daForecasts").Rows(0)("Day3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx3")) Then
                    xWx3_C = ""
                Else
                    xWx3_C = ds.Tables("daForecasts").Rows(0)("Wx3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF3")) Then
                    xTempF3_C = ""
                Else
                    xTempF3_C = ds.Tables("daForecasts").Rows(0)("TempF3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time3")) Then
                    xTime3_C = ""
                Else
                    xTime3_C = ds.Tables("daForecasts").Rows(0)("Time3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon3")) Then
                    xIcon3_C = ""
                Else
                    xIcon3_C = ds.Tables("daForecasts").Rows(0)("Icon3")
                End If
                ' Slots 4 to 7 repeat the slot 1 pattern. Adding an eighth slot would mean adding
                ' its columns to the SELECT and another block of five checks here.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day4")) Then
                    xDay4_C = ""
                Else
                    xDay4_C = ds.Tables("daForecasts").Rows(0)("Day4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx4")) Then
                    xWx4_C = ""
                Else
                    xWx4_C = ds.Tables("daForecasts").Rows(0)("Wx4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF4")) Then
                    xTempF4_C = ""
                Else
                    xTempF4_C = ds.Tables("daForecasts").Rows(0)("TempF4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time4")) Then
                    xTime4_C = ""
                Else
                    xTime4_C = ds.Tables("daForecasts").Rows(0)("Time4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon4")) Then
                    xIcon4_C = ""
                Else
                    xIcon4_C = ds.Tables("daForecasts").Rows(0)("Icon4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day5")) Then
                    xDay5_C = ""
                Else
                    xDay5_C = ds.Tables("daForecasts").Rows(0)("Day5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx5")) Then
                    xWx5_C = ""
                Else
                    xWx5_C = ds.Tables("daForecasts").Rows(0)("Wx5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF5")) Then
                    xTempF5_C = ""
                Else
                    xTempF5_C = ds.Tables("daForecasts").Rows(0)("TempF5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time5")) Then
                    xTime5_C = ""
                Else
                    xTime5_C = ds.Tables("daForecasts").Rows(0)("Time5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon5")) Then
                    xIcon5_C = ""
                Else
                    xIcon5_C = ds.Tables("daForecasts").Rows(0)("Icon5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day6")) Then
                    xDay6_C = ""
                Else
                    xDay6_C = ds.Tables("daForecasts").Rows(0)("Day6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx6")) Then
                    xWx6_C = ""
                Else
                    xWx6_C = ds.Tables("daForecasts").Rows(0)("Wx6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF6")) Then
                    xTempF6_C = ""
                Else
                    xTempF6_C = ds.Tables("daForecasts").Rows(0)("TempF6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time6")) Then
                    xTime6_C = ""
                Else
                    xTime6_C = ds.Tables("daForecasts").Rows(0)("Time6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon6")) Then
                    xIcon6_C = ""
                Else
                    xIcon6_C = ds.Tables("daForecasts").Rows(0)("Icon6")
                End If
                ' Slot 7 is the last slot read. After it, only the Celsius columns remain.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Day7")) Then
                    xDay7_C = ""
                Else
                    xDay7_C = ds.Tables("daForecasts").Rows(0)("Day7")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Wx7")) Then
                    xWx7_C = ""
                Else
                    xWx7_C = ds.Tables("daForecasts").Rows(0)("Wx7")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempF7")) Then
                    xTempF7_C = ""
                Else
                    xTempF7_C = ds.Tables("daForecasts").Rows(0)("TempF7")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Time7")) Then
                    xTime7_C = ""
                Else
                    xTime7_C = ds.Tables("daForecasts").Rows(0)("Time7")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("Icon7")) Then
                    xIcon7_C = ""
                Else
                    xIcon7_C = ds.Tables("daForecasts").Rows(0)("Icon7")
                End If
                ' The Celsius columns for all seven slots are read here, after the other five
                ' fields of every slot. Each assignment depends on nothing else, so this order
                ' changes no result.
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC1")) Then
                    xTempC1_C = ""
                Else
                    xTempC1_C = ds.Tables("daForecasts").Rows(0)("TempC1")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC2")) Then
                    xTempC2_C = ""
                Else
                    xTempC2_C = ds.Tables("daForecasts").Rows(0)("TempC2")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC3")) Then
                    xTempC3_C = ""
                Else
                    xTempC3_C = ds.Tables("daForecasts").Rows(0)("TempC3")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC4")) Then
                    xTempC4_C = ""
                Else
                    xTempC4_C = ds.Tables("daForecasts").Rows(0)("TempC4")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC5")) Then
                    xTempC5_C = ""
                Else
                    xTempC5_C = ds.Tables("daForecasts").Rows(0)("TempC5")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC6")) Then
                    xTempC6_C = ""
                Else
                    xTempC6_C = ds.Tables("daForecasts").Rows(0)("TempC6")
                End If
                If IsDBNull(ds.Tables("daForecasts").Rows(0)("TempC7")) Then
                    xTempC7_C = ""
                Else
                    xTempC7_C = ds.Tables("daForecasts").Rows(0)("TempC7")
                End If
            End If
            ' Fill has already closed the connection, and calling Close on a closed SqlConnection
            ' does nothing. This line keeps the success path symmetric with the catch block.
            Conn.Close()
        Catch ex As Exception
            ' Also runs if Fill or any field read throws. A connection left open by the failed
            ' step is released before logging.
            Conn.Close()
            ' Only the exception's message is printed to the console. The stack trace is not kept
            ' anywhere.
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields overwritten on every error. They hold
            ' only the most recent failure before it is handed to the status log.
            xFunctionName = "Get3HourForecasts_C"
            xValue = "Error: " & ex.Message
            ' Reports the error through Main.UpdateStatusLog instead of rethrowing it. The caller
            ' cannot tell from the return whether the fields were refreshed, left stale, or only
            ' partly assigned when an exception hit midway through the reads.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

#End Region


End Class
