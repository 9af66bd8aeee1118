' Looks up the stored forecast row for the zip code in xWeatherZipCode2 and copies its seven
' forecast slots into the form's _B fields, one field per column. Each slot has a day, weather
' text, Fahrenheit and Celsius temperatures, a time and an icon value, and a database null becomes
' an empty string. The method reads shared state (the zip and the connection setting) and writes
' only form-level fields, so code that displays those fields must run after it to see the new
' values. On any exception it stores the method name and message in xFunctionName and xValue and
' passes them to the main form's status log instead of throwing.
Imports System.Media
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Management
Imports System.Windows.Forms.Design
Imports WMPLib
Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

#Region "Temp Table Functions"

#Region "DataBase Functions"

    ''' <summary>
    ''' Returns nothing. Its results exist only as the 42 xDay, xWx, xTempF, xTempC, xTime and xIcon
    ''' _B fields, which keep their previous values when no row matches the zip.
    ''' </summary>
    Private Sub Get3HourForecasts_B()
        ' This function checks to see if certain data is in the db
        Dim cSQLConnection As String = My.Settings.ixsaVexConnectionString
        ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection for
        ' the length of the query and closes it again afterwards.
        Dim ocnSQLConnection As New SqlConnection(cSQLConnection)

        Try
            ' The zip is passed as a parameter rather than joined into the text, so its contents
            ' cannot change the SQL. Column order in this list does not matter, because every read
            ' below goes by column name.
            Dim sSelect2 As String = "SELECT Day1, Wx1, TempF1, TempC1, Time1, Icon1, Day2, Wx2, TempF2, TempC2, Time2, Icon2, Day3, Wx3, TempF3, TempC3, Time3, Icon3, Day4, Wx4, TempF4, TempC4, Time4, Icon4, Day5, Wx5, TempF5, TempC5, Time5, Icon5, Day6, Wx6, TempF6, TempC6, Time6, Icon6, Day7, Wx7, TempF7, TempC7, Time7, Icon7 FROM WeatherData WHERE Zip = @Zip"
            Dim daForecasts As New SqlDataAdapter(sSelect2, ocnSQLConnection)
            ' If() puts an empty string in place of xWeatherZipCode2 when it is Nothing, so
            ' AddWithValue always receives a string. The query then matches only rows whose Zip is
            ' empty.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode2, ""))
            Dim dsForecasts As New DataSet
            ' Fill names the result table "daForecasts". Every lookup below must use that same
            ' name, or Tables() returns Nothing and the first access throws into the Catch.
            daForecasts.Fill(dsForecasts, "daForecasts")
            ' Rows.Count is the number of WeatherData rows whose Zip equals the parameter.
            Dim intForecasts As Integer = dsForecasts.Tables("daForecasts").Rows.Count
            ' Zero rows skips every assignment, leaving all _B fields unchanged rather than
            ' cleared. If several rows share the zip, only the first one returned, Rows(0), is
            ' used.
            If intForecasts <> 0 Then
                ' Each column follows the same pattern: DBNull becomes "", and otherwise the
                ' Object from Item is assigned through Visual Basic's implicit conversion to the
                ' field's type. For example, a row with Day1 NULL and Wx1 'Sunny' gives xDay1_B =
                ' "" and xWx1_B = "Sunny".
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day1")) Then
                    xDay1_B = ""
                Else
                    xDay1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx1")) Then
                    xWx1_B = ""
                Else
                    xWx1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF1")) Then
                    xTempF1_B = ""
                Else
                    ' A conversion failure on any value jumps straight to the Catch. Fields
                    ' assigned before it then hold new values, and those after it keep their old
                    ' ones.
                    xTempF1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time1")) Then
                    xTime1_B = ""
                Else
                    xTime1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon1")) Then
                    xIcon1_B = ""
                Else
                    xIcon1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon1")
                End If
                ' Slots are read in order 1 through 7, taking day, weather, Fahrenheit, time and
                ' icon for each slot. The Celsius values are read separately after slot 7.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day2")) Then
                    xDay2_B = ""
                Else
                    xDay2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx2")) Then
                    xWx2_B = ""
                Else
                    xWx2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF2")) Then
                    xTempF2_B = ""
                Else
                    xTempF2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time2")) Then
                    xTime2_B = ""
                Else
                    xTime2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon2")) Then
                    xIcon2_B = ""
                Else
                    xIcon2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day3")) Then
                    xDay3_B = ""
                Else
                    xDay3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx3")) Then
                    xWx3_B = ""
                Else
                    xWx3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF3")) Then
                    xTempF3_B = ""
                Else
                    xTempF3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time3")) Then
                    xTime3_B = ""
                Else
                    xTime3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon3")) Then
                    xIcon3_B = ""
                Else
                    xIcon3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day4")) Then
                    xDay4_B = ""
                Else
                    xDay4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx4")) Then
                    xWx4_B = ""
                Else
                    xWx4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF4")) Then
                    xTempF4_B = ""
                Else
                    xTempF4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time4")) Then
                    xTime4_B = ""
                Else
                    xTime4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon4")) Then
                    xIcon4_B = ""
                Else
                    xIcon4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day5")) Then
                    xDay5_B = ""
                Else
                    xDay5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx5")) Then
                    xWx5_B = ""
                Else
                    xWx5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF5")) Then
                    xTempF5_B = ""
                Else
                    xTempF5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time5")) Then
                    xTime5_B = ""
                Else
                    xTime5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon5")) Then
                    xIcon5_B = ""
                Else
                    xIcon5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day6")) Then
                    xDay6_B = ""
                Else
                    xDay6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx6")) Then
                    xWx6_B = ""
                Else
                    xWx6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF6")) Then
                    xTempF6_B = ""
                Else
                    xTempF6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time6")) Then
                    xTime6_B = ""
                Else
                    xTime6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon6")) Then
                    xIcon6_B = ""
                Else
                    xIcon6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Day7")) Then
                    xDay7_B = ""
                Else
                    xDay7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Day7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Wx7")) Then
                    xWx7_B = ""
                Else
                    xWx7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Wx7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempF7")) Then
                    xTempF7_B = ""
                Else
                    xTempF7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempF7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Time7")) Then
                    xTime7_B = ""
                Else
                    xTime7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Time7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("Icon7")) Then
                    xIcon7_B = ""
                Else
                    xIcon7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("Icon7")
                End If
                ' All seven Celsius columns are handled together here at the end. A failure
                ' anywhere in the slots above therefore leaves every xTempC_B field at its
                ' previous value, even for slots whose other fields were already updated.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC1")) Then
                    xTempC1_B = ""
                Else
                    xTempC1_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC2")) Then
                    xTempC2_B = ""
                Else
                    xTempC2_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC3")) Then
                    xTempC3_B = ""
                Else
                    xTempC3_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC4")) Then
                    xTempC4_B = ""
                Else
                    xTempC4_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC5")) Then
                    xTempC5_B = ""
                Else
                    xTempC5_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC6")) Then
                    xTempC6_B = ""
                Else
                    xTempC6_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC6")
                End If
                ' This is the last assignment. Once it completes, all 42 fields reflect the single
                ' row that was read.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("TempC7")) Then
                    xTempC7_B = ""
                Else
                    xTempC7_B = dsForecasts.Tables("daForecasts").Rows(0).Item("TempC7")
                End If
            End If
            ' Fill has already closed the connection it opened, so this Close has no further
            ' effect on the success path. Close on a closed SqlConnection does not throw.
            ocnSQLConnection.Close()

        Catch ex As Exception
            ' Close is repeated here so the connection is closed whichever step raised the
            ' exception. Calling it again on an already closed connection does not throw.
            ocnSQLConnection.Close()
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are form-level fields, not locals, so this overwrites
            ' whatever they held before with this method's name and the prefixed message.
            xFunctionName = "Get3HourForecasts_B"
            xValue = "Error: " & ex.Message
            ' The error goes to the main form's status log and the method then returns normally.
            ' Callers cannot tell from the call itself that the lookup failed, and the _B fields
            ' are left holding only old values or a mix of old and new ones.
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

#End Region

#End Region

End Class
