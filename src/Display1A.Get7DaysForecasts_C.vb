Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Security.Cryptography

Imports Dart.PowerTCP.Ftp 'imports ftp functionality

Imports EACompression
Imports EACompression.ZipFile
Imports EACompression.CompressionMethod

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlTypes

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form


#Region "Ticket 1139 Changes"

    ''' <summary>
    ''' Loads the first WeatherData row whose Zip equals xWeatherZipCode3 into the 49 forecast
    ''' fields. Errors are not rethrown; they are logged and the method returns normally.
    ''' </summary>
    Private Sub Get7DaysForecasts_C()
        ' The connection string is read from My.Settings on every call rather than kept in a
        ' field, so each load uses whatever the setting holds at that moment.
        Dim xSQLConnectString As String = My.Settings.ixsaVexConnectionString
        ' The connection is created before the Try so that the Catch can still reach it to call
        ' Close. The constructor sits outside the Try, so an exception it raises, such as one for
        ' a malformed connection string, goes to the caller and is not written to the status log.
        Dim cnnDB As New SqlConnection(xSQLConnectString)
        ' This method writes only the fields ending in _C and reads only xWeatherZipCode3. The
        ' Get7DaysForecasts_D method in this document fills the _D fields from xWeatherZipCode4,
        ' so the two loads do not overwrite each other's forecasts. One Try covers the query, the
        ' fill and every assignment, so a failure at any of these steps lands in the same Catch.
        Try
            ' The SQL text is fixed and only the zip code varies. The zip code reaches the server
            ' through the @Zip parameter, not through string building.
            Dim SQLString As String
            ' Every column named here must match an Item("...") lookup below; a lookup of a name
            ' missing from this list throws and jumps to the Catch.
            SQLString = "SELECT ForecastDay1, ForecastWx1, ForecastHiF1, ForecastLoF1, ForecastHiC1, ForecastLoC1, " & _
                "ForecastIcon1, ForecastDay2, ForecastWx2, ForecastHiF2, ForecastLoF2, ForecastHiC2, ForecastLoC2, " & _
                "ForecastIcon2, ForecastDay3, ForecastWx3, ForecastHiF3, ForecastLoF3, ForecastHiC3, ForecastLoC3, " & _
                "ForecastIcon3, ForecastDay4, ForecastWx4, ForecastHiF4, ForecastLoF4, ForecastHiC4, ForecastLoC4, " & _
                "ForecastIcon4, ForecastDay5, ForecastWx5, ForecastHiF5, ForecastLoF5, ForecastHiC5, " & _
                "ForecastLoC5, ForecastIcon5, " & _
                "ForecastDay6, ForecastWx6, ForecastHiF6, ForecastLoF6, ForecastHiC6, ForecastLoC6, " & _
                "ForecastIcon6, ForecastDay7, ForecastWx7, ForecastHiF7, ForecastLoF7, ForecastHiC7, " & _
                "ForecastLoC7, ForecastIcon7 FROM WeatherData" & _
                " WHERE Zip = @Zip"

            ' The adapter builds its SelectCommand from the text and connection passed to its
            ' constructor. That is why the parameter can be added straight to
            ' SelectCommand.Parameters without creating a command by hand.
            Dim daForecasts As SqlDataAdapter
            ' Constructing the adapter does not contact the server. Nothing is sent until Fill
            ' runs.
            daForecasts = New SqlDataAdapter(SQLString, cnnDB)
            ' If() turns a Nothing zip code into "", so a parameter value is always supplied; an
            ' empty code matches only rows whose Zip is empty.
            daForecasts.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode3, ""))
            ' A new DataSet is made on each call, so Rows(0) below can only come from this call's
            ' query and never from an earlier load.
            Dim dsForecasts As DataSet
            dsForecasts = New DataSet
            ' Fill opens the closed connection itself and closes it again when done, so no
            ' explicit Open is needed.
            daForecasts.Fill(dsForecasts, "daForecasts")
            ' rowCount is only compared with zero, so one matching row and many matching rows take
            ' the same path. For example, zip "12345" with two rows gives rowCount 2, and only the
            ' first of them is read.
            Dim rowCount As Integer
            ' The table name must be the same string given to Fill, or Tables() returns Nothing
            ' and the next line throws.
            rowCount = dsForecasts.Tables("daForecasts").Rows.Count
            ' With no matching row nothing is assigned, so every field keeps whatever the previous
            ' call left, or Nothing on the first call.
            If rowCount = 0 Then
            Else
                ' Only Rows(0) is read; if several rows share the zip code, which one comes first
                ' depends on the database and is not fixed by this query. DBNull becomes "" here
                ' so that callers never see DBNull.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")) = True Then
                    ' The empty string here looks the same as a column that really held an empty
                    ' string, so callers cannot tell a NULL from blank text.
                    xForecastDay1_C = ""
                Else
                    ' The Object to String assignment relies on Option Strict Off; a numeric
                    ' column value such as 72 arrives as "72".
                    xForecastDay1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay1")
                End If
                ' Each block looks the column up twice, once for IsDBNull and once for the value.
                ' Both lookups read the same in-memory DataRow, so the second costs no trip to the
                ' database.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")) = True Then
                    xForecastWx1_C = ""
                Else
                    ' Fill has already copied the row into the DataSet, so this read works even
                    ' though the connection is closed by now.
                    xForecastWx1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx1")
                End If
                ' The high and low of each day are read independently. Nothing checks that both
                ' are present or that the high is not below the low, so a day can end up with a
                ' high of "" beside a low of "58".
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")) = True Then
                    xForecastHiF1_C = ""
                Else
                    xForecastHiF1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")) = True Then
                    xForecastLoF1_C = ""
                Else
                    xForecastLoF1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF1")
                End If
                ' The icon value is copied exactly as stored. Nothing here checks it against any
                ' set of known icons.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")) = True Then
                    xForecastIcon1_C = ""
                Else
                    xForecastIcon1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon1")
                End If
                ' Day 2 repeats day 1 with every column and field suffix changed from 1 to 2. A
                ' slip such as reading ForecastWx2 into xForecastWx3_C would compile and run
                ' without any error, because nothing ties a column to its field except these
                ' lines.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")) = True Then
                    xForecastDay2_C = ""
                Else
                    xForecastDay2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")) = True Then
                    xForecastWx2_C = ""
                Else
                    xForecastWx2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")) = True Then
                    xForecastHiF2_C = ""
                Else
                    xForecastHiF2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")) = True Then
                    xForecastLoF2_C = ""
                Else
                    xForecastLoF2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")) = True Then
                    xForecastIcon2_C = ""
                Else
                    xForecastIcon2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon2")
                End If
                ' Each day's blocks are independent. A NULL in one of day 3's columns blanks only
                ' that field and leaves the other days untouched.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")) = True Then
                    xForecastDay3_C = ""
                Else
                    xForecastDay3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")) = True Then
                    xForecastWx3_C = ""
                Else
                    xForecastWx3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")) = True Then
                    xForecastHiF3_C = ""
                Else
                    xForecastHiF3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")) = True Then
                    xForecastLoF3_C = ""
                Else
                    xForecastLoF3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")) = True Then
                    xForecastIcon3_C = ""
                Else
                    xForecastIcon3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon3")
                End If
                ' The per-day order is always Day, Wx, HiF, LoF, Icon, giving 35 assignments
                ' across days 1 to 7 before the Celsius pairs begin. Keeping that order makes a
                ' missing or doubled block easy to spot.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")) = True Then
                    xForecastDay4_C = ""
                Else
                    xForecastDay4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")) = True Then
                    xForecastWx4_C = ""
                Else
                    xForecastWx4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")) = True Then
                    xForecastHiF4_C = ""
                Else
                    xForecastHiF4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")) = True Then
                    xForecastLoF4_C = ""
                Else
                    xForecastLoF4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")) = True Then
                    xForecastIcon4_C = ""
                Else
                    xForecastIcon4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")) = True Then
                    xForecastDay5_C = ""
                Else
                    xForecastDay5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")) = True Then
                    xForecastWx5_C = ""
                Else
                    xForecastWx5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")) = True Then
                    xForecastHiF5_C = ""
                Else
                    xForecastHiF5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")) = True Then
                    xForecastLoF5_C = ""
                Else
                    xForecastLoF5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")) = True Then
                    xForecastIcon5_C = ""
                Else
                    xForecastIcon5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")) = True Then
                    xForecastDay6_C = ""
                Else
                    xForecastDay6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")) = True Then
                    xForecastWx6_C = ""
                Else
                    xForecastWx6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")) = True Then
                    xForecastHiF6_C = ""
                Else
                    xForecastHiF6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")) = True Then
                    xForecastLoF6_C = ""
                Else
                    xForecastLoF6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")) = True Then
                    xForecastIcon6_C = ""
                Else
                    xForecastIcon6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon6")
                End If
                ' Day 7 is the last block of this group. Once it finishes, every day, text,
                ' Fahrenheit and icon field holds this call's values, while the Celsius fields
                ' still hold the previous call's until the next block runs.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")) = True Then
                    xForecastDay7_C = ""
                Else
                    xForecastDay7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastDay7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")) = True Then
                    xForecastWx7_C = ""
                Else
                    xForecastWx7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastWx7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")) = True Then
                    xForecastHiF7_C = ""
                Else
                    xForecastHiF7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiF7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")) = True Then
                    xForecastLoF7_C = ""
                Else
                    xForecastLoF7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoF7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")) = True Then
                    xForecastIcon7_C = ""
                Else
                    xForecastIcon7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastIcon7")
                End If
                ' These lookups go by column name, so their place after day 7 does not matter for
                ' the values read. It does matter on failure: an exception partway leaves the
                ' fields already assigned updated and the later ones at their old values.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")) = True Then
                    ' Celsius values come from their own columns, and nothing here converts from
                    ' Fahrenheit. HiC1 can therefore be "" while HiF1 holds a value, or the two
                    ' can describe different temperatures if the table stores them that way.
                    xForecastHiC1_C = ""
                Else
                    ' This value comes from the same Rows(0) as the Fahrenheit values. After a
                    ' complete run, both units for a day always come from one database record.
                    xForecastHiC1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")) = True Then
                    xForecastLoC1_C = ""
                Else
                    xForecastLoC1_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC1")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")) = True Then
                    xForecastHiC2_C = ""
                Else
                    xForecastHiC2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")) = True Then
                    xForecastLoC2_C = ""
                Else
                    xForecastLoC2_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC2")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")) = True Then
                    xForecastHiC3_C = ""
                Else
                    xForecastHiC3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")) = True Then
                    xForecastLoC3_C = ""
                Else
                    xForecastLoC3_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC3")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")) = True Then
                    xForecastHiC4_C = ""
                Else
                    xForecastHiC4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC4")
                End If
                ' Day 4's Celsius pair sits in the middle of this group. If a lookup throws here,
                ' days 1 to 3 already have new Celsius values while days 4 to 7 do not.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")) = True Then
                    xForecastLoC4_C = ""
                Else
                    xForecastLoC4_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC4")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")) = True Then
                    xForecastHiC5_C = ""
                Else
                    xForecastHiC5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")) = True Then
                    xForecastLoC5_C = ""
                Else
                    xForecastLoC5_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC5")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")) = True Then
                    xForecastHiC6_C = ""
                Else
                    xForecastHiC6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC6")
                End If
                ' For example, if the LoC6 lookup throws, HiC6 is already new, while LoC6, HiC7
                ' and LoC7 keep the values from the last successful load.
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")) = True Then
                    xForecastLoC6_C = ""
                Else
                    xForecastLoC6_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC6")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")) = True Then
                    xForecastHiC7_C = ""
                Else
                    xForecastHiC7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastHiC7")
                End If
                If IsDBNull(dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")) = True Then
                    xForecastLoC7_C = ""
                Else
                    ' This is the last assignment. Only when it has run do all 49 _C fields come
                    ' from the row this call read.
                    xForecastLoC7_C = dsForecasts.Tables("daForecasts").Rows(0).Item("ForecastLoC7")
                End If

            End If
            ' Fill has already closed the connection, and Close on a closed connection does
            ' nothing, so this call and the one in the Catch can both run safely.
            cnnDB.Close()

        Catch exAll As Exception
            ' The connection may never have been opened when the error occurred; Close is still
            ' valid in that state.
            cnnDB.Close()
            ' Only the message text is written, here and in the log. The exception type and stack
            ' trace are dropped, so two different failures with the same message look alike.
            Console.WriteLine(exAll.Message)
            ' The method name is a string literal. Renaming the method does not change how its
            ' failures appear in the log unless this string is edited too.
            xFunctionName = "Get7DaysForecasts_C"
            ' The text is prefixed with "Error: " so that it can be told apart in the status log
            ' from entries that are not errors.
            xValue = "Error: " & exAll.Message
            ' An exception thrown by UpdateStatusLog itself is not caught here. It leaves this
            ' method and reaches the caller.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub


#End Region

End Class
