Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Data.DataTable
Imports System.Data.DataSet
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading
Imports ThemedWizard
Imports EACompression

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every row for one zip from the remote WeatherData table and copies each into the local
    ''' WeatherData table. A row goes through UpdateWeatherData when the local table already has a
    ''' row for that zip, and through InsertWeatherData otherwise. Failures are logged through
    ''' UpdateStatusLog with a stage label and are not rethrown, so the caller never receives an
    ''' exception from this method. The thread culture is set to en-US for the whole run and put
    ''' back at the end.
    ''' </summary>
    Private Sub Get_WeatherData(ByVal xWeatherZipCode As String)

        ' The row values below reach String, Integer and Date variables through Visual Basic's
        ' implicit conversion, which follows the thread's current culture. Pinning en-US gives one
        ' text format for numbers and dates whatever the machine locale. For example, a decimal
        ' column holding 21.5 becomes "21.5" here, not "21,5" as under a culture with a comma
        ' separator. curCulture must already hold the culture to go back to, since the end of the
        ' method restores it. The comparison is by culture name, so a thread already on en-US is
        ' left as it is.
        If curCulture.ToString <> "en-US" Then
            ' Only CurrentCulture is replaced. CurrentUICulture keeps its value, so resource
            ' lookups and the language of exception messages that reach UpdateStatusLog still
            ' follow the UI culture. The setting belongs to the running thread alone, and other
            ' threads keep their own cultures. The test reads curCulture, not
            ' Thread.CurrentThread.CurrentCulture, so if the two ever differ, curCulture decides
            ' whether the switch happens.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        End If

        ' The outer handler takes anything the per-row handlers do not catch: opening or filling
        ' from the remote database, a failed column conversion, or a failed local Open. Such a
        ' failure ends the method for all remaining rows. This Catch does not rethrow, so the
        ' culture restore after End Try still runs.
        Try

            ' The label is set before the remote connection opens, so it shows during the remote
            ' round trip. Nothing in this method changes it back, on success or on failure.
            StatusLabel.Text = "Updating LIVE Weather"

            ' The weather server's connection string is the WeatherServiceConnectionString setting.
            Dim DSN As String = My.Settings.WeatherServiceConnectionString 'Connection Information
            ' condbixsaVex is declared outside this method, so the object made here is what every
            ' other member of Main sees in that field until something replaces it. This method
            ' closes and disposes it before the row loop starts. The constructor only parses the
            ' connection string and sends nothing over the network. A malformed string throws
            ' ArgumentException at this point, and the outer handler logs it as
            ' Get_WeatherData-All with nothing read or written.
            condbixsaVex = New SqlConnection(DSN)
            ' The connection is opened explicitly so it stays open across the adapter setup and
            ' the Fill. It is closed again before the loop, so it is never held during the per-row
            ' local writes.
            condbixsaVex.Open()

            'Pull Table Info
            Dim sql As String = "SELECT * FROM WeatherData WHERE Zip = @Zip"
            ' Only the query text reaches the console. The zip value travels as a parameter and
            ' does not appear in this output.
            Console.WriteLine(sql)
            ' The constructor creates the adapter's SelectCommand from the query text and binds it
            ' to condbixsaVex. That connection is already open when Fill runs, so Fill uses it as
            ' it is and leaves it open afterwards. That is why the explicit Close further down is
            ' needed to release it.
            dadbixsaVex = New SqlDataAdapter(sql, condbixsaVex) 'Pull SQL
            ' SqlClient binds by name: "@Zip" must match the marker in the query. If(xWeatherZipCode, "") turns Nothing
            ' into an empty string, so the parameter always carries a value. A missing zip then
            ' matches only remote rows whose Zip is the empty string, and never rows whose Zip is
            ' NULL.
            dadbixsaVex.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode, ""))
            cbdbixsaVex = New SqlCommandBuilder(dadbixsaVex) 'Commandbuilder
            ' Fill appends to whatever dtWeatherDataDetails already holds, which is why the table
            ' is created anew first. Every column name read in the loop must exist in this
            ' result. A missing column makes the row indexer throw. The outer handler catches
            ' that, and the remaining rows of this call are not written.
            dtWeatherDataDetails = New DataTable
            ' Fill makes one DataColumn for each column that SELECT * returns, named as the remote
            ' table names them. Later lookups such as Rows(incRows)("TZname") try an exact match
            ' first and then a case-insensitive one, so a remote column spelled TZName is still
            ' found. The exception is two remote columns that differ only in case, which makes the
            ' lookup throw. Fill's return value, the count of rows added, is not kept. Rows.Count
            ' supplies MaxRows instead.
            dadbixsaVex.Fill(dtWeatherDataDetails)

            ' The remote connection is released here. Everything after this point reads from the
            ' filled DataTable in memory and writes to the local database through separate
            ' SqlConnection objects.
            condbixsaVex.Close()
            ' With pooling, which SqlClient enables unless the connection string turns it off,
            ' Close hands the physical connection back to the pool instead of ending the session.
            ' The rows stay usable after this point because Fill copied them into the DataTable.
            ' Nothing below goes back to the remote server.
            condbixsaVex.Dispose()
            'Pull Data Start

            MaxRows = dtWeatherDataDetails.Rows.Count
            ' Console output of the row count. Zero means the remote table has nothing for this
            ' zip, and the local table will not be touched.
            Console.WriteLine(MaxRows)
            ' With no remote rows, nothing is written locally. An existing local row for this zip
            ' keeps its old values and its old AddedAt.
            If MaxRows > 0 Then
                ' This flag drives the outer Do loop only. The inner While does the row iteration,
                ' and the flag turns False only after the last row, so the outer body runs once.
                Dim WeatherDataDetails As Boolean = True
                ' The zero-based row index runs from 0 to MaxRows - 1. Every read in the loop body
                ' uses it, so it must not advance before the local write for the current row.
                Dim incRows As Integer = 0
                ' Do ... Loop While tests its condition only at the bottom, so the body is entered
                ' once before WeatherDataDetails is ever checked. That first pass has work to do
                ' only because MaxRows > 0 was tested just above, which guarantees the inner While
                ' starts with at least one row.
                Do
                ' The bound is MaxRows, captured once after Fill and never read again from the
                ' table. Rows are visited in the order the DataTable holds them, which is the
                ' order the remote query returned them. The query has no ORDER BY, so that order
                ' is whatever the server produced.
                While (incRows < (MaxRows))

                    ' Progress output for each row, paired with MaxRows on the next line.
                    Console.WriteLine("========================== incRows: " & incRows)
                    ' Both numbers print for every row. With five remote rows the console shows
                    ' incRows 0 to 4 beside MaxRows 5, so the pair tells how far through the zip's
                    ' rows the loop had got when a later failure message appears.
                    Console.WriteLine("MaxRows: " & MaxRows)

                    ' The String fields in this loop all follow one rule: DBNull cannot be
                    ' converted to String, so a NULL column becomes "". The stored procedures then
                    ' receive an empty nvarchar value for missing text instead of a null. A
                    ' non-null value is converted by Visual Basic's implicit conversion under the
                    ' en-US culture set above.
                    Dim weatherName As String
                    ' IsDBNull is True only for DBNull.Value. An empty string or a string of
                    ' spaces in the column is not DBNull and goes through the Else branch
                    ' unchanged. Each field looks its column up by name twice, once in this test
                    ' and once in the Else. The row body reads 265 columns this way, so a single
                    ' row costs 530 name lookups.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Name")) = True Then
                        ' After this line a NULL Name and an empty Name are the same value.
                        ' UpdateWeatherData and InsertWeatherData cannot tell them apart, and the
                        ' local table keeps no trace of which one the remote row held.
                        weatherName = ""
                    Else
                        ' Assigning the Object from the row indexer to a String is a narrowing
                        ' conversion that compiles only when Option Strict is Off. At run time it
                        ' follows CStr's rules: a Boolean column arrives as "True" or "False", and
                        ' a number arrives as its en-US text.
                        weatherName = dtWeatherDataDetails.Rows(incRows)("Name")
                    End If

                    Dim weatherCity As String
                    ' Every read in this body uses the same incRows. All 265 values passed to the
                    ' procedure therefore come from one DataRow, and a row's values are never
                    ' mixed with those of the row before or after it.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("City")) = True Then
                        weatherCity = ""
                    Else
                        ' AddWithValue sizes the nvarchar parameter to the text it is given, so no
                        ' length limit applies on this side. A City longer than the @City declared
                        ' by the procedure is handled by SQL Server's own conversion to that
                        ' declared type, not by anything here.
                        weatherCity = dtWeatherDataDetails.Rows(incRows)("City")
                    End If

                    Dim weatherState As String
                    ' weatherState is tied to its column and to @State only by matching spellings
                    ' in three places: the column name in this block, the variable, and the
                    ' parameter name in each of the two lists.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("State")) = True Then
                        weatherState = ""
                    Else
                        ' Trailing padding is kept. A remote char(3) column holding the two
                        ' letters AB returns "AB " with a trailing space, and that padded text is
                        ' what reaches @State. Nothing here trims it.
                        weatherState = dtWeatherDataDetails.Rows(incRows)("State")
                    End If

                    Dim weatherCountry As String
                    ' Country gets no length or case handling. Apart from the NULL rule, the value
                    ' reaches @Country exactly as the remote row held it.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Country")) = True Then
                        weatherCountry = ""
                    Else
                        weatherCountry = dtWeatherDataDetails.Rows(incRows)("Country")
                    End If

                    ' A non-null TZ goes through Visual Basic's Integer conversion. A non-numeric
                    ' value throws and ends the run through the outer handler. A fractional value
                    ' is rounded half to even: 5.5 becomes 6 and 4.5 becomes 4.
                    Dim weatherTZ As Integer
                    ' The DBNull test must come before the conversion, because CInt cannot convert
                    ' DBNull and throws InvalidCastException. Mapping NULL to 0 means a missing TZ
                    ' and a stored 0 become the same int locally.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TZ")) = True Then
                        weatherTZ = 0
                    Else
                        ' A text TZ is parsed under en-US before rounding. "-5" becomes -5, and
                        ' "-5.5" becomes -6 under round half to even. An empty-string TZ is not
                        ' DBNull, so it reaches this line, CInt("") throws InvalidCastException,
                        ' and the outer handler ends the run.
                        weatherTZ = dtWeatherDataDetails.Rows(incRows)("TZ")
                    End If

                    Dim weatherTZName As String
                    ' TZname is copied as text with no check against TZ. The two stay exactly as
                    ' consistent locally as they were in the remote row.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TZname")) = True Then
                        weatherTZName = ""
                    Else
                        weatherTZName = dtWeatherDataDetails.Rows(incRows)("TZname")
                    End If

                    ' The astronomy fields for the first day. The same ten columns repeat for the
                    ' second day with the suffix 2. Each must map to the @ parameter with the same
                    ' name and suffix in both procedure calls.
                    Dim AstroPeriodDay1 As String
                    ' The day-1 block reads its ten columns in a fixed order. The first one
                    ' missing from the remote result throws at its indexer and the outer handler
                    ' takes over. No column after it is read, for this row or any later row.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("AstroPeriodDay1")) = True Then
                        AstroPeriodDay1 = ""
                    Else
                        ' AstroPeriodDay1 is passed as plain text. Nothing in this method relates
                        ' it to AstroDate1 or to the day-2 block, and each of the 20 astronomy
                        ' values is copied on its own.
                        AstroPeriodDay1 = dtWeatherDataDetails.Rows(incRows)("AstroPeriodDay1")
                    End If

                    ' AstroDate1 is a Date, so @AstroDate1 is sent as a datetime parameter. A
                    ' non-null text value is parsed under en-US rules, so a numeric day and month
                    ' are read month first.
                    Dim AstroDate1 As Date
                    ' The literal used for NULL lies inside SQL Server's datetime range. Date's
                    ' own default value, year 1, lies below that range, and a datetime parameter
                    ' holding it fails with SqlTypeException when the command runs. Without this
                    ' assignment, every row with a NULL AstroDate1 would fail to write.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("AstroDate1")) = True Then
                        ' All 25 Date fields in this method use this same literal for NULL. In the
                        ' local table that value therefore cannot be told apart from a remote row
                        ' that really stored it.
                        AstroDate1 = #1/1/1900#
                    Else
                        ' A date or datetime column arrives as a DateTime and is copied with its
                        ' time part. Text is parsed month first. If the text's first number is 13
                        ' or more, it is not a valid month and CDate throws InvalidCastException.
                        ' The outer handler then ends the run for this row and all rows after it.
                        AstroDate1 = dtWeatherDataDetails.Rows(incRows)("AstroDate1")
                    End If

                    Dim Sunrise1 As String
                    ' Sunrise1 and the other rise and set fields are Strings, unlike AstroDate1.
                    ' If the remote columns are datetime, their values reach the procedures as
                    ' en-US text instead of as datetime parameters.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Sunrise1")) = True Then
                        Sunrise1 = ""
                    Else
                        ' CStr on a DateTime leaves out empty parts. A value whose time is
                        ' midnight gives only the date, and a value on Date's minimum day gives
                        ' only the time. A value carrying both a later date and a time of day
                        ' usually gives both, in the en-US general form "M/d/yyyy h:mm:ss tt".
                        Sunrise1 = dtWeatherDataDetails.Rows(incRows)("Sunrise1")
                    End If

                    Dim Sunset1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Sunset1")) = True Then
                        Sunset1 = ""
                    Else
                        ' For example, a Sunset1 DateTime at 18:05 on Date's minimum day becomes
                        ' "6:05:00 PM". The same time on a later day gets the date in front of it.
                        Sunset1 = dtWeatherDataDetails.Rows(incRows)("Sunset1")
                    End If

                    Dim Moonrise1 As String
                    ' Moonrise1 and Moonset1 are separate columns read separately. A remote row
                    ' with only one of them recorded yields one filled text and one empty one, and
                    ' both are passed as given.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Moonrise1")) = True Then
                        Moonrise1 = ""
                    Else
                        Moonrise1 = dtWeatherDataDetails.Rows(incRows)("Moonrise1")
                    End If

                    Dim Moonset1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Moonset1")) = True Then
                        Moonset1 = ""
                    Else
                        Moonset1 = dtWeatherDataDetails.Rows(incRows)("Moonset1")
                    End If

                    Dim MoonIllum1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("MoonIllum1")) = True Then
                        MoonIllum1 = ""
                    Else
                        ' MoonIllum1 is a String, so a numeric value such as 47 becomes "47". It
                        ' is not range-checked or converted back to a number here.
                        MoonIllum1 = dtWeatherDataDetails.Rows(incRows)("MoonIllum1")
                    End If

                    ' MoonAge1 is an Integer, so a fractional moon age in the column is rounded
                    ' half to even on conversion, and @MoonAge1 is sent as int.
                    Dim MoonAge1 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("MoonAge1")) = True Then
                        MoonAge1 = 0
                    Else
                        ' Text in MoonAge1 is parsed under en-US, so "12" gives 12. Text that is
                        ' not a number, including an empty string, throws InvalidCastException,
                        ' and the outer handler ends the run before this row is written.
                        MoonAge1 = dtWeatherDataDetails.Rows(incRows)("MoonAge1")
                    End If

                    Dim MoonPhase1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("MoonPhase1")) = True Then
                        MoonPhase1 = ""
                    Else
                        ' MoonPhase1 and MoonIcon1 are plain copies. Neither is derived here from
                        ' MoonAge1 or MoonIllum1.
                        MoonPhase1 = dtWeatherDataDetails.Rows(incRows)("MoonPhase1")
                    End If

                    Dim MoonIcon1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("MoonIcon1")) = True Then
                        MoonIcon1 = ""
                    Else
                        MoonIcon1 = dtWeatherDataDetails.Rows(incRows)("MoonIcon1")
                    End If

                    ' The second day's astronomy fields, with the same columns as day 1 and the
                    ' suffix 2.
                    Dim AstroPeriodDay2 As String
                    ' Each day block holds one Date, one Integer and eight Strings. The two days
                    ' together add 2 datetime, 2 int and 16 nvarchar parameters to each procedure
                    ' call.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("AstroPeriodDay2")) = True Then
                        AstroPeriodDay2 = ""
                    Else
                        AstroPeriodDay2 = dtWeatherDataDetails.Rows(incRows)("AstroPeriodDay2")
                    End If

                    Dim AstroDate2 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("AstroDate2")) = True Then
                        ' AstroDate2 has the same NULL default as AstroDate1. A remote row missing
                        ' only the second day's date still writes, with the default literal in
                        ' @AstroDate2.
                        AstroDate2 = #1/1/1900#
                    Else
                        ' A remote date or datetime2 value from before the datetime range converts
                        ' to Date here without complaint. The datetime parameter rejects it at
                        ' ExecuteNonQuery with SqlTypeException, so the -2 handler logs it and
                        ' this row is not written.
                        AstroDate2 = dtWeatherDataDetails.Rows(incRows)("AstroDate2")
                    End If

                    Dim Sunrise2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Sunrise2")) = True Then
                        Sunrise2 = ""
                    Else
                        ' Sunrise2 and the other day-2 texts follow the CStr rules shown for day
                        ' 1. With en-US in force, the time designators are "AM" and "PM" whatever
                        ' the machine locale.
                        Sunrise2 = dtWeatherDataDetails.Rows(incRows)("Sunrise2")
                    End If

                    Dim Sunset2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Sunset2")) = True Then
                        Sunset2 = ""
                    Else
                        Sunset2 = dtWeatherDataDetails.Rows(incRows)("Sunset2")
                    End If

                    Dim Moonrise2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Moonrise2")) = True Then
                        Moonrise2 = ""
                    Else
                        Moonrise2 = dtWeatherDataDetails.Rows(incRows)("Moonrise2")
                    End If

                    Dim Moonset2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Moonset2")) = True Then
                        Moonset2 = ""
                    Else
                        Moonset2 = dtWeatherDataDetails.Rows(incRows)("Moonset2")
                    End If

                    Dim MoonIllum2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("MoonIllum2")) = True Then
                        MoonIllum2 = ""
                    Else
                        MoonIllum2 = dtWeatherDataDetails.Rows(incRows)("MoonIllum2")
                    End If

                    Dim MoonAge2 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("MoonAge2")) = True Then
                        MoonAge2 = 0
                    Else
                        ' MoonAge2 rounds the same way as MoonAge1. 14.5 becomes 14 and 15.5
                        ' becomes 16, because a half value goes to the even neighbour.
                        MoonAge2 = dtWeatherDataDetails.Rows(incRows)("MoonAge2")
                    End If

                    Dim MoonPhase2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("MoonPhase2")) = True Then
                        MoonPhase2 = ""
                    Else
                        MoonPhase2 = dtWeatherDataDetails.Rows(incRows)("MoonPhase2")
                    End If

                    Dim MoonIcon2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("MoonIcon2")) = True Then
                        MoonIcon2 = ""
                    Else
                        ' MoonIcon2 closes the astronomy group. At this point 26 of the row's 265
                        ' values have been read: 6 location values and 20 astronomy values.
                        MoonIcon2 = dtWeatherDataDetails.Rows(incRows)("MoonIcon2")
                    End If

                    ' The current-observation fields, 23 in all from WxObStationID to ReportDate.
                    ' They appear once per row, not per period.
                    Dim WxObStationID As String
                    ' The observation block holds 22 Strings and one Integer, ReportEpoch. It adds
                    ' 22 nvarchar and one int parameter to each call.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WxObStationID")) = True Then
                        WxObStationID = ""
                    Else
                        ' WxObStationID is copied as text with no format check and passed to
                        ' @WxObStationID exactly as read.
                        WxObStationID = dtWeatherDataDetails.Rows(incRows)("WxObStationID")
                    End If

                    ' The temperature, humidity, wind, pressure and visibility readings are held
                    ' as String. A numeric column reaches the procedures as en-US text, such as
                    ' "21.5", and not as a number.
                    Dim TempC As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempC")) = True Then
                        TempC = ""
                    Else
                        ' For example, a remote value of -3.25 arrives as "-3.25". Under en-US the
                        ' minus sign and decimal point are the same characters on every machine,
                        ' so the procedure sees the same text wherever this runs.
                        TempC = dtWeatherDataDetails.Rows(incRows)("TempC")
                    End If

                    Dim TempF As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempF")) = True Then
                        TempF = ""
                    Else
                        ' TempF comes from its own column and is not computed from TempC. The two
                        ' stay exactly as consistent as the remote row made them.
                        TempF = dtWeatherDataDetails.Rows(incRows)("TempF")
                    End If

                    Dim ApparentC As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ApparentC")) = True Then
                        ApparentC = ""
                    Else
                        ' ApparentC and ApparentF are two independent copies in the same way. None
                        ' of the observation values is derived from another in this method.
                        ApparentC = dtWeatherDataDetails.Rows(incRows)("ApparentC")
                    End If

                    Dim ApparentF As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ApparentF")) = True Then
                        ApparentF = ""
                    Else
                        ApparentF = dtWeatherDataDetails.Rows(incRows)("ApparentF")
                    End If

                    Dim DewPointC As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointC")) = True Then
                        DewPointC = ""
                    Else
                        DewPointC = dtWeatherDataDetails.Rows(incRows)("DewPointC")
                    End If

                    Dim DewPointF As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointF")) = True Then
                        DewPointF = ""
                    Else
                        DewPointF = dtWeatherDataDetails.Rows(incRows)("DewPointF")
                    End If

                    Dim RelativeHumidity As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("RelativeHumidity")) = True Then
                        RelativeHumidity = ""
                    Else
                        ' RelativeHumidity is copied as text, so 85 becomes "85". No percent sign
                        ' is added or removed, and no range is checked.
                        RelativeHumidity = dtWeatherDataDetails.Rows(incRows)("RelativeHumidity")
                    End If

                    Dim WindSpeedKnots As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots")) = True Then
                        WindSpeedKnots = ""
                    Else
                        ' WindSpeedKnots and WindSpeedMPH come from separate columns. Neither is
                        ' converted from the other here.
                        WindSpeedKnots = dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots")
                    End If

                    Dim WindSpeedMPH As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH")) = True Then
                        WindSpeedMPH = ""
                    Else
                        WindSpeedMPH = dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH")
                    End If

                    Dim WindDirection As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindDirection")) = True Then
                        WindDirection = ""
                    Else
                        ' WindDirection and WindDirectionEng are independent copies of two
                        ' columns. The short-term periods read only the WindDirectionEng form.
                        WindDirection = dtWeatherDataDetails.Rows(incRows)("WindDirection")
                    End If

                    Dim WindDirectionEng As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindDirectionEng")) = True Then
                        WindDirectionEng = ""
                    Else
                        WindDirectionEng = dtWeatherDataDetails.Rows(incRows)("WindDirectionEng")
                    End If

                    Dim WindGustKnots As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindGustKnots")) = True Then
                        WindGustKnots = ""
                    Else
                        ' WindGustKnots and WindGustMPH follow the same rule: two texts read and
                        ' passed separately, with NULL giving "".
                        WindGustKnots = dtWeatherDataDetails.Rows(incRows)("WindGustKnots")
                    End If

                    Dim WindGustMPH As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindGustMPH")) = True Then
                        WindGustMPH = ""
                    Else
                        WindGustMPH = dtWeatherDataDetails.Rows(incRows)("WindGustMPH")
                    End If

                    Dim PressureMB As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("PressureMB")) = True Then
                        PressureMB = ""
                    Else
                        ' PressureMB and PressureIN are separate texts as well. A value such as
                        ' 1013.2 reaches @PressureMB as "1013.2".
                        PressureMB = dtWeatherDataDetails.Rows(incRows)("PressureMB")
                    End If

                    Dim PressureIN As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("PressureIN")) = True Then
                        PressureIN = ""
                    Else
                        PressureIN = dtWeatherDataDetails.Rows(incRows)("PressureIN")
                    End If

                    Dim Wx As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Wx")) = True Then
                        Wx = ""
                    Else
                        ' Wx is read as text and passed to @Wx. The short-term and forecast blocks
                        ' have Wx columns of their own, so this one carries only the observation
                        ' value.
                        Wx = dtWeatherDataDetails.Rows(incRows)("Wx")
                    End If

                    ' Main inherits System.Windows.Forms.Form, which has an Icon property. This
                    ' local Icon shadows that property for the rest of the loop body, so any
                    ' reference to Icon below this line means the String, not the form's icon.
                    Dim Icon As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Icon")) = True Then
                        Icon = ""
                    Else
                        Icon = dtWeatherDataDetails.Rows(incRows)("Icon")
                    End If

                    Dim Visibility As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Visibility")) = True Then
                        Visibility = ""
                    Else
                        ' Visibility, VisibilityKM and VisibilityMI are three independent texts.
                        ' None is computed from another.
                        Visibility = dtWeatherDataDetails.Rows(incRows)("Visibility")
                    End If

                    Dim VisibilityKM As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("VisibilityKM")) = True Then
                        VisibilityKM = ""
                    Else
                        VisibilityKM = dtWeatherDataDetails.Rows(incRows)("VisibilityKM")
                    End If

                    Dim VisibilityMI As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("VisibilityMI")) = True Then
                        VisibilityMI = ""
                    Else
                        VisibilityMI = dtWeatherDataDetails.Rows(incRows)("VisibilityMI")
                    End If

                    ' ReportEpoch is an Integer, so a value above 2,147,483,647 throws
                    ' OverflowException on conversion, and the outer handler ends the run.
                    Dim ReportEpoch As Integer
                    ' A NULL ReportEpoch becomes 0 and is sent as an ordinary int, so the
                    ' procedures cannot tell it from a stored 0.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ReportEpoch")) = True Then
                        ReportEpoch = 0
                    Else
                        ' A bigint column arrives as a Long and converts unchanged while it fits
                        ' in an Integer. A decimal column is rounded half to even first.
                        ReportEpoch = dtWeatherDataDetails.Rows(incRows)("ReportEpoch")
                    End If

                    ' ReportDate is kept as a String, unlike the Date fields of the periods, so
                    ' @ReportDate is sent as nvarchar text in en-US form.
                    Dim ReportDate As String
                    ' If the remote column is a datetime, ReportDate follows CStr's DateTime
                    ' rules. A value at midnight yields only the "M/d/yyyy" date, and a value with
                    ' a time of day adds "h:mm:ss tt".
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ReportDate")) = True Then
                        ReportDate = ""
                    Else
                        ReportDate = dtWeatherDataDetails.Rows(incRows)("ReportDate")
                    End If

                    ' This ID belongs to the short-term block that follows. It is read and passed
                    ' once per row, not once per period.
                    Dim WxShortTermID As String
                    ' WxShortTermID is the 50th of the 265 values read for each row. The eight
                    ' short-term periods then supply values 51 to 194.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WxShortTermID")) = True Then
                        WxShortTermID = ""
                    Else
                        WxShortTermID = dtWeatherDataDetails.Rows(incRows)("WxShortTermID")
                    End If

                    ' The short-term block has eight periods, each with the same 18 columns, from
                    ' STPeriodinterval to WindDirectionEng. That makes 144 values. Adding a column
                    ' means adding it to all eight periods and to both parameter lists.
                    Dim STPeriodinterval1 As Integer
                    ' Each short-term period holds two Integers (STPeriodinterval and Epoch), two
                    ' Dates (Date and Time) and fourteen Strings. Across eight periods that adds
                    ' 16 int, 16 datetime and 112 nvarchar parameters.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("STPeriodinterval1")) = True Then
                        STPeriodinterval1 = 0
                    Else
                        ' A decimal STPeriodinterval1 of 2.5 becomes 2, and 3.5 becomes 4. Text
                        ' such as "3" parses to 3 under en-US.
                        STPeriodinterval1 = dtWeatherDataDetails.Rows(incRows)("STPeriodinterval1")
                    End If

                    Dim Epoch1 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Epoch1")) = True Then
                        Epoch1 = 0
                    Else
                        ' Epoch1 is limited to the Integer range, like ReportEpoch. 2,147,483,647
                        ' fits, while 2,147,483,648 throws OverflowException and the outer handler
                        ' ends the run.
                        Epoch1 = dtWeatherDataDetails.Rows(incRows)("Epoch1")
                    End If

                    Dim Day1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Day1")) = True Then
                        Day1 = ""
                    Else
                        ' Day1 is text and is not checked against Date1. The two are copied
                        ' independently.
                        Day1 = dtWeatherDataDetails.Rows(incRows)("Day1")
                    End If

                    Dim Date1 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Date1")) = True Then
                        Date1 = #1/1/1900#
                    Else
                        ' Date1 follows the same rules as AstroDate1: a datetime column keeps its
                        ' time part, text is parsed month first, and NULL gives the default
                        ' literal.
                        Date1 = dtWeatherDataDetails.Rows(incRows)("Date1")
                    End If

                    ' Time1 is a Date, so @Time1 is sent as datetime and carries a date part as
                    ' well as the time of day.
                    Dim Time1 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Time1")) = True Then
                        Time1 = #1/1/1900#
                    Else
                        ' Text holding only a time, such as "2:30 PM", converts to that time on
                        ' Date's minimum day, year 1, which the datetime parameter @Time1 cannot
                        ' hold. ExecuteNonQuery then throws SqlTypeException, logged as
                        ' Get_WeatherData-2, and the row is not written. A remote datetime column
                        ' keeps whatever date part it stores.
                        Time1 = dtWeatherDataDetails.Rows(incRows)("Time1")
                    End If

                    Dim Wx1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Wx1")) = True Then
                        Wx1 = ""
                    Else
                        ' Wx1 belongs to short-term period 1. This code does not relate it to the
                        ' observation Wx, and each value goes to its own parameter.
                        Wx1 = dtWeatherDataDetails.Rows(incRows)("Wx1")
                    End If

                    Dim Icon1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Icon1")) = True Then
                        Icon1 = ""
                    Else
                        ' Icon1 is a separate local from Icon and shadows nothing. Only the
                        ' unsuffixed Icon hides the form property.
                        Icon1 = dtWeatherDataDetails.Rows(incRows)("Icon1")
                    End If

                    Dim TempC1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempC1")) = True Then
                        TempC1 = ""
                    Else
                        ' TempC1 and TempF1 are read separately. The period temperatures are not
                        ' derived from each other or from the observation TempC and TempF.
                        TempC1 = dtWeatherDataDetails.Rows(incRows)("TempC1")
                    End If

                    Dim TempF1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempF1")) = True Then
                        TempF1 = ""
                    Else
                        TempF1 = dtWeatherDataDetails.Rows(incRows)("TempF1")
                    End If

                    Dim Pop1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Pop1")) = True Then
                        Pop1 = ""
                    Else
                        ' Pop1 is a String, so a numeric value such as 40 reaches @Pop1 as "40"
                        ' and is never range-checked.
                        Pop1 = dtWeatherDataDetails.Rows(incRows)("Pop1")
                    End If

                    Dim QPFmm1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFmm1")) = True Then
                        QPFmm1 = ""
                    Else
                        ' QPFmm1 and QPFin1 are independent texts, and neither is computed from
                        ' the other. A decimal value such as 0.25 arrives as "0.25".
                        QPFmm1 = dtWeatherDataDetails.Rows(incRows)("QPFmm1")
                    End If

                    Dim QPFin1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFin1")) = True Then
                        QPFin1 = ""
                    Else
                        QPFin1 = dtWeatherDataDetails.Rows(incRows)("QPFin1")
                    End If

                    Dim DewPointC1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointC1")) = True Then
                        DewPointC1 = ""
                    Else
                        ' DewPointC1 and DewPointF1 follow the same pattern as the observation dew
                        ' points: two texts, with NULL giving "".
                        DewPointC1 = dtWeatherDataDetails.Rows(incRows)("DewPointC1")
                    End If

                    Dim DewPointF1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointF1")) = True Then
                        DewPointF1 = ""
                    Else
                        DewPointF1 = dtWeatherDataDetails.Rows(incRows)("DewPointF1")
                    End If

                    Dim RelativeHumidity1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("RelativeHumidity1")) = True Then
                        RelativeHumidity1 = ""
                    Else
                        ' RelativeHumidity1 is copied as text, treated the same way as the
                        ' observation RelativeHumidity.
                        RelativeHumidity1 = dtWeatherDataDetails.Rows(incRows)("RelativeHumidity1")
                    End If

                    Dim WindSpeedKnots1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots1")) = True Then
                        WindSpeedKnots1 = ""
                    Else
                        ' WindSpeedKnots1 and WindSpeedMPH1 are read and passed separately.
                        WindSpeedKnots1 = dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots1")
                    End If

                    Dim WindSpeedMPH1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH1")) = True Then
                        WindSpeedMPH1 = ""
                    Else
                        WindSpeedMPH1 = dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH1")
                    End If

                    Dim WindDirectionEng1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindDirectionEng1")) = True Then
                        WindDirectionEng1 = ""
                    Else
                        ' Short-term periods carry only WindDirectionEng, not the plain
                        ' WindDirection that the observation block reads, which is why a period
                        ' has 18 columns rather than 19. After this read, 68 of the row's 265
                        ' values are in hand (50 + 18).
                        WindDirectionEng1 = dtWeatherDataDetails.Rows(incRows)("WindDirectionEng1")
                    End If

                    ' Period 2 has the same 18 columns and types as period 1, with the suffix 2.
                    Dim STPeriodinterval2 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("STPeriodinterval2")) = True Then
                        STPeriodinterval2 = 0
                    Else
                        ' STPeriodinterval2 rounds the same way as period 1: 1.5 becomes 2 and 0.5
                        ' becomes 0.
                        STPeriodinterval2 = dtWeatherDataDetails.Rows(incRows)("STPeriodinterval2")
                    End If

                    Dim Epoch2 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Epoch2")) = True Then
                        Epoch2 = 0
                    Else
                        ' Epoch2 has the same Integer range limit as Epoch1. A NULL gives 0 for
                        ' this period alone, and the other periods keep their own values.
                        Epoch2 = dtWeatherDataDetails.Rows(incRows)("Epoch2")
                    End If

                    Dim Day2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Day2")) = True Then
                        Day2 = ""
                    Else
                        Day2 = dtWeatherDataDetails.Rows(incRows)("Day2")
                    End If

                    Dim Date2 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Date2")) = True Then
                        Date2 = #1/1/1900#
                    Else
                        ' A NULL Date2 takes the default literal even when Date1 holds a real
                        ' date. No period is filled in from another.
                        Date2 = dtWeatherDataDetails.Rows(incRows)("Date2")
                    End If

                    Dim Time2 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Time2")) = True Then
                        Time2 = #1/1/1900#
                    Else
                        ' As with Time1, a time-only text in Time2 lands on year 1 and makes the
                        ' whole row fail at ExecuteNonQuery, not just this period.
                        Time2 = dtWeatherDataDetails.Rows(incRows)("Time2")
                    End If

                    Dim Wx2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Wx2")) = True Then
                        Wx2 = ""
                    Else
                        ' Wx2, like Wx1, is a text copied to its own parameter.
                        Wx2 = dtWeatherDataDetails.Rows(incRows)("Wx2")
                    End If

                    Dim Icon2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Icon2")) = True Then
                        Icon2 = ""
                    Else
                        Icon2 = dtWeatherDataDetails.Rows(incRows)("Icon2")
                    End If

                    Dim TempC2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempC2")) = True Then
                        TempC2 = ""
                    Else
                        ' Period 2's temperatures do not depend on period 1's. A NULL TempC2 gives
                        ' "" even when TempC1 has a value.
                        TempC2 = dtWeatherDataDetails.Rows(incRows)("TempC2")
                    End If

                    Dim TempF2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempF2")) = True Then
                        TempF2 = ""
                    Else
                        TempF2 = dtWeatherDataDetails.Rows(incRows)("TempF2")
                    End If

                    Dim Pop2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Pop2")) = True Then
                        Pop2 = ""
                    Else
                        ' Pop2 is text like Pop1, so 70 becomes "70".
                        Pop2 = dtWeatherDataDetails.Rows(incRows)("Pop2")
                    End If

                    Dim QPFmm2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFmm2")) = True Then
                        QPFmm2 = ""
                    Else
                        QPFmm2 = dtWeatherDataDetails.Rows(incRows)("QPFmm2")
                    End If

                    Dim QPFin2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFin2")) = True Then
                        QPFin2 = ""
                    Else
                        ' QPFin2, like QPFin1, keeps the en-US decimal point, so 0.1 arrives as
                        ' "0.1".
                        QPFin2 = dtWeatherDataDetails.Rows(incRows)("QPFin2")
                    End If

                    Dim DewPointC2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointC2")) = True Then
                        DewPointC2 = ""
                    Else
                        DewPointC2 = dtWeatherDataDetails.Rows(incRows)("DewPointC2")
                    End If

                    Dim DewPointF2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointF2")) = True Then
                        DewPointF2 = ""
                    Else
                        DewPointF2 = dtWeatherDataDetails.Rows(incRows)("DewPointF2")
                    End If

                    Dim RelativeHumidity2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("RelativeHumidity2")) = True Then
                        RelativeHumidity2 = ""
                    Else
                        RelativeHumidity2 = dtWeatherDataDetails.Rows(incRows)("RelativeHumidity2")
                    End If

                    Dim WindSpeedKnots2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots2")) = True Then
                        WindSpeedKnots2 = ""
                    Else
                        WindSpeedKnots2 = dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots2")
                    End If

                    Dim WindSpeedMPH2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH2")) = True Then
                        WindSpeedMPH2 = ""
                    Else
                        WindSpeedMPH2 = dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH2")
                    End If

                    Dim WindDirectionEng2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindDirectionEng2")) = True Then
                        WindDirectionEng2 = ""
                    Else
                        ' With WindDirectionEng2 read, the row has 86 of its 265 values.
                        WindDirectionEng2 = dtWeatherDataDetails.Rows(incRows)("WindDirectionEng2")
                    End If

                    ' Period 3 has the same 18 columns as period 1, with the suffix 3.
                    Dim STPeriodinterval3 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("STPeriodinterval3")) = True Then
                        STPeriodinterval3 = 0
                    Else
                        ' STPeriodinterval3 rounds half to even like the others, so 2.5 becomes 2.
                        STPeriodinterval3 = dtWeatherDataDetails.Rows(incRows)("STPeriodinterval3")
                    End If

                    Dim Epoch3 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Epoch3")) = True Then
                        Epoch3 = 0
                    Else
                        ' Epoch3 is an Integer like the other epochs. NULL gives 0, and text is
                        ' parsed under en-US before conversion.
                        Epoch3 = dtWeatherDataDetails.Rows(incRows)("Epoch3")
                    End If

                    Dim Day3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Day3")) = True Then
                        Day3 = ""
                    Else
                        Day3 = dtWeatherDataDetails.Rows(incRows)("Day3")
                    End If

                    Dim Date3 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Date3")) = True Then
                        Date3 = #1/1/1900#
                    Else
                        ' Date3's NULL default is the shared literal. A datetime value keeps its
                        ' time part.
                        Date3 = dtWeatherDataDetails.Rows(incRows)("Date3")
                    End If

                    Dim Time3 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Time3")) = True Then
                        Time3 = #1/1/1900#
                    Else
                        ' Time3 is sent as a full datetime, so the procedure receives the remote
                        ' date part as well as the time of day.
                        Time3 = dtWeatherDataDetails.Rows(incRows)("Time3")
                    End If

                    Dim Wx3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Wx3")) = True Then
                        Wx3 = ""
                    Else
                        Wx3 = dtWeatherDataDetails.Rows(incRows)("Wx3")
                    End If

                    Dim Icon3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Icon3")) = True Then
                        Icon3 = ""
                    Else
                        ' Icon3 is a plain text copy. Like Icon1, it does not shadow the form's
                        ' Icon property.
                        Icon3 = dtWeatherDataDetails.Rows(incRows)("Icon3")
                    End If

                    Dim TempC3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempC3")) = True Then
                        TempC3 = ""
                    Else
                        TempC3 = dtWeatherDataDetails.Rows(incRows)("TempC3")
                    End If

                    Dim TempF3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempF3")) = True Then
                        TempF3 = ""
                    Else
                        TempF3 = dtWeatherDataDetails.Rows(incRows)("TempF3")
                    End If

                    Dim Pop3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Pop3")) = True Then
                        Pop3 = ""
                    Else
                        ' Pop3 reaches @Pop3 as text, with no numeric check.
                        Pop3 = dtWeatherDataDetails.Rows(incRows)("Pop3")
                    End If

                    Dim QPFmm3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFmm3")) = True Then
                        QPFmm3 = ""
                    Else
                        QPFmm3 = dtWeatherDataDetails.Rows(incRows)("QPFmm3")
                    End If

                    Dim QPFin3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFin3")) = True Then
                        QPFin3 = ""
                    Else
                        ' QPFmm3 and QPFin3 are copied independently of each other and of periods
                        ' 1 and 2.
                        QPFin3 = dtWeatherDataDetails.Rows(incRows)("QPFin3")
                    End If

                    Dim DewPointC3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointC3")) = True Then
                        DewPointC3 = ""
                    Else
                        DewPointC3 = dtWeatherDataDetails.Rows(incRows)("DewPointC3")
                    End If

                    Dim DewPointF3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointF3")) = True Then
                        DewPointF3 = ""
                    Else
                        DewPointF3 = dtWeatherDataDetails.Rows(incRows)("DewPointF3")
                    End If

                    Dim RelativeHumidity3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("RelativeHumidity3")) = True Then
                        RelativeHumidity3 = ""
                    Else
                        RelativeHumidity3 = dtWeatherDataDetails.Rows(incRows)("RelativeHumidity3")
                    End If

                    Dim WindSpeedKnots3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots3")) = True Then
                        WindSpeedKnots3 = ""
                    Else
                        WindSpeedKnots3 = dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots3")
                    End If

                    Dim WindSpeedMPH3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH3")) = True Then
                        WindSpeedMPH3 = ""
                    Else
                        WindSpeedMPH3 = dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH3")
                    End If

                    Dim WindDirectionEng3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindDirectionEng3")) = True Then
                        WindDirectionEng3 = ""
                    Else
                        ' After WindDirectionEng3 the row has 104 of its 265 values.
                        WindDirectionEng3 = dtWeatherDataDetails.Rows(incRows)("WindDirectionEng3")
                    End If

                    ' Period 4 has the same 18 columns as period 1, with the suffix 4.
                    Dim STPeriodinterval4 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("STPeriodinterval4")) = True Then
                        STPeriodinterval4 = 0
                    Else
                        ' Periods 4 to 8 keep period 1's order of reads. A missing column in
                        ' period 4 therefore throws only after all of periods 1 to 3 have been
                        ' read.
                        STPeriodinterval4 = dtWeatherDataDetails.Rows(incRows)("STPeriodinterval4")
                    End If

                    Dim Epoch4 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Epoch4")) = True Then
                        Epoch4 = 0
                    Else
                        ' For example, an Epoch4 of 1,000,000,000 fits in an Integer, while
                        ' 3,000,000,000 throws OverflowException.
                        Epoch4 = dtWeatherDataDetails.Rows(incRows)("Epoch4")
                    End If

                    Dim Day4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Day4")) = True Then
                        Day4 = ""
                    Else
                        Day4 = dtWeatherDataDetails.Rows(incRows)("Day4")
                    End If

                    Dim Date4 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Date4")) = True Then
                        Date4 = #1/1/1900#
                    Else
                        ' Date4 parses text month first, so text that starts with 13 fails and
                        ' ends the run through the outer handler.
                        Date4 = dtWeatherDataDetails.Rows(incRows)("Date4")
                    End If

                    Dim Time4 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Time4")) = True Then
                        Time4 = #1/1/1900#
                    Else
                        ' Time4 follows Time1's rule. A datetime column arrives with both its date
                        ' and time parts intact.
                        Time4 = dtWeatherDataDetails.Rows(incRows)("Time4")
                    End If

                    Dim Wx4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Wx4")) = True Then
                        Wx4 = ""
                    Else
                        Wx4 = dtWeatherDataDetails.Rows(incRows)("Wx4")
                    End If

                    Dim Icon4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Icon4")) = True Then
                        Icon4 = ""
                    Else
                        ' Icon4 is copied as text to @Icon4.
                        Icon4 = dtWeatherDataDetails.Rows(incRows)("Icon4")
                    End If

                    Dim TempC4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempC4")) = True Then
                        TempC4 = ""
                    Else
                        TempC4 = dtWeatherDataDetails.Rows(incRows)("TempC4")
                    End If

                    Dim TempF4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempF4")) = True Then
                        TempF4 = ""
                    Else
                        TempF4 = dtWeatherDataDetails.Rows(incRows)("TempF4")
                    End If

                    Dim Pop4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Pop4")) = True Then
                        Pop4 = ""
                    Else
                        ' Pop4 is copied as text, with no range check.
                        Pop4 = dtWeatherDataDetails.Rows(incRows)("Pop4")
                    End If

                    Dim QPFmm4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFmm4")) = True Then
                        QPFmm4 = ""
                    Else
                        QPFmm4 = dtWeatherDataDetails.Rows(incRows)("QPFmm4")
                    End If

                    Dim QPFin4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFin4")) = True Then
                        QPFin4 = ""
                    Else
                        QPFin4 = dtWeatherDataDetails.Rows(incRows)("QPFin4")
                    End If

                    Dim DewPointC4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointC4")) = True Then
                        DewPointC4 = ""
                    Else
                        DewPointC4 = dtWeatherDataDetails.Rows(incRows)("DewPointC4")
                    End If

                    Dim DewPointF4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointF4")) = True Then
                        DewPointF4 = ""
                    Else
                        DewPointF4 = dtWeatherDataDetails.Rows(incRows)("DewPointF4")
                    End If

                    Dim RelativeHumidity4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("RelativeHumidity4")) = True Then
                        RelativeHumidity4 = ""
                    Else
                        RelativeHumidity4 = dtWeatherDataDetails.Rows(incRows)("RelativeHumidity4")
                    End If

                    Dim WindSpeedKnots4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots4")) = True Then
                        WindSpeedKnots4 = ""
                    Else
                        WindSpeedKnots4 = dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots4")
                    End If

                    Dim WindSpeedMPH4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH4")) = True Then
                        WindSpeedMPH4 = ""
                    Else
                        WindSpeedMPH4 = dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH4")
                    End If

                    Dim WindDirectionEng4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindDirectionEng4")) = True Then
                        WindDirectionEng4 = ""
                    Else
                        ' After WindDirectionEng4 the row has 122 of its 265 values.
                        WindDirectionEng4 = dtWeatherDataDetails.Rows(incRows)("WindDirectionEng4")
                    End If

                    ' Period 5 has the same 18 columns as period 1, with the suffix 5.
                    Dim STPeriodinterval5 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("STPeriodinterval5")) = True Then
                        STPeriodinterval5 = 0
                    Else
                        ' STPeriodinterval5 follows the Integer rules: 6.5 becomes 6 and 7.5
                        ' becomes 8.
                        STPeriodinterval5 = dtWeatherDataDetails.Rows(incRows)("STPeriodinterval5")
                    End If

                    Dim Epoch5 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Epoch5")) = True Then
                        Epoch5 = 0
                    Else
                        ' Epoch5 has the same Integer range limit as the other epochs.
                        Epoch5 = dtWeatherDataDetails.Rows(incRows)("Epoch5")
                    End If

                    Dim Day5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Day5")) = True Then
                        Day5 = ""
                    Else
                        Day5 = dtWeatherDataDetails.Rows(incRows)("Day5")
                    End If

                    Dim Date5 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Date5")) = True Then
                        Date5 = #1/1/1900#
                    Else
                        ' A NULL Date5 takes the shared default literal.
                        Date5 = dtWeatherDataDetails.Rows(incRows)("Date5")
                    End If

                    Dim Time5 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Time5")) = True Then
                        Time5 = #1/1/1900#
                    Else
                        ' Time5 is sent as a full datetime with its date part.
                        Time5 = dtWeatherDataDetails.Rows(incRows)("Time5")
                    End If

                    Dim Wx5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Wx5")) = True Then
                        Wx5 = ""
                    Else
                        Wx5 = dtWeatherDataDetails.Rows(incRows)("Wx5")
                    End If

                    Dim Icon5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Icon5")) = True Then
                        Icon5 = ""
                    Else
                        Icon5 = dtWeatherDataDetails.Rows(incRows)("Icon5")
                    End If

                    Dim TempC5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempC5")) = True Then
                        TempC5 = ""
                    Else
                        ' TempC5 is text, so for example -0.5 arrives as "-0.5".
                        TempC5 = dtWeatherDataDetails.Rows(incRows)("TempC5")
                    End If

                    Dim TempF5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempF5")) = True Then
                        TempF5 = ""
                    Else
                        TempF5 = dtWeatherDataDetails.Rows(incRows)("TempF5")
                    End If

                    Dim Pop5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Pop5")) = True Then
                        Pop5 = ""
                    Else
                        ' Pop5 is copied as text.
                        Pop5 = dtWeatherDataDetails.Rows(incRows)("Pop5")
                    End If

                    Dim QPFmm5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFmm5")) = True Then
                        QPFmm5 = ""
                    Else
                        QPFmm5 = dtWeatherDataDetails.Rows(incRows)("QPFmm5")
                    End If

                    Dim QPFin5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFin5")) = True Then
                        QPFin5 = ""
                    Else
                        QPFin5 = dtWeatherDataDetails.Rows(incRows)("QPFin5")
                    End If

                    Dim DewPointC5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointC5")) = True Then
                        DewPointC5 = ""
                    Else
                        DewPointC5 = dtWeatherDataDetails.Rows(incRows)("DewPointC5")
                    End If

                    Dim DewPointF5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointF5")) = True Then
                        DewPointF5 = ""
                    Else
                        DewPointF5 = dtWeatherDataDetails.Rows(incRows)("DewPointF5")
                    End If

                    Dim RelativeHumidity5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("RelativeHumidity5")) = True Then
                        RelativeHumidity5 = ""
                    Else
                        RelativeHumidity5 = dtWeatherDataDetails.Rows(incRows)("RelativeHumidity5")
                    End If

                    Dim WindSpeedKnots5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots5")) = True Then
                        WindSpeedKnots5 = ""
                    Else
                        WindSpeedKnots5 = dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots5")
                    End If

                    Dim WindSpeedMPH5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH5")) = True Then
                        WindSpeedMPH5 = ""
                    Else
                        WindSpeedMPH5 = dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH5")
                    End If

                    Dim WindDirectionEng5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindDirectionEng5")) = True Then
                        WindDirectionEng5 = ""
                    Else
                        ' After WindDirectionEng5 the row has 140 of its 265 values.
                        WindDirectionEng5 = dtWeatherDataDetails.Rows(incRows)("WindDirectionEng5")
                    End If

                    ' Period 6 has the same 18 columns as period 1, with the suffix 6.
                    Dim STPeriodinterval6 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("STPeriodinterval6")) = True Then
                        STPeriodinterval6 = 0
                    Else
                        ' STPeriodinterval6 rounds half to even: 8.5 becomes 8.
                        STPeriodinterval6 = dtWeatherDataDetails.Rows(incRows)("STPeriodinterval6")
                    End If

                    Dim Epoch6 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Epoch6")) = True Then
                        Epoch6 = 0
                    Else
                        ' Epoch6 has the same Integer range limit and NULL rule as the other
                        ' epochs.
                        Epoch6 = dtWeatherDataDetails.Rows(incRows)("Epoch6")
                    End If

                    Dim Day6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Day6")) = True Then
                        Day6 = ""
                    Else
                        Day6 = dtWeatherDataDetails.Rows(incRows)("Day6")
                    End If

                    Dim Date6 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Date6")) = True Then
                        Date6 = #1/1/1900#
                    Else
                        ' A NULL Date6 takes the shared default literal.
                        Date6 = dtWeatherDataDetails.Rows(incRows)("Date6")
                    End If

                    Dim Time6 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Time6")) = True Then
                        Time6 = #1/1/1900#
                    Else
                        ' Time6 follows Time1's rule for time-only text.
                        Time6 = dtWeatherDataDetails.Rows(incRows)("Time6")
                    End If

                    Dim Wx6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Wx6")) = True Then
                        Wx6 = ""
                    Else
                        Wx6 = dtWeatherDataDetails.Rows(incRows)("Wx6")
                    End If

                    Dim Icon6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Icon6")) = True Then
                        Icon6 = ""
                    Else
                        Icon6 = dtWeatherDataDetails.Rows(incRows)("Icon6")
                    End If

                    Dim TempC6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempC6")) = True Then
                        TempC6 = ""
                    Else
                        ' TempC6 is copied as en-US text.
                        TempC6 = dtWeatherDataDetails.Rows(incRows)("TempC6")
                    End If

                    Dim TempF6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempF6")) = True Then
                        TempF6 = ""
                    Else
                        TempF6 = dtWeatherDataDetails.Rows(incRows)("TempF6")
                    End If

                    Dim Pop6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Pop6")) = True Then
                        Pop6 = ""
                    Else
                        ' Pop6 is copied as text.
                        Pop6 = dtWeatherDataDetails.Rows(incRows)("Pop6")
                    End If

                    Dim QPFmm6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFmm6")) = True Then
                        QPFmm6 = ""
                    Else
                        QPFmm6 = dtWeatherDataDetails.Rows(incRows)("QPFmm6")
                    End If

                    Dim QPFin6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFin6")) = True Then
                        QPFin6 = ""
                    Else
                        QPFin6 = dtWeatherDataDetails.Rows(incRows)("QPFin6")
                    End If

                    Dim DewPointC6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointC6")) = True Then
                        DewPointC6 = ""
                    Else
                        DewPointC6 = dtWeatherDataDetails.Rows(incRows)("DewPointC6")
                    End If

                    Dim DewPointF6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointF6")) = True Then
                        DewPointF6 = ""
                    Else
                        DewPointF6 = dtWeatherDataDetails.Rows(incRows)("DewPointF6")
                    End If

                    Dim RelativeHumidity6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("RelativeHumidity6")) = True Then
                        RelativeHumidity6 = ""
                    Else
                        RelativeHumidity6 = dtWeatherDataDetails.Rows(incRows)("RelativeHumidity6")
                    End If

                    Dim WindSpeedKnots6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots6")) = True Then
                        WindSpeedKnots6 = ""
                    Else
                        WindSpeedKnots6 = dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots6")
                    End If

                    Dim WindSpeedMPH6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH6")) = True Then
                        WindSpeedMPH6 = ""
                    Else
                        WindSpeedMPH6 = dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH6")
                    End If

                    Dim WindDirectionEng6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindDirectionEng6")) = True Then
                        WindDirectionEng6 = ""
                    Else
                        ' After WindDirectionEng6 the row has 158 of its 265 values.
                        WindDirectionEng6 = dtWeatherDataDetails.Rows(incRows)("WindDirectionEng6")
                    End If

                    ' Period 7 has the same 18 columns as period 1, with the suffix 7.
                    Dim STPeriodinterval7 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("STPeriodinterval7")) = True Then
                        STPeriodinterval7 = 0
                    Else
                        ' STPeriodinterval7 rounds half to even: 9.5 becomes 10.
                        STPeriodinterval7 = dtWeatherDataDetails.Rows(incRows)("STPeriodinterval7")
                    End If

                    Dim Epoch7 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Epoch7")) = True Then
                        Epoch7 = 0
                    Else
                        ' Epoch7 has the same Integer range limit.
                        Epoch7 = dtWeatherDataDetails.Rows(incRows)("Epoch7")
                    End If

                    Dim Day7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Day7")) = True Then
                        Day7 = ""
                    Else
                        Day7 = dtWeatherDataDetails.Rows(incRows)("Day7")
                    End If

                    Dim Date7 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Date7")) = True Then
                        Date7 = #1/1/1900#
                    Else
                        ' A NULL Date7 takes the shared default literal.
                        Date7 = dtWeatherDataDetails.Rows(incRows)("Date7")
                    End If

                    Dim Time7 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Time7")) = True Then
                        Time7 = #1/1/1900#
                    Else
                        ' Time7 is sent as a full datetime.
                        Time7 = dtWeatherDataDetails.Rows(incRows)("Time7")
                    End If

                    Dim Wx7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Wx7")) = True Then
                        Wx7 = ""
                    Else
                        Wx7 = dtWeatherDataDetails.Rows(incRows)("Wx7")
                    End If

                    Dim Icon7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Icon7")) = True Then
                        Icon7 = ""
                    Else
                        Icon7 = dtWeatherDataDetails.Rows(incRows)("Icon7")
                    End If

                    Dim TempC7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempC7")) = True Then
                        TempC7 = ""
                    Else
                        ' TempC7 is copied as en-US text.
                        TempC7 = dtWeatherDataDetails.Rows(incRows)("TempC7")
                    End If

                    Dim TempF7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempF7")) = True Then
                        TempF7 = ""
                    Else
                        TempF7 = dtWeatherDataDetails.Rows(incRows)("TempF7")
                    End If

                    Dim Pop7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Pop7")) = True Then
                        Pop7 = ""
                    Else
                        ' Pop7 is copied as text.
                        Pop7 = dtWeatherDataDetails.Rows(incRows)("Pop7")
                    End If

                    Dim QPFmm7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFmm7")) = True Then
                        QPFmm7 = ""
                    Else
                        QPFmm7 = dtWeatherDataDetails.Rows(incRows)("QPFmm7")
                    End If

                    Dim QPFin7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFin7")) = True Then
                        QPFin7 = ""
                    Else
                        QPFin7 = dtWeatherDataDetails.Rows(incRows)("QPFin7")
                    End If

                    Dim DewPointC7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointC7")) = True Then
                        DewPointC7 = ""
                    Else
                        DewPointC7 = dtWeatherDataDetails.Rows(incRows)("DewPointC7")
                    End If

                    Dim DewPointF7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointF7")) = True Then
                        DewPointF7 = ""
                    Else
                        DewPointF7 = dtWeatherDataDetails.Rows(incRows)("DewPointF7")
                    End If

                    Dim RelativeHumidity7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("RelativeHumidity7")) = True Then
                        RelativeHumidity7 = ""
                    Else
                        RelativeHumidity7 = dtWeatherDataDetails.Rows(incRows)("RelativeHumidity7")
                    End If

                    Dim WindSpeedKnots7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots7")) = True Then
                        WindSpeedKnots7 = ""
                    Else
                        WindSpeedKnots7 = dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots7")
                    End If

                    Dim WindSpeedMPH7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH7")) = True Then
                        WindSpeedMPH7 = ""
                    Else
                        WindSpeedMPH7 = dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH7")
                    End If

                    Dim WindDirectionEng7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindDirectionEng7")) = True Then
                        WindDirectionEng7 = ""
                    Else
                        ' After WindDirectionEng7 the row has 176 of its 265 values.
                        WindDirectionEng7 = dtWeatherDataDetails.Rows(incRows)("WindDirectionEng7")
                    End If

                    ' Period 8 is the last short-term period. Nothing reads a ninth, so the remote
                    ' table's period columns must stop at 8 or be ignored.
                    Dim STPeriodinterval8 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("STPeriodinterval8")) = True Then
                        STPeriodinterval8 = 0
                    Else
                        ' STPeriodinterval8 rounds half to even: 10.5 becomes 10.
                        STPeriodinterval8 = dtWeatherDataDetails.Rows(incRows)("STPeriodinterval8")
                    End If

                    Dim Epoch8 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Epoch8")) = True Then
                        Epoch8 = 0
                    Else
                        ' Epoch8 is the last of the eight epochs, with the same Integer range
                        ' limit.
                        Epoch8 = dtWeatherDataDetails.Rows(incRows)("Epoch8")
                    End If

                    Dim Day8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Day8")) = True Then
                        Day8 = ""
                    Else
                        Day8 = dtWeatherDataDetails.Rows(incRows)("Day8")
                    End If

                    Dim Date8 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Date8")) = True Then
                        Date8 = #1/1/1900#
                    Else
                        ' A NULL Date8 takes the shared default literal.
                        Date8 = dtWeatherDataDetails.Rows(incRows)("Date8")
                    End If

                    Dim Time8 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Time8")) = True Then
                        Time8 = #1/1/1900#
                    Else
                        ' Time8 follows Time1's rule. It is the 16th and last short-term Date.
                        Time8 = dtWeatherDataDetails.Rows(incRows)("Time8")
                    End If

                    Dim Wx8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Wx8")) = True Then
                        Wx8 = ""
                    Else
                        Wx8 = dtWeatherDataDetails.Rows(incRows)("Wx8")
                    End If

                    Dim Icon8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Icon8")) = True Then
                        Icon8 = ""
                    Else
                        Icon8 = dtWeatherDataDetails.Rows(incRows)("Icon8")
                    End If

                    Dim TempC8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempC8")) = True Then
                        TempC8 = ""
                    Else
                        ' TempC8 is copied as en-US text.
                        TempC8 = dtWeatherDataDetails.Rows(incRows)("TempC8")
                    End If

                    Dim TempF8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("TempF8")) = True Then
                        TempF8 = ""
                    Else
                        TempF8 = dtWeatherDataDetails.Rows(incRows)("TempF8")
                    End If

                    Dim Pop8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("Pop8")) = True Then
                        Pop8 = ""
                    Else
                        ' Pop8 is copied as text.
                        Pop8 = dtWeatherDataDetails.Rows(incRows)("Pop8")
                    End If

                    Dim QPFmm8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFmm8")) = True Then
                        QPFmm8 = ""
                    Else
                        QPFmm8 = dtWeatherDataDetails.Rows(incRows)("QPFmm8")
                    End If

                    Dim QPFin8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("QPFin8")) = True Then
                        QPFin8 = ""
                    Else
                        QPFin8 = dtWeatherDataDetails.Rows(incRows)("QPFin8")
                    End If

                    Dim DewPointC8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointC8")) = True Then
                        DewPointC8 = ""
                    Else
                        DewPointC8 = dtWeatherDataDetails.Rows(incRows)("DewPointC8")
                    End If

                    Dim DewPointF8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("DewPointF8")) = True Then
                        DewPointF8 = ""
                    Else
                        DewPointF8 = dtWeatherDataDetails.Rows(incRows)("DewPointF8")
                    End If

                    Dim RelativeHumidity8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("RelativeHumidity8")) = True Then
                        RelativeHumidity8 = ""
                    Else
                        RelativeHumidity8 = dtWeatherDataDetails.Rows(incRows)("RelativeHumidity8")
                    End If

                    Dim WindSpeedKnots8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots8")) = True Then
                        WindSpeedKnots8 = ""
                    Else
                        WindSpeedKnots8 = dtWeatherDataDetails.Rows(incRows)("WindSpeedKnots8")
                    End If

                    Dim WindSpeedMPH8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH8")) = True Then
                        WindSpeedMPH8 = ""
                    Else
                        WindSpeedMPH8 = dtWeatherDataDetails.Rows(incRows)("WindSpeedMPH8")
                    End If

                    Dim WindDirectionEng8 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WindDirectionEng8")) = True Then
                        WindDirectionEng8 = ""
                    Else
                        ' After WindDirectionEng8 the short-term block is complete: 194 of the
                        ' row's 265 values have been read.
                        WindDirectionEng8 = dtWeatherDataDetails.Rows(incRows)("WindDirectionEng8")
                    End If

                    ' The forecast block has seven periods of ten columns each, from
                    ' FPeriodinterval to ForecastPop, which makes 70 values. This ID is passed
                    ' once per row.
                    Dim WxForecastID As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("WxForecastID")) = True Then
                        WxForecastID = ""
                    Else
                        ' WxForecastID is value 195 of the row. The seven forecast periods supply
                        ' values 196 to 265.
                        WxForecastID = dtWeatherDataDetails.Rows(incRows)("WxForecastID")
                    End If

                    ' FPeriodinterval1 is an Integer, like STPeriodinterval1, so @FPeriodinterval1
                    ' is sent as int.
                    Dim FPeriodinterval1 As Integer
                    ' Each forecast period holds one Integer, one Date and eight Strings. Seven
                    ' periods add 7 int, 7 datetime and 56 nvarchar parameters.
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("FPeriodinterval1")) = True Then
                        FPeriodinterval1 = 0
                    Else
                        ' FPeriodinterval1 rounds half to even, so 4.5 becomes 4.
                        FPeriodinterval1 = dtWeatherDataDetails.Rows(incRows)("FPeriodinterval1")
                    End If

                    Dim ForecastDay1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDay1")) = True Then
                        ForecastDay1 = ""
                    Else
                        ' ForecastDay1 is text and is not checked against ForecastDate1.
                        ForecastDay1 = dtWeatherDataDetails.Rows(incRows)("ForecastDay1")
                    End If

                    ' ForecastDate1 is a Date and is sent as datetime. Text values are parsed
                    ' month first under en-US.
                    Dim ForecastDate1 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDate1")) = True Then
                        ForecastDate1 = #1/1/1900#
                    Else
                        ' A datetime ForecastDate1 keeps its time part, and SQL Server's datetime
                        ' stores it to about a third of a millisecond.
                        ForecastDate1 = dtWeatherDataDetails.Rows(incRows)("ForecastDate1")
                    End If

                    Dim ForecastWx1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastWx1")) = True Then
                        ForecastWx1 = ""
                    Else
                        ' ForecastWx1 is a separate column from Wx1 and from the observation Wx.
                        ' Each is read and passed on its own.
                        ForecastWx1 = dtWeatherDataDetails.Rows(incRows)("ForecastWx1")
                    End If

                    Dim ForecastIcon1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastIcon1")) = True Then
                        ForecastIcon1 = ""
                    Else
                        ' ForecastIcon1 is copied as text.
                        ForecastIcon1 = dtWeatherDataDetails.Rows(incRows)("ForecastIcon1")
                    End If

                    Dim ForecastHiF1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiF1")) = True Then
                        ForecastHiF1 = ""
                    Else
                        ' ForecastHiF1 and ForecastHiC1 are independent texts, and neither is
                        ' converted from the other.
                        ForecastHiF1 = dtWeatherDataDetails.Rows(incRows)("ForecastHiF1")
                    End If

                    Dim ForecastHiC1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiC1")) = True Then
                        ForecastHiC1 = ""
                    Else
                        ForecastHiC1 = dtWeatherDataDetails.Rows(incRows)("ForecastHiC1")
                    End If

                    Dim ForecastLoF1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoF1")) = True Then
                        ForecastLoF1 = ""
                    Else
                        ' ForecastLoF1 and ForecastLoC1 are copied the same way. Nothing here
                        ' compares a low value with its high.
                        ForecastLoF1 = dtWeatherDataDetails.Rows(incRows)("ForecastLoF1")
                    End If

                    Dim ForecastLoC1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoC1")) = True Then
                        ForecastLoC1 = ""
                    Else
                        ForecastLoC1 = dtWeatherDataDetails.Rows(incRows)("ForecastLoC1")
                    End If

                    Dim ForecastPop1 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastPop1")) = True Then
                        ForecastPop1 = ""
                    Else
                        ' ForecastPop1 is a separate column from the short-term Pop1. The two are
                        ' read and passed independently.
                        ForecastPop1 = dtWeatherDataDetails.Rows(incRows)("ForecastPop1")
                    End If

                    ' Forecast period 2 has the same ten columns as period 1, with the suffix 2.
                    Dim FPeriodinterval2 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("FPeriodinterval2")) = True Then
                        FPeriodinterval2 = 0
                    Else
                        ' FPeriodinterval2 rounds the same way as period 1, so 1.5 becomes 2.
                        FPeriodinterval2 = dtWeatherDataDetails.Rows(incRows)("FPeriodinterval2")
                    End If

                    Dim ForecastDay2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDay2")) = True Then
                        ForecastDay2 = ""
                    Else
                        ForecastDay2 = dtWeatherDataDetails.Rows(incRows)("ForecastDay2")
                    End If

                    Dim ForecastDate2 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDate2")) = True Then
                        ForecastDate2 = #1/1/1900#
                    Else
                        ' A real date in period 1 does not fill a NULL ForecastDate2, which takes
                        ' the default literal.
                        ForecastDate2 = dtWeatherDataDetails.Rows(incRows)("ForecastDate2")
                    End If

                    Dim ForecastWx2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastWx2")) = True Then
                        ForecastWx2 = ""
                    Else
                        ForecastWx2 = dtWeatherDataDetails.Rows(incRows)("ForecastWx2")
                    End If

                    Dim ForecastIcon2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastIcon2")) = True Then
                        ForecastIcon2 = ""
                    Else
                        ForecastIcon2 = dtWeatherDataDetails.Rows(incRows)("ForecastIcon2")
                    End If

                    Dim ForecastHiF2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiF2")) = True Then
                        ForecastHiF2 = ""
                    Else
                        ForecastHiF2 = dtWeatherDataDetails.Rows(incRows)("ForecastHiF2")
                    End If

                    Dim ForecastHiC2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiC2")) = True Then
                        ForecastHiC2 = ""
                    Else
                        ForecastHiC2 = dtWeatherDataDetails.Rows(incRows)("ForecastHiC2")
                    End If

                    Dim ForecastLoF2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoF2")) = True Then
                        ForecastLoF2 = ""
                    Else
                        ForecastLoF2 = dtWeatherDataDetails.Rows(incRows)("ForecastLoF2")
                    End If

                    Dim ForecastLoC2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoC2")) = True Then
                        ForecastLoC2 = ""
                    Else
                        ForecastLoC2 = dtWeatherDataDetails.Rows(incRows)("ForecastLoC2")
                    End If

                    Dim ForecastPop2 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastPop2")) = True Then
                        ForecastPop2 = ""
                    Else
                        ' ForecastPop2 is copied as text.
                        ForecastPop2 = dtWeatherDataDetails.Rows(incRows)("ForecastPop2")
                    End If

                    ' Forecast period 3 has the same ten columns, with the suffix 3.
                    Dim FPeriodinterval3 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("FPeriodinterval3")) = True Then
                        FPeriodinterval3 = 0
                    Else
                        ' FPeriodinterval3 is an Integer, so NULL gives 0.
                        FPeriodinterval3 = dtWeatherDataDetails.Rows(incRows)("FPeriodinterval3")
                    End If

                    Dim ForecastDay3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDay3")) = True Then
                        ForecastDay3 = ""
                    Else
                        ForecastDay3 = dtWeatherDataDetails.Rows(incRows)("ForecastDay3")
                    End If

                    Dim ForecastDate3 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDate3")) = True Then
                        ForecastDate3 = #1/1/1900#
                    Else
                        ' ForecastDate3 text is parsed month first under en-US.
                        ForecastDate3 = dtWeatherDataDetails.Rows(incRows)("ForecastDate3")
                    End If

                    Dim ForecastWx3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastWx3")) = True Then
                        ForecastWx3 = ""
                    Else
                        ForecastWx3 = dtWeatherDataDetails.Rows(incRows)("ForecastWx3")
                    End If

                    Dim ForecastIcon3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastIcon3")) = True Then
                        ForecastIcon3 = ""
                    Else
                        ForecastIcon3 = dtWeatherDataDetails.Rows(incRows)("ForecastIcon3")
                    End If

                    Dim ForecastHiF3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiF3")) = True Then
                        ForecastHiF3 = ""
                    Else
                        ForecastHiF3 = dtWeatherDataDetails.Rows(incRows)("ForecastHiF3")
                    End If

                    Dim ForecastHiC3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiC3")) = True Then
                        ForecastHiC3 = ""
                    Else
                        ForecastHiC3 = dtWeatherDataDetails.Rows(incRows)("ForecastHiC3")
                    End If

                    Dim ForecastLoF3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoF3")) = True Then
                        ForecastLoF3 = ""
                    Else
                        ForecastLoF3 = dtWeatherDataDetails.Rows(incRows)("ForecastLoF3")
                    End If

                    Dim ForecastLoC3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoC3")) = True Then
                        ForecastLoC3 = ""
                    Else
                        ForecastLoC3 = dtWeatherDataDetails.Rows(incRows)("ForecastLoC3")
                    End If

                    Dim ForecastPop3 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastPop3")) = True Then
                        ForecastPop3 = ""
                    Else
                        ' ForecastPop3 is copied as text.
                        ForecastPop3 = dtWeatherDataDetails.Rows(incRows)("ForecastPop3")
                    End If

                    ' Forecast period 4 has the same ten columns, with the suffix 4.
                    Dim FPeriodinterval4 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("FPeriodinterval4")) = True Then
                        FPeriodinterval4 = 0
                    Else
                        ' FPeriodinterval4 follows the same Integer rules.
                        FPeriodinterval4 = dtWeatherDataDetails.Rows(incRows)("FPeriodinterval4")
                    End If

                    Dim ForecastDay4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDay4")) = True Then
                        ForecastDay4 = ""
                    Else
                        ForecastDay4 = dtWeatherDataDetails.Rows(incRows)("ForecastDay4")
                    End If

                    Dim ForecastDate4 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDate4")) = True Then
                        ForecastDate4 = #1/1/1900#
                    Else
                        ' A NULL ForecastDate4 takes the default literal.
                        ForecastDate4 = dtWeatherDataDetails.Rows(incRows)("ForecastDate4")
                    End If

                    Dim ForecastWx4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastWx4")) = True Then
                        ForecastWx4 = ""
                    Else
                        ForecastWx4 = dtWeatherDataDetails.Rows(incRows)("ForecastWx4")
                    End If

                    Dim ForecastIcon4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastIcon4")) = True Then
                        ForecastIcon4 = ""
                    Else
                        ForecastIcon4 = dtWeatherDataDetails.Rows(incRows)("ForecastIcon4")
                    End If

                    Dim ForecastHiF4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiF4")) = True Then
                        ForecastHiF4 = ""
                    Else
                        ForecastHiF4 = dtWeatherDataDetails.Rows(incRows)("ForecastHiF4")
                    End If

                    Dim ForecastHiC4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiC4")) = True Then
                        ForecastHiC4 = ""
                    Else
                        ForecastHiC4 = dtWeatherDataDetails.Rows(incRows)("ForecastHiC4")
                    End If

                    Dim ForecastLoF4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoF4")) = True Then
                        ForecastLoF4 = ""
                    Else
                        ForecastLoF4 = dtWeatherDataDetails.Rows(incRows)("ForecastLoF4")
                    End If

                    Dim ForecastLoC4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoC4")) = True Then
                        ForecastLoC4 = ""
                    Else
                        ForecastLoC4 = dtWeatherDataDetails.Rows(incRows)("ForecastLoC4")
                    End If

                    Dim ForecastPop4 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastPop4")) = True Then
                        ForecastPop4 = ""
                    Else
                        ' ForecastPop4 is copied as text.
                        ForecastPop4 = dtWeatherDataDetails.Rows(incRows)("ForecastPop4")
                    End If

                    ' Forecast period 5 has the same ten columns, with the suffix 5.
                    Dim FPeriodinterval5 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("FPeriodinterval5")) = True Then
                        FPeriodinterval5 = 0
                    Else
                        ' FPeriodinterval5 follows the same Integer rules.
                        FPeriodinterval5 = dtWeatherDataDetails.Rows(incRows)("FPeriodinterval5")
                    End If

                    Dim ForecastDay5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDay5")) = True Then
                        ForecastDay5 = ""
                    Else
                        ForecastDay5 = dtWeatherDataDetails.Rows(incRows)("ForecastDay5")
                    End If

                    Dim ForecastDate5 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDate5")) = True Then
                        ForecastDate5 = #1/1/1900#
                    Else
                        ' ForecastDate5 keeps any time part of a datetime column.
                        ForecastDate5 = dtWeatherDataDetails.Rows(incRows)("ForecastDate5")
                    End If

                    Dim ForecastWx5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastWx5")) = True Then
                        ForecastWx5 = ""
                    Else
                        ForecastWx5 = dtWeatherDataDetails.Rows(incRows)("ForecastWx5")
                    End If

                    Dim ForecastIcon5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastIcon5")) = True Then
                        ForecastIcon5 = ""
                    Else
                        ForecastIcon5 = dtWeatherDataDetails.Rows(incRows)("ForecastIcon5")
                    End If

                    Dim ForecastHiF5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiF5")) = True Then
                        ForecastHiF5 = ""
                    Else
                        ForecastHiF5 = dtWeatherDataDetails.Rows(incRows)("ForecastHiF5")
                    End If

                    Dim ForecastHiC5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiC5")) = True Then
                        ForecastHiC5 = ""
                    Else
                        ForecastHiC5 = dtWeatherDataDetails.Rows(incRows)("ForecastHiC5")
                    End If

                    Dim ForecastLoF5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoF5")) = True Then
                        ForecastLoF5 = ""
                    Else
                        ForecastLoF5 = dtWeatherDataDetails.Rows(incRows)("ForecastLoF5")
                    End If

                    Dim ForecastLoC5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoC5")) = True Then
                        ForecastLoC5 = ""
                    Else
                        ForecastLoC5 = dtWeatherDataDetails.Rows(incRows)("ForecastLoC5")
                    End If

                    Dim ForecastPop5 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastPop5")) = True Then
                        ForecastPop5 = ""
                    Else
                        ' ForecastPop5 is copied as text.
                        ForecastPop5 = dtWeatherDataDetails.Rows(incRows)("ForecastPop5")
                    End If

                    ' Forecast period 6 has the same ten columns, with the suffix 6.
                    Dim FPeriodinterval6 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("FPeriodinterval6")) = True Then
                        FPeriodinterval6 = 0
                    Else
                        ' FPeriodinterval6 follows the same Integer rules.
                        FPeriodinterval6 = dtWeatherDataDetails.Rows(incRows)("FPeriodinterval6")
                    End If

                    Dim ForecastDay6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDay6")) = True Then
                        ForecastDay6 = ""
                    Else
                        ForecastDay6 = dtWeatherDataDetails.Rows(incRows)("ForecastDay6")
                    End If

                    Dim ForecastDate6 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDate6")) = True Then
                        ForecastDate6 = #1/1/1900#
                    Else
                        ' A NULL ForecastDate6 takes the default literal.
                        ForecastDate6 = dtWeatherDataDetails.Rows(incRows)("ForecastDate6")
                    End If

                    Dim ForecastWx6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastWx6")) = True Then
                        ForecastWx6 = ""
                    Else
                        ForecastWx6 = dtWeatherDataDetails.Rows(incRows)("ForecastWx6")
                    End If

                    Dim ForecastIcon6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastIcon6")) = True Then
                        ForecastIcon6 = ""
                    Else
                        ForecastIcon6 = dtWeatherDataDetails.Rows(incRows)("ForecastIcon6")
                    End If

                    Dim ForecastHiF6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiF6")) = True Then
                        ForecastHiF6 = ""
                    Else
                        ForecastHiF6 = dtWeatherDataDetails.Rows(incRows)("ForecastHiF6")
                    End If

                    Dim ForecastHiC6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiC6")) = True Then
                        ForecastHiC6 = ""
                    Else
                        ForecastHiC6 = dtWeatherDataDetails.Rows(incRows)("ForecastHiC6")
                    End If

                    Dim ForecastLoF6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoF6")) = True Then
                        ForecastLoF6 = ""
                    Else
                        ForecastLoF6 = dtWeatherDataDetails.Rows(incRows)("ForecastLoF6")
                    End If

                    Dim ForecastLoC6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoC6")) = True Then
                        ForecastLoC6 = ""
                    Else
                        ForecastLoC6 = dtWeatherDataDetails.Rows(incRows)("ForecastLoC6")
                    End If

                    Dim ForecastPop6 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastPop6")) = True Then
                        ForecastPop6 = ""
                    Else
                        ' ForecastPop6 is copied as text.
                        ForecastPop6 = dtWeatherDataDetails.Rows(incRows)("ForecastPop6")
                    End If

                    ' Forecast period 7 is the last forecast period read. There is no eighth,
                    ' unlike the short-term block.
                    Dim FPeriodinterval7 As Integer
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("FPeriodinterval7")) = True Then
                        FPeriodinterval7 = 0
                    Else
                        ' FPeriodinterval7 is the 27th and last Integer read for the row.
                        FPeriodinterval7 = dtWeatherDataDetails.Rows(incRows)("FPeriodinterval7")
                    End If

                    Dim ForecastDay7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDay7")) = True Then
                        ForecastDay7 = ""
                    Else
                        ForecastDay7 = dtWeatherDataDetails.Rows(incRows)("ForecastDay7")
                    End If

                    Dim ForecastDate7 As Date
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastDate7")) = True Then
                        ForecastDate7 = #1/1/1900#
                    Else
                        ' ForecastDate7 is the 25th and last Date read for the row.
                        ForecastDate7 = dtWeatherDataDetails.Rows(incRows)("ForecastDate7")
                    End If

                    Dim ForecastWx7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastWx7")) = True Then
                        ForecastWx7 = ""
                    Else
                        ForecastWx7 = dtWeatherDataDetails.Rows(incRows)("ForecastWx7")
                    End If

                    Dim ForecastIcon7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastIcon7")) = True Then
                        ForecastIcon7 = ""
                    Else
                        ForecastIcon7 = dtWeatherDataDetails.Rows(incRows)("ForecastIcon7")
                    End If

                    Dim ForecastHiF7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiF7")) = True Then
                        ForecastHiF7 = ""
                    Else
                        ForecastHiF7 = dtWeatherDataDetails.Rows(incRows)("ForecastHiF7")
                    End If

                    Dim ForecastHiC7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastHiC7")) = True Then
                        ForecastHiC7 = ""
                    Else
                        ForecastHiC7 = dtWeatherDataDetails.Rows(incRows)("ForecastHiC7")
                    End If

                    Dim ForecastLoF7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoF7")) = True Then
                        ForecastLoF7 = ""
                    Else
                        ForecastLoF7 = dtWeatherDataDetails.Rows(incRows)("ForecastLoF7")
                    End If

                    Dim ForecastLoC7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastLoC7")) = True Then
                        ForecastLoC7 = ""
                    Else
                        ForecastLoC7 = dtWeatherDataDetails.Rows(incRows)("ForecastLoC7")
                    End If

                    Dim ForecastPop7 As String
                    If IsDBNull(dtWeatherDataDetails.Rows(incRows)("ForecastPop7")) = True Then
                        ForecastPop7 = ""
                    Else
                        ' ForecastPop7 is value 265, the last column read. When this line
                        ' succeeds, every remote column the row needs has been found.
                        ForecastPop7 = dtWeatherDataDetails.Rows(incRows)("ForecastPop7")
                    End If

                    ' Logs the zip once per row, after all the column values for the row have been
                    ' read.
                    Console.WriteLine("Zip: " & xWeatherZipCode)

                    ' recsCheckZip is declared and set to 0 before the Try, so if the lookup
                    ' throws it stays 0. The row then goes to the insert branch.
                    Dim recsCheckZip As Integer = 0
                    ' The setting is read again for every row. The lookup and both writes use the
                    ' same ixsaVexConnectionString, so they all reach the same local database.
                    Dim mySqlConnectionString1 As String = My.Settings.ixsaVexConnectionString
                    ' The constructor sits outside the Try below, so a malformed local connection
                    ' string throws ArgumentException to the outer handler. It is logged as
                    ' Get_WeatherData-All, not -1, and the remaining rows are skipped.
                    Dim cncheckZip As New SqlConnection(mySqlConnectionString1)
                    ' This Try covers only the existence check. A failure here is logged, and the
                    ' write still runs in one branch or the other.
                    Try
                        ' TOP 1 limits the result to a single row. recsCheckZip is therefore only
                        ' ever 0 or 1, even if several local rows share the zip.
                        Dim sqlCheckZip As String = "SELECT TOP 1 WeatherID" _
                        & " FROM WeatherData WHERE Zip = @Zip"
                        ' SQL Server ignores trailing spaces when comparing strings with =, so a
                        ' zip with trailing spaces matches its trimmed form here and in the remote
                        ' query alike. Case sensitivity follows the Zip column's collation.
                        Dim daCheckZip As SqlDataAdapter = New SqlDataAdapter(sqlCheckZip, cncheckZip)
                        ' As in the remote query, SqlClient binds by name, so "@Zip" must match
                        ' the marker in the query text. Nothing becomes "" here too, which keeps
                        ' the lookup consistent with the remote one.
                        daCheckZip.SelectCommand.Parameters.AddWithValue("@Zip", If(xWeatherZipCode, ""))
                        ' A new DataSet is built for every row, so one row's lookup result never
                        ' carries over into the next row's check.
                        Dim dtsCheckZip As DataSet = New DataSet
                        ' Fill opens the closed connection itself and closes it again when it
                        ' finishes.
                        daCheckZip.Fill(dtsCheckZip, "daCheckZip")
                        ' Tables("daCheckZip") finds the table by the name passed to Fill just
                        ' above, so the two strings must match. An unknown name returns Nothing,
                        ' .Rows then throws NullReferenceException, and recsCheckZip stays 0.
                        recsCheckZip = dtsCheckZip.Tables("daCheckZip").Rows.Count
                        'This just checks that a record exists (0/1)
                        Dim xCheckZip As Integer
                        ' Rows(0) is read only when a row came back, so an empty result never
                        ' indexes past the end of the table.
                        If recsCheckZip = 0 Then
                            xCheckZip = 0
                        Else
                            ' With TOP 1 and no ORDER BY, the row returned when several share the
                            ' zip is whichever SQL Server finds first. A NULL WeatherID throws
                            ' InvalidCastException here after recsCheckZip is already 1, so the -1
                            ' handler logs it and the row still goes to the update branch.
                            xCheckZip = dtsCheckZip.Tables("daCheckZip").Rows(0)("WeatherID")
                        End If
                        ' The DataSet is disposed once the count has been read. Nothing after this
                        ' point uses it.
                        dtsCheckZip.Dispose()
                        ' Fill has already closed the connection it opened itself, so this Close
                        ' has no further effect.
                        cncheckZip.Close()
                    Catch ex As Exception
                        ' Close also works when the failure came before Fill ever opened the
                        ' connection.
                        cncheckZip.Close()
                        ' The label -1 marks a failure in the local existence check. The row still
                        ' continues to the insert branch.
                        xFunctionName = "Error: Get_WeatherData-1"
                        ' xFunctionName and xValue are declared outside this method. Each failure
                        ' overwrites them, so they hold only the most recent error.
                        xValue = "Exception: " & ex.Message
                        ' The console shows only ex.Message. The stack trace and any inner
                        ' exception are not printed or logged.
                        Console.WriteLine(xValue)
                        ' UpdateStatusLog runs inside the outer Try. If it throws here, the outer
                        ' handler catches that exception and the remaining rows of this call are
                        ' not processed.
                        UpdateStatusLog(xFunctionName, xValue)
                    End Try

                    ' The existence check runs again for every remote row. If the remote query
                    ' returns several rows for one zip and none exist locally, the first row goes
                    ' to InsertWeatherData and each later row goes to UpdateWeatherData.
                    If recsCheckZip > 0 Then

                        ' This is the same setting the existence check used, so the update goes to
                        ' the database that reported the zip as present.
                        Dim mySqlConnectionString As String = My.Settings.ixsaVexConnectionString
                        ' A new connection object is made for every row. With pooling, the same
                        ' physical connection is usually reused, because every row uses an
                        ' identical connection string.
                        Dim cn As New SqlConnection(mySqlConnectionString)
                        ' Open is outside the inner Try, so a failure to open the local database
                        ' is not logged as Get_WeatherData-2. It goes to the outer handler, which
                        ' logs Get_WeatherData-All and stops processing the remaining rows.
                        cn.Open()
                        ' This Try covers building and running the update. A failure anywhere
                        ' inside it is logged, and the loop moves on to the next row.
                        Try
                            ' Now.Date is today's local date with the time set to midnight. A run
                            ' at 15:42 passes 00:00 of that day, so @AddedAt records only the day,
                            ' and every write made on the same day carries the same value.
                            Dim rightnow As Date = Now.Date
                            ' SqlClient passes stored procedure parameters by name. The order of
                            ' the lines below does not matter, but every name must match a
                            ' parameter declared by UpdateWeatherData. A misspelled or extra name
                            ' gives a SqlException, which the Catch below logs, and the loop moves
                            ' on to the next row.
                            Dim cmd As New SqlCommand("UpdateWeatherData", cn)
                            ' With StoredProcedure the command text is only the procedure name.
                            ' SqlClient sends a remote procedure call with named parameters, so no
                            ' EXEC text is built and no value is spliced into SQL.
                            cmd.CommandType = CommandType.StoredProcedure
                            ' Unlike the two lookups, the zip is passed as it is. If
                            ' xWeatherZipCode is Nothing, SqlClient treats @Zip as not supplied,
                            ' so the procedure's own default applies, or SQL Server rejects the
                            ' call if it has none.
                            cmd.Parameters.AddWithValue("@Zip", xWeatherZipCode)
                            ' rightnow is taken separately for each row. Rows processed on either
                            ' side of midnight therefore get different AddedAt days within one
                            ' run.
                            cmd.Parameters.AddWithValue("@AddedAt", rightnow)
                            ' AddWithValue takes the SQL type from the .NET type of each variable:
                            ' String becomes nvarchar sized to the value, Integer becomes int, and
                            ' Date becomes datetime. The procedure then converts to its own
                            ' declared types.
                            cmd.Parameters.AddWithValue("@Name", weatherName)
                            ' weatherName goes to @Name. Because the variable and parameter names
                            ' differ, a search for the variable finds only these lines and the
                            ' insert list's matching line.
                            cmd.Parameters.AddWithValue("@City", weatherCity)
                            cmd.Parameters.AddWithValue("@State", weatherState)
                            cmd.Parameters.AddWithValue("@Country", weatherCountry)
                            ' weatherTZ is an Integer, so @TZ is sent as int, and a NULL TZ
                            ' arrives as 0 rather than as a SQL NULL.
                            cmd.Parameters.AddWithValue("@TZ", weatherTZ)
                            cmd.Parameters.AddWithValue("@TZname", weatherTZName)
                            ' The astronomy parameters for days 1 and 2, 20 in all, in the same
                            ' order as the fields were read.
                            cmd.Parameters.AddWithValue("@AstroPeriodDay1", AstroPeriodDay1)
                            ' AstroDate1 goes out as datetime, which rounds milliseconds to steps
                            ' of 0, 3 or 7. For example, .001 becomes .000 and .005 becomes .007.
                            cmd.Parameters.AddWithValue("@AstroDate1", AstroDate1)
                            cmd.Parameters.AddWithValue("@Sunrise1", Sunrise1)
                            cmd.Parameters.AddWithValue("@Sunset1", Sunset1)
                            cmd.Parameters.AddWithValue("@Moonrise1", Moonrise1)
                            cmd.Parameters.AddWithValue("@Moonset1", Moonset1)
                            cmd.Parameters.AddWithValue("@MoonIllum1", MoonIllum1)
                            ' MoonAge1 is an Integer, so @MoonAge1 is sent as int, already
                            ' rounded.
                            cmd.Parameters.AddWithValue("@MoonAge1", MoonAge1)
                            cmd.Parameters.AddWithValue("@MoonPhase1", MoonPhase1)
                            cmd.Parameters.AddWithValue("@MoonIcon1", MoonIcon1)
                            cmd.Parameters.AddWithValue("@AstroPeriodDay2", AstroPeriodDay2)
                            ' AstroDate2 is the second of the 26 datetime parameters, counting
                            ' @AddedAt.
                            cmd.Parameters.AddWithValue("@AstroDate2", AstroDate2)
                            cmd.Parameters.AddWithValue("@Sunrise2", Sunrise2)
                            cmd.Parameters.AddWithValue("@Sunset2", Sunset2)
                            cmd.Parameters.AddWithValue("@Moonrise2", Moonrise2)
                            cmd.Parameters.AddWithValue("@Moonset2", Moonset2)
                            cmd.Parameters.AddWithValue("@MoonIllum2", MoonIllum2)
                            ' @MoonAge2 is sent as int like @MoonAge1.
                            cmd.Parameters.AddWithValue("@MoonAge2", MoonAge2)
                            cmd.Parameters.AddWithValue("@MoonPhase2", MoonPhase2)
                            cmd.Parameters.AddWithValue("@MoonIcon2", MoonIcon2)
                            ' The 23 observation parameters.
                            cmd.Parameters.AddWithValue("@WxObStationID", WxObStationID)
                            ' TempC is a String, so @TempC is sent as nvarchar text even when the
                            ' remote column was numeric.
                            cmd.Parameters.AddWithValue("@TempC", TempC)
                            cmd.Parameters.AddWithValue("@TempF", TempF)
                            cmd.Parameters.AddWithValue("@ApparentC", ApparentC)
                            cmd.Parameters.AddWithValue("@ApparentF", ApparentF)
                            cmd.Parameters.AddWithValue("@DewPointC", DewPointC)
                            cmd.Parameters.AddWithValue("@DewPointF", DewPointF)
                            cmd.Parameters.AddWithValue("@RelativeHumidity", RelativeHumidity)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots", WindSpeedKnots)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH", WindSpeedMPH)
                            cmd.Parameters.AddWithValue("@WindDirection", WindDirection)
                            cmd.Parameters.AddWithValue("@WindDirectionEng", WindDirectionEng)
                            cmd.Parameters.AddWithValue("@WindGustKnots", WindGustKnots)
                            cmd.Parameters.AddWithValue("@WindGustMPH", WindGustMPH)
                            cmd.Parameters.AddWithValue("@PressureMB", PressureMB)
                            cmd.Parameters.AddWithValue("@PressureIN", PressureIN)
                            cmd.Parameters.AddWithValue("@Wx", Wx)
                            cmd.Parameters.AddWithValue("@Icon", Icon)
                            cmd.Parameters.AddWithValue("@Visibility", Visibility)
                            cmd.Parameters.AddWithValue("@VisibilityKM", VisibilityKM)
                            cmd.Parameters.AddWithValue("@VisibilityMI", VisibilityMI)
                            ' @ReportEpoch is the only int in the observation group.
                            cmd.Parameters.AddWithValue("@ReportEpoch", ReportEpoch)
                            ' ReportDate is a String, so @ReportDate goes out as nvarchar, not
                            ' datetime.
                            cmd.Parameters.AddWithValue("@ReportDate", ReportDate)
                            ' @WxShortTermID is the 52nd parameter in this list. The eight
                            ' short-term periods follow as parameters 53 to 196.
                            cmd.Parameters.AddWithValue("@WxShortTermID", WxShortTermID)
                            ' The 144 short-term parameters, 18 per period for eight periods.
                            ' Together with the other blocks, both procedures receive the same 267
                            ' parameters.
                            cmd.Parameters.AddWithValue("@STPeriodinterval1", STPeriodinterval1)
                            ' @Epoch1 is sent as int, like every epoch.
                            cmd.Parameters.AddWithValue("@Epoch1", Epoch1)
                            cmd.Parameters.AddWithValue("@Day1", Day1)
                            ' @Date1 and @Time1 are the first two of the 16 short-term datetime
                            ' parameters.
                            cmd.Parameters.AddWithValue("@Date1", Date1)
                            cmd.Parameters.AddWithValue("@Time1", Time1)
                            cmd.Parameters.AddWithValue("@Wx1", Wx1)
                            cmd.Parameters.AddWithValue("@Icon1", Icon1)
                            cmd.Parameters.AddWithValue("@TempC1", TempC1)
                            cmd.Parameters.AddWithValue("@TempF1", TempF1)
                            cmd.Parameters.AddWithValue("@Pop1", Pop1)
                            cmd.Parameters.AddWithValue("@QPFmm1", QPFmm1)
                            cmd.Parameters.AddWithValue("@QPFin1", QPFin1)
                            cmd.Parameters.AddWithValue("@DewPointC1", DewPointC1)
                            cmd.Parameters.AddWithValue("@DewPointF1", DewPointF1)
                            cmd.Parameters.AddWithValue("@RelativeHumidity1", RelativeHumidity1)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots1", WindSpeedKnots1)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH1", WindSpeedMPH1)
                            cmd.Parameters.AddWithValue("@WindDirectionEng1", WindDirectionEng1)
                            ' Period 2's 18 parameters start here, in list positions 71 to 88,
                            ' with the same names as period 1 and the suffix 2.
                            cmd.Parameters.AddWithValue("@STPeriodinterval2", STPeriodinterval2)
                            cmd.Parameters.AddWithValue("@Epoch2", Epoch2)
                            cmd.Parameters.AddWithValue("@Day2", Day2)
                            cmd.Parameters.AddWithValue("@Date2", Date2)
                            cmd.Parameters.AddWithValue("@Time2", Time2)
                            cmd.Parameters.AddWithValue("@Wx2", Wx2)
                            cmd.Parameters.AddWithValue("@Icon2", Icon2)
                            cmd.Parameters.AddWithValue("@TempC2", TempC2)
                            cmd.Parameters.AddWithValue("@TempF2", TempF2)
                            cmd.Parameters.AddWithValue("@Pop2", Pop2)
                            cmd.Parameters.AddWithValue("@QPFmm2", QPFmm2)
                            cmd.Parameters.AddWithValue("@QPFin2", QPFin2)
                            cmd.Parameters.AddWithValue("@DewPointC2", DewPointC2)
                            cmd.Parameters.AddWithValue("@DewPointF2", DewPointF2)
                            cmd.Parameters.AddWithValue("@RelativeHumidity2", RelativeHumidity2)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots2", WindSpeedKnots2)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH2", WindSpeedMPH2)
                            cmd.Parameters.AddWithValue("@WindDirectionEng2", WindDirectionEng2)
                            ' Period 3 occupies list positions 89 to 106.
                            cmd.Parameters.AddWithValue("@STPeriodinterval3", STPeriodinterval3)
                            cmd.Parameters.AddWithValue("@Epoch3", Epoch3)
                            cmd.Parameters.AddWithValue("@Day3", Day3)
                            cmd.Parameters.AddWithValue("@Date3", Date3)
                            cmd.Parameters.AddWithValue("@Time3", Time3)
                            cmd.Parameters.AddWithValue("@Wx3", Wx3)
                            cmd.Parameters.AddWithValue("@Icon3", Icon3)
                            cmd.Parameters.AddWithValue("@TempC3", TempC3)
                            cmd.Parameters.AddWithValue("@TempF3", TempF3)
                            cmd.Parameters.AddWithValue("@Pop3", Pop3)
                            cmd.Parameters.AddWithValue("@QPFmm3", QPFmm3)
                            cmd.Parameters.AddWithValue("@QPFin3", QPFin3)
                            cmd.Parameters.AddWithValue("@DewPointC3", DewPointC3)
                            cmd.Parameters.AddWithValue("@DewPointF3", DewPointF3)
                            cmd.Parameters.AddWithValue("@RelativeHumidity3", RelativeHumidity3)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots3", WindSpeedKnots3)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH3", WindSpeedMPH3)
                            cmd.Parameters.AddWithValue("@WindDirectionEng3", WindDirectionEng3)
                            ' Period 4 occupies list positions 107 to 124.
                            cmd.Parameters.AddWithValue("@STPeriodinterval4", STPeriodinterval4)
                            cmd.Parameters.AddWithValue("@Epoch4", Epoch4)
                            cmd.Parameters.AddWithValue("@Day4", Day4)
                            cmd.Parameters.AddWithValue("@Date4", Date4)
                            cmd.Parameters.AddWithValue("@Time4", Time4)
                            cmd.Parameters.AddWithValue("@Wx4", Wx4)
                            cmd.Parameters.AddWithValue("@Icon4", Icon4)
                            cmd.Parameters.AddWithValue("@TempC4", TempC4)
                            cmd.Parameters.AddWithValue("@TempF4", TempF4)
                            cmd.Parameters.AddWithValue("@Pop4", Pop4)
                            cmd.Parameters.AddWithValue("@QPFmm4", QPFmm4)
                            cmd.Parameters.AddWithValue("@QPFin4", QPFin4)
                            cmd.Parameters.AddWithValue("@DewPointC4", DewPointC4)
                            cmd.Parameters.AddWithValue("@DewPointF4", DewPointF4)
                            cmd.Parameters.AddWithValue("@RelativeHumidity4", RelativeHumidity4)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots4", WindSpeedKnots4)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH4", WindSpeedMPH4)
                            cmd.Parameters.AddWithValue("@WindDirectionEng4", WindDirectionEng4)
                            ' Period 5 occupies list positions 125 to 142.
                            cmd.Parameters.AddWithValue("@STPeriodinterval5", STPeriodinterval5)
                            cmd.Parameters.AddWithValue("@Epoch5", Epoch5)
                            cmd.Parameters.AddWithValue("@Day5", Day5)
                            cmd.Parameters.AddWithValue("@Date5", Date5)
                            cmd.Parameters.AddWithValue("@Time5", Time5)
                            cmd.Parameters.AddWithValue("@Wx5", Wx5)
                            cmd.Parameters.AddWithValue("@Icon5", Icon5)
                            cmd.Parameters.AddWithValue("@TempC5", TempC5)
                            cmd.Parameters.AddWithValue("@TempF5", TempF5)
                            cmd.Parameters.AddWithValue("@Pop5", Pop5)
                            cmd.Parameters.AddWithValue("@QPFmm5", QPFmm5)
                            cmd.Parameters.AddWithValue("@QPFin5", QPFin5)
                            cmd.Parameters.AddWithValue("@DewPointC5", DewPointC5)
                            cmd.Parameters.AddWithValue("@DewPointF5", DewPointF5)
                            cmd.Parameters.AddWithValue("@RelativeHumidity5", RelativeHumidity5)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots5", WindSpeedKnots5)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH5", WindSpeedMPH5)
                            cmd.Parameters.AddWithValue("@WindDirectionEng5", WindDirectionEng5)
                            ' Period 6 occupies list positions 143 to 160.
                            cmd.Parameters.AddWithValue("@STPeriodinterval6", STPeriodinterval6)
                            cmd.Parameters.AddWithValue("@Epoch6", Epoch6)
                            cmd.Parameters.AddWithValue("@Day6", Day6)
                            cmd.Parameters.AddWithValue("@Date6", Date6)
                            cmd.Parameters.AddWithValue("@Time6", Time6)
                            cmd.Parameters.AddWithValue("@Wx6", Wx6)
                            cmd.Parameters.AddWithValue("@Icon6", Icon6)
                            cmd.Parameters.AddWithValue("@TempC6", TempC6)
                            cmd.Parameters.AddWithValue("@TempF6", TempF6)
                            cmd.Parameters.AddWithValue("@Pop6", Pop6)
                            cmd.Parameters.AddWithValue("@QPFmm6", QPFmm6)
                            cmd.Parameters.AddWithValue("@QPFin6", QPFin6)
                            cmd.Parameters.AddWithValue("@DewPointC6", DewPointC6)
                            cmd.Parameters.AddWithValue("@DewPointF6", DewPointF6)
                            cmd.Parameters.AddWithValue("@RelativeHumidity6", RelativeHumidity6)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots6", WindSpeedKnots6)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH6", WindSpeedMPH6)
                            cmd.Parameters.AddWithValue("@WindDirectionEng6", WindDirectionEng6)
                            ' Period 7 occupies list positions 161 to 178.
                            cmd.Parameters.AddWithValue("@STPeriodinterval7", STPeriodinterval7)
                            cmd.Parameters.AddWithValue("@Epoch7", Epoch7)
                            cmd.Parameters.AddWithValue("@Day7", Day7)
                            cmd.Parameters.AddWithValue("@Date7", Date7)
                            cmd.Parameters.AddWithValue("@Time7", Time7)
                            cmd.Parameters.AddWithValue("@Wx7", Wx7)
                            cmd.Parameters.AddWithValue("@Icon7", Icon7)
                            cmd.Parameters.AddWithValue("@TempC7", TempC7)
                            cmd.Parameters.AddWithValue("@TempF7", TempF7)
                            cmd.Parameters.AddWithValue("@Pop7", Pop7)
                            cmd.Parameters.AddWithValue("@QPFmm7", QPFmm7)
                            cmd.Parameters.AddWithValue("@QPFin7", QPFin7)
                            cmd.Parameters.AddWithValue("@DewPointC7", DewPointC7)
                            cmd.Parameters.AddWithValue("@DewPointF7", DewPointF7)
                            cmd.Parameters.AddWithValue("@RelativeHumidity7", RelativeHumidity7)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots7", WindSpeedKnots7)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH7", WindSpeedMPH7)
                            cmd.Parameters.AddWithValue("@WindDirectionEng7", WindDirectionEng7)
                            ' Period 8 occupies list positions 179 to 196, the last short-term
                            ' parameters.
                            cmd.Parameters.AddWithValue("@STPeriodinterval8", STPeriodinterval8)
                            cmd.Parameters.AddWithValue("@Epoch8", Epoch8)
                            cmd.Parameters.AddWithValue("@Day8", Day8)
                            cmd.Parameters.AddWithValue("@Date8", Date8)
                            cmd.Parameters.AddWithValue("@Time8", Time8)
                            cmd.Parameters.AddWithValue("@Wx8", Wx8)
                            cmd.Parameters.AddWithValue("@Icon8", Icon8)
                            cmd.Parameters.AddWithValue("@TempC8", TempC8)
                            cmd.Parameters.AddWithValue("@TempF8", TempF8)
                            cmd.Parameters.AddWithValue("@Pop8", Pop8)
                            cmd.Parameters.AddWithValue("@QPFmm8", QPFmm8)
                            cmd.Parameters.AddWithValue("@QPFin8", QPFin8)
                            cmd.Parameters.AddWithValue("@DewPointC8", DewPointC8)
                            cmd.Parameters.AddWithValue("@DewPointF8", DewPointF8)
                            cmd.Parameters.AddWithValue("@RelativeHumidity8", RelativeHumidity8)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots8", WindSpeedKnots8)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH8", WindSpeedMPH8)
                            cmd.Parameters.AddWithValue("@WindDirectionEng8", WindDirectionEng8)
                            ' The forecast ID and the 70 forecast parameters, ten per period for
                            ' seven periods.
                            cmd.Parameters.AddWithValue("@WxForecastID", WxForecastID)
                            ' Forecast period 1 starts at list position 198, after @WxForecastID
                            ' at 197. Each forecast period adds ten parameters.
                            cmd.Parameters.AddWithValue("@FPeriodinterval1", FPeriodinterval1)
                            cmd.Parameters.AddWithValue("@ForecastDay1", ForecastDay1)
                            ' @ForecastDate1 is the first of the seven forecast datetime
                            ' parameters.
                            cmd.Parameters.AddWithValue("@ForecastDate1", ForecastDate1)
                            cmd.Parameters.AddWithValue("@ForecastWx1", ForecastWx1)
                            cmd.Parameters.AddWithValue("@ForecastIcon1", ForecastIcon1)
                            cmd.Parameters.AddWithValue("@ForecastHiF1", ForecastHiF1)
                            cmd.Parameters.AddWithValue("@ForecastHiC1", ForecastHiC1)
                            cmd.Parameters.AddWithValue("@ForecastLoF1", ForecastLoF1)
                            cmd.Parameters.AddWithValue("@ForecastLoC1", ForecastLoC1)
                            cmd.Parameters.AddWithValue("@ForecastPop1", ForecastPop1)
                            cmd.Parameters.AddWithValue("@FPeriodinterval2", FPeriodinterval2)
                            cmd.Parameters.AddWithValue("@ForecastDay2", ForecastDay2)
                            cmd.Parameters.AddWithValue("@ForecastDate2", ForecastDate2)
                            cmd.Parameters.AddWithValue("@ForecastWx2", ForecastWx2)
                            cmd.Parameters.AddWithValue("@ForecastIcon2", ForecastIcon2)
                            cmd.Parameters.AddWithValue("@ForecastHiF2", ForecastHiF2)
                            cmd.Parameters.AddWithValue("@ForecastHiC2", ForecastHiC2)
                            cmd.Parameters.AddWithValue("@ForecastLoF2", ForecastLoF2)
                            cmd.Parameters.AddWithValue("@ForecastLoC2", ForecastLoC2)
                            cmd.Parameters.AddWithValue("@ForecastPop2", ForecastPop2)
                            cmd.Parameters.AddWithValue("@FPeriodinterval3", FPeriodinterval3)
                            cmd.Parameters.AddWithValue("@ForecastDay3", ForecastDay3)
                            cmd.Parameters.AddWithValue("@ForecastDate3", ForecastDate3)
                            cmd.Parameters.AddWithValue("@ForecastWx3", ForecastWx3)
                            cmd.Parameters.AddWithValue("@ForecastIcon3", ForecastIcon3)
                            cmd.Parameters.AddWithValue("@ForecastHiF3", ForecastHiF3)
                            cmd.Parameters.AddWithValue("@ForecastHiC3", ForecastHiC3)
                            cmd.Parameters.AddWithValue("@ForecastLoF3", ForecastLoF3)
                            cmd.Parameters.AddWithValue("@ForecastLoC3", ForecastLoC3)
                            cmd.Parameters.AddWithValue("@ForecastPop3", ForecastPop3)
                            cmd.Parameters.AddWithValue("@FPeriodinterval4", FPeriodinterval4)
                            cmd.Parameters.AddWithValue("@ForecastDay4", ForecastDay4)
                            cmd.Parameters.AddWithValue("@ForecastDate4", ForecastDate4)
                            cmd.Parameters.AddWithValue("@ForecastWx4", ForecastWx4)
                            cmd.Parameters.AddWithValue("@ForecastIcon4", ForecastIcon4)
                            cmd.Parameters.AddWithValue("@ForecastHiF4", ForecastHiF4)
                            cmd.Parameters.AddWithValue("@ForecastHiC4", ForecastHiC4)
                            cmd.Parameters.AddWithValue("@ForecastLoF4", ForecastLoF4)
                            cmd.Parameters.AddWithValue("@ForecastLoC4", ForecastLoC4)
                            cmd.Parameters.AddWithValue("@ForecastPop4", ForecastPop4)
                            cmd.Parameters.AddWithValue("@FPeriodinterval5", FPeriodinterval5)
                            cmd.Parameters.AddWithValue("@ForecastDay5", ForecastDay5)
                            cmd.Parameters.AddWithValue("@ForecastDate5", ForecastDate5)
                            cmd.Parameters.AddWithValue("@ForecastWx5", ForecastWx5)
                            cmd.Parameters.AddWithValue("@ForecastIcon5", ForecastIcon5)
                            cmd.Parameters.AddWithValue("@ForecastHiF5", ForecastHiF5)
                            cmd.Parameters.AddWithValue("@ForecastHiC5", ForecastHiC5)
                            cmd.Parameters.AddWithValue("@ForecastLoF5", ForecastLoF5)
                            cmd.Parameters.AddWithValue("@ForecastLoC5", ForecastLoC5)
                            cmd.Parameters.AddWithValue("@ForecastPop5", ForecastPop5)
                            cmd.Parameters.AddWithValue("@FPeriodinterval6", FPeriodinterval6)
                            cmd.Parameters.AddWithValue("@ForecastDay6", ForecastDay6)
                            cmd.Parameters.AddWithValue("@ForecastDate6", ForecastDate6)
                            cmd.Parameters.AddWithValue("@ForecastWx6", ForecastWx6)
                            cmd.Parameters.AddWithValue("@ForecastIcon6", ForecastIcon6)
                            cmd.Parameters.AddWithValue("@ForecastHiF6", ForecastHiF6)
                            cmd.Parameters.AddWithValue("@ForecastHiC6", ForecastHiC6)
                            cmd.Parameters.AddWithValue("@ForecastLoF6", ForecastLoF6)
                            cmd.Parameters.AddWithValue("@ForecastLoC6", ForecastLoC6)
                            cmd.Parameters.AddWithValue("@ForecastPop6", ForecastPop6)
                            cmd.Parameters.AddWithValue("@FPeriodinterval7", FPeriodinterval7)
                            cmd.Parameters.AddWithValue("@ForecastDay7", ForecastDay7)
                            cmd.Parameters.AddWithValue("@ForecastDate7", ForecastDate7)
                            cmd.Parameters.AddWithValue("@ForecastWx7", ForecastWx7)
                            cmd.Parameters.AddWithValue("@ForecastIcon7", ForecastIcon7)
                            cmd.Parameters.AddWithValue("@ForecastHiF7", ForecastHiF7)
                            cmd.Parameters.AddWithValue("@ForecastHiC7", ForecastHiC7)
                            cmd.Parameters.AddWithValue("@ForecastLoF7", ForecastLoF7)
                            cmd.Parameters.AddWithValue("@ForecastLoC7", ForecastLoC7)
                            ' @ForecastPop7 is parameter 267, the last. The list holds 214
                            ' nvarchar, 27 int and 26 datetime parameters, well under SQL Server's
                            ' limit of 2,100 parameters per call.
                            cmd.Parameters.AddWithValue("@ForecastPop7", ForecastPop7)
                            ' The update runs on its own connection, without a transaction. Each
                            ' row is committed as it is written, so rows already written stay in
                            ' place if a later row fails.
                            cmd.ExecuteNonQuery()
                            ' ExecuteNonQuery's return value is not read, so this line prints
                            ' whatever row count the procedure reports, including zero.
                            Console.WriteLine("WeatherData Updated")
                            ' Closing here releases the connection before the next row opens a new
                            ' one. The Catch below does the same on the failure path.
                            cn.Close()
                        Catch ex As Exception
                            ' Close works whether the failure left the connection open or never
                            ' opened it, and it returns an open connection to the pool.
                            cn.Close()
                            ' The label -2 marks a failure inside the update call. The loop
                            ' continues with the next row.
                            xFunctionName = "Error: Get_WeatherData-2"
                            ' Only ex.Message is kept, so the log does not record which of the 267
                            ' parameters or which line in the procedure caused the failure.
                            xValue = "Exception: " & ex.Message
                            Console.WriteLine(xValue)
                            ' If UpdateStatusLog throws here, the exception reaches the outer
                            ' handler, which ends the loop for the remaining rows.
                            UpdateStatusLog(xFunctionName, xValue)
                        End Try

                    Else

                        ' The insert branch. It is reached when no local row has this zip, or when
                        ' the existence check failed and left recsCheckZip at 0.
                        Dim mySqlConnectionString As String = My.Settings.ixsaVexConnectionString
                        ' The insert uses the same ixsaVexConnectionString setting as the
                        ' existence check and the update branch.
                        Dim cn As New SqlConnection(mySqlConnectionString)
                        ' As in the update branch, Open sits outside the inner Try. A failure to
                        ' open is logged as Get_WeatherData-All, and the remaining rows are
                        ' skipped.
                        cn.Open()
                        Try
                            ' rightnow is computed here for the insert alone, so the inserted row
                            ' carries the day on which this row was written.
                            Dim rightnow As Date = Now.Date
                            ' Apart from the order of the first two, this list matches the update
                            ' list line for line. Any parameter added to or removed from one list
                            ' must be copied to the other.
                            Dim cmd As New SqlCommand("InsertWeatherData", cn)
                            ' As in the update branch, StoredProcedure sends the procedure name
                            ' with named parameters, not SQL text.
                            cmd.CommandType = CommandType.StoredProcedure
                            ' @AddedAt comes before @Zip here, the reverse of the update list.
                            ' This has no effect, because stored procedure parameters are matched
                            ' by name.
                            cmd.Parameters.AddWithValue("@AddedAt", rightnow)
                            ' The same rule as in the update holds here: a Nothing zip leaves @Zip
                            ' unsupplied.
                            cmd.Parameters.AddWithValue("@Zip", xWeatherZipCode)
                            ' From @Name onward, every value is the one already read for this row,
                            ' so a row inserted here and a row updated above carry identical
                            ' values for the same remote data.
                            cmd.Parameters.AddWithValue("@Name", weatherName)
                            cmd.Parameters.AddWithValue("@City", weatherCity)
                            cmd.Parameters.AddWithValue("@State", weatherState)
                            cmd.Parameters.AddWithValue("@Country", weatherCountry)
                            cmd.Parameters.AddWithValue("@TZ", weatherTZ)
                            cmd.Parameters.AddWithValue("@TZname", weatherTZName)
                            cmd.Parameters.AddWithValue("@AstroPeriodDay1", AstroPeriodDay1)
                            cmd.Parameters.AddWithValue("@AstroDate1", AstroDate1)
                            cmd.Parameters.AddWithValue("@Sunrise1", Sunrise1)
                            cmd.Parameters.AddWithValue("@Sunset1", Sunset1)
                            cmd.Parameters.AddWithValue("@Moonrise1", Moonrise1)
                            cmd.Parameters.AddWithValue("@Moonset1", Moonset1)
                            cmd.Parameters.AddWithValue("@MoonIllum1", MoonIllum1)
                            cmd.Parameters.AddWithValue("@MoonAge1", MoonAge1)
                            cmd.Parameters.AddWithValue("@MoonPhase1", MoonPhase1)
                            cmd.Parameters.AddWithValue("@MoonIcon1", MoonIcon1)
                            cmd.Parameters.AddWithValue("@AstroPeriodDay2", AstroPeriodDay2)
                            cmd.Parameters.AddWithValue("@AstroDate2", AstroDate2)
                            cmd.Parameters.AddWithValue("@Sunrise2", Sunrise2)
                            cmd.Parameters.AddWithValue("@Sunset2", Sunset2)
                            cmd.Parameters.AddWithValue("@Moonrise2", Moonrise2)
                            cmd.Parameters.AddWithValue("@Moonset2", Moonset2)
                            cmd.Parameters.AddWithValue("@MoonIllum2", MoonIllum2)
                            cmd.Parameters.AddWithValue("@MoonAge2", MoonAge2)
                            cmd.Parameters.AddWithValue("@MoonPhase2", MoonPhase2)
                            cmd.Parameters.AddWithValue("@MoonIcon2", MoonIcon2)
                            cmd.Parameters.AddWithValue("@WxObStationID", WxObStationID)
                            cmd.Parameters.AddWithValue("@TempC", TempC)
                            cmd.Parameters.AddWithValue("@TempF", TempF)
                            cmd.Parameters.AddWithValue("@ApparentC", ApparentC)
                            cmd.Parameters.AddWithValue("@ApparentF", ApparentF)
                            cmd.Parameters.AddWithValue("@DewPointC", DewPointC)
                            cmd.Parameters.AddWithValue("@DewPointF", DewPointF)
                            cmd.Parameters.AddWithValue("@RelativeHumidity", RelativeHumidity)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots", WindSpeedKnots)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH", WindSpeedMPH)
                            cmd.Parameters.AddWithValue("@WindDirection", WindDirection)
                            cmd.Parameters.AddWithValue("@WindDirectionEng", WindDirectionEng)
                            cmd.Parameters.AddWithValue("@WindGustKnots", WindGustKnots)
                            cmd.Parameters.AddWithValue("@WindGustMPH", WindGustMPH)
                            cmd.Parameters.AddWithValue("@PressureMB", PressureMB)
                            cmd.Parameters.AddWithValue("@PressureIN", PressureIN)
                            cmd.Parameters.AddWithValue("@Wx", Wx)
                            cmd.Parameters.AddWithValue("@Icon", Icon)
                            cmd.Parameters.AddWithValue("@Visibility", Visibility)
                            cmd.Parameters.AddWithValue("@VisibilityKM", VisibilityKM)
                            cmd.Parameters.AddWithValue("@VisibilityMI", VisibilityMI)
                            cmd.Parameters.AddWithValue("@ReportEpoch", ReportEpoch)
                            cmd.Parameters.AddWithValue("@ReportDate", ReportDate)
                            ' @WxShortTermID is followed by the 144 short-term parameters, exactly
                            ' as in the update list.
                            cmd.Parameters.AddWithValue("@WxShortTermID", WxShortTermID)
                            cmd.Parameters.AddWithValue("@STPeriodinterval1", STPeriodinterval1)
                            cmd.Parameters.AddWithValue("@Epoch1", Epoch1)
                            cmd.Parameters.AddWithValue("@Day1", Day1)
                            cmd.Parameters.AddWithValue("@Date1", Date1)
                            cmd.Parameters.AddWithValue("@Time1", Time1)
                            cmd.Parameters.AddWithValue("@Wx1", Wx1)
                            cmd.Parameters.AddWithValue("@Icon1", Icon1)
                            cmd.Parameters.AddWithValue("@TempC1", TempC1)
                            cmd.Parameters.AddWithValue("@TempF1", TempF1)
                            cmd.Parameters.AddWithValue("@Pop1", Pop1)
                            cmd.Parameters.AddWithValue("@QPFmm1", QPFmm1)
                            cmd.Parameters.AddWithValue("@QPFin1", QPFin1)
                            cmd.Parameters.AddWithValue("@DewPointC1", DewPointC1)
                            cmd.Parameters.AddWithValue("@DewPointF1", DewPointF1)
                            cmd.Parameters.AddWithValue("@RelativeHumidity1", RelativeHumidity1)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots1", WindSpeedKnots1)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH1", WindSpeedMPH1)
                            cmd.Parameters.AddWithValue("@WindDirectionEng1", WindDirectionEng1)
                            cmd.Parameters.AddWithValue("@STPeriodinterval2", STPeriodinterval2)
                            cmd.Parameters.AddWithValue("@Epoch2", Epoch2)
                            cmd.Parameters.AddWithValue("@Day2", Day2)
                            cmd.Parameters.AddWithValue("@Date2", Date2)
                            cmd.Parameters.AddWithValue("@Time2", Time2)
                            cmd.Parameters.AddWithValue("@Wx2", Wx2)
                            cmd.Parameters.AddWithValue("@Icon2", Icon2)
                            cmd.Parameters.AddWithValue("@TempC2", TempC2)
                            cmd.Parameters.AddWithValue("@TempF2", TempF2)
                            cmd.Parameters.AddWithValue("@Pop2", Pop2)
                            cmd.Parameters.AddWithValue("@QPFmm2", QPFmm2)
                            cmd.Parameters.AddWithValue("@QPFin2", QPFin2)
                            cmd.Parameters.AddWithValue("@DewPointC2", DewPointC2)
                            cmd.Parameters.AddWithValue("@DewPointF2", DewPointF2)
                            cmd.Parameters.AddWithValue("@RelativeHumidity2", RelativeHumidity2)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots2", WindSpeedKnots2)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH2", WindSpeedMPH2)
                            cmd.Parameters.AddWithValue("@WindDirectionEng2", WindDirectionEng2)
                            cmd.Parameters.AddWithValue("@STPeriodinterval3", STPeriodinterval3)
                            cmd.Parameters.AddWithValue("@Epoch3", Epoch3)
                            cmd.Parameters.AddWithValue("@Day3", Day3)
                            cmd.Parameters.AddWithValue("@Date3", Date3)
                            cmd.Parameters.AddWithValue("@Time3", Time3)
                            cmd.Parameters.AddWithValue("@Wx3", Wx3)
                            cmd.Parameters.AddWithValue("@Icon3", Icon3)
                            cmd.Parameters.AddWithValue("@TempC3", TempC3)
                            cmd.Parameters.AddWithValue("@TempF3", TempF3)
                            cmd.Parameters.AddWithValue("@Pop3", Pop3)
                            cmd.Parameters.AddWithValue("@QPFmm3", QPFmm3)
                            cmd.Parameters.AddWithValue("@QPFin3", QPFin3)
                            cmd.Parameters.AddWithValue("@DewPointC3", DewPointC3)
                            cmd.Parameters.AddWithValue("@DewPointF3", DewPointF3)
                            cmd.Parameters.AddWithValue("@RelativeHumidity3", RelativeHumidity3)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots3", WindSpeedKnots3)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH3", WindSpeedMPH3)
                            cmd.Parameters.AddWithValue("@WindDirectionEng3", WindDirectionEng3)
                            cmd.Parameters.AddWithValue("@STPeriodinterval4", STPeriodinterval4)
                            cmd.Parameters.AddWithValue("@Epoch4", Epoch4)
                            cmd.Parameters.AddWithValue("@Day4", Day4)
                            cmd.Parameters.AddWithValue("@Date4", Date4)
                            cmd.Parameters.AddWithValue("@Time4", Time4)
                            cmd.Parameters.AddWithValue("@Wx4", Wx4)
                            cmd.Parameters.AddWithValue("@Icon4", Icon4)
                            cmd.Parameters.AddWithValue("@TempC4", TempC4)
                            cmd.Parameters.AddWithValue("@TempF4", TempF4)
                            cmd.Parameters.AddWithValue("@Pop4", Pop4)
                            cmd.Parameters.AddWithValue("@QPFmm4", QPFmm4)
                            cmd.Parameters.AddWithValue("@QPFin4", QPFin4)
                            cmd.Parameters.AddWithValue("@DewPointC4", DewPointC4)
                            cmd.Parameters.AddWithValue("@DewPointF4", DewPointF4)
                            cmd.Parameters.AddWithValue("@RelativeHumidity4", RelativeHumidity4)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots4", WindSpeedKnots4)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH4", WindSpeedMPH4)
                            cmd.Parameters.AddWithValue("@WindDirectionEng4", WindDirectionEng4)
                            cmd.Parameters.AddWithValue("@STPeriodinterval5", STPeriodinterval5)
                            cmd.Parameters.AddWithValue("@Epoch5", Epoch5)
                            cmd.Parameters.AddWithValue("@Day5", Day5)
                            cmd.Parameters.AddWithValue("@Date5", Date5)
                            cmd.Parameters.AddWithValue("@Time5", Time5)
                            cmd.Parameters.AddWithValue("@Wx5", Wx5)
                            cmd.Parameters.AddWithValue("@Icon5", Icon5)
                            cmd.Parameters.AddWithValue("@TempC5", TempC5)
                            cmd.Parameters.AddWithValue("@TempF5", TempF5)
                            cmd.Parameters.AddWithValue("@Pop5", Pop5)
                            cmd.Parameters.AddWithValue("@QPFmm5", QPFmm5)
                            cmd.Parameters.AddWithValue("@QPFin5", QPFin5)
                            cmd.Parameters.AddWithValue("@DewPointC5", DewPointC5)
                            cmd.Parameters.AddWithValue("@DewPointF5", DewPointF5)
                            cmd.Parameters.AddWithValue("@RelativeHumidity5", RelativeHumidity5)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots5", WindSpeedKnots5)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH5", WindSpeedMPH5)
                            cmd.Parameters.AddWithValue("@WindDirectionEng5", WindDirectionEng5)
                            cmd.Parameters.AddWithValue("@STPeriodinterval6", STPeriodinterval6)
                            cmd.Parameters.AddWithValue("@Epoch6", Epoch6)
                            cmd.Parameters.AddWithValue("@Day6", Day6)
                            cmd.Parameters.AddWithValue("@Date6", Date6)
                            cmd.Parameters.AddWithValue("@Time6", Time6)
                            cmd.Parameters.AddWithValue("@Wx6", Wx6)
                            cmd.Parameters.AddWithValue("@Icon6", Icon6)
                            cmd.Parameters.AddWithValue("@TempC6", TempC6)
                            cmd.Parameters.AddWithValue("@TempF6", TempF6)
                            cmd.Parameters.AddWithValue("@Pop6", Pop6)
                            cmd.Parameters.AddWithValue("@QPFmm6", QPFmm6)
                            cmd.Parameters.AddWithValue("@QPFin6", QPFin6)
                            cmd.Parameters.AddWithValue("@DewPointC6", DewPointC6)
                            cmd.Parameters.AddWithValue("@DewPointF6", DewPointF6)
                            cmd.Parameters.AddWithValue("@RelativeHumidity6", RelativeHumidity6)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots6", WindSpeedKnots6)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH6", WindSpeedMPH6)
                            cmd.Parameters.AddWithValue("@WindDirectionEng6", WindDirectionEng6)
                            cmd.Parameters.AddWithValue("@STPeriodinterval7", STPeriodinterval7)
                            cmd.Parameters.AddWithValue("@Epoch7", Epoch7)
                            cmd.Parameters.AddWithValue("@Day7", Day7)
                            cmd.Parameters.AddWithValue("@Date7", Date7)
                            cmd.Parameters.AddWithValue("@Time7", Time7)
                            cmd.Parameters.AddWithValue("@Wx7", Wx7)
                            cmd.Parameters.AddWithValue("@Icon7", Icon7)
                            cmd.Parameters.AddWithValue("@TempC7", TempC7)
                            cmd.Parameters.AddWithValue("@TempF7", TempF7)
                            cmd.Parameters.AddWithValue("@Pop7", Pop7)
                            cmd.Parameters.AddWithValue("@QPFmm7", QPFmm7)
                            cmd.Parameters.AddWithValue("@QPFin7", QPFin7)
                            cmd.Parameters.AddWithValue("@DewPointC7", DewPointC7)
                            cmd.Parameters.AddWithValue("@DewPointF7", DewPointF7)
                            cmd.Parameters.AddWithValue("@RelativeHumidity7", RelativeHumidity7)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots7", WindSpeedKnots7)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH7", WindSpeedMPH7)
                            cmd.Parameters.AddWithValue("@WindDirectionEng7", WindDirectionEng7)
                            cmd.Parameters.AddWithValue("@STPeriodinterval8", STPeriodinterval8)
                            cmd.Parameters.AddWithValue("@Epoch8", Epoch8)
                            cmd.Parameters.AddWithValue("@Day8", Day8)
                            cmd.Parameters.AddWithValue("@Date8", Date8)
                            cmd.Parameters.AddWithValue("@Time8", Time8)
                            cmd.Parameters.AddWithValue("@Wx8", Wx8)
                            cmd.Parameters.AddWithValue("@Icon8", Icon8)
                            cmd.Parameters.AddWithValue("@TempC8", TempC8)
                            cmd.Parameters.AddWithValue("@TempF8", TempF8)
                            cmd.Parameters.AddWithValue("@Pop8", Pop8)
                            cmd.Parameters.AddWithValue("@QPFmm8", QPFmm8)
                            cmd.Parameters.AddWithValue("@QPFin8", QPFin8)
                            cmd.Parameters.AddWithValue("@DewPointC8", DewPointC8)
                            cmd.Parameters.AddWithValue("@DewPointF8", DewPointF8)
                            cmd.Parameters.AddWithValue("@RelativeHumidity8", RelativeHumidity8)
                            cmd.Parameters.AddWithValue("@WindSpeedKnots8", WindSpeedKnots8)
                            cmd.Parameters.AddWithValue("@WindSpeedMPH8", WindSpeedMPH8)
                            cmd.Parameters.AddWithValue("@WindDirectionEng8", WindDirectionEng8)
                            ' @WxForecastID is followed by the 70 forecast parameters, exactly as
                            ' in the update list.
                            cmd.Parameters.AddWithValue("@WxForecastID", WxForecastID)
                            cmd.Parameters.AddWithValue("@FPeriodinterval1", FPeriodinterval1)
                            cmd.Parameters.AddWithValue("@ForecastDay1", ForecastDay1)
                            cmd.Parameters.AddWithValue("@ForecastDate1", ForecastDate1)
                            cmd.Parameters.AddWithValue("@ForecastWx1", ForecastWx1)
                            cmd.Parameters.AddWithValue("@ForecastIcon1", ForecastIcon1)
                            cmd.Parameters.AddWithValue("@ForecastHiF1", ForecastHiF1)
                            cmd.Parameters.AddWithValue("@ForecastHiC1", ForecastHiC1)
                            cmd.Parameters.AddWithValue("@ForecastLoF1", ForecastLoF1)
                            cmd.Parameters.AddWithValue("@ForecastLoC1", ForecastLoC1)
                            cmd.Parameters.AddWithValue("@ForecastPop1", ForecastPop1)
                            cmd.Parameters.AddWithValue("@FPeriodinterval2", FPeriodinterval2)
                            cmd.Parameters.AddWithValue("@ForecastDay2", ForecastDay2)
                            cmd.Parameters.AddWithValue("@ForecastDate2", ForecastDate2)
                            cmd.Parameters.AddWithValue("@ForecastWx2", ForecastWx2)
                            cmd.Parameters.AddWithValue("@ForecastIcon2", ForecastIcon2)
                            cmd.Parameters.AddWithValue("@ForecastHiF2", ForecastHiF2)
                            cmd.Parameters.AddWithValue("@ForecastHiC2", ForecastHiC2)
                            cmd.Parameters.AddWithValue("@ForecastLoF2", ForecastLoF2)
                            cmd.Parameters.AddWithValue("@ForecastLoC2", ForecastLoC2)
                            cmd.Parameters.AddWithValue("@ForecastPop2", ForecastPop2)
                            cmd.Parameters.AddWithValue("@FPeriodinterval3", FPeriodinterval3)
                            cmd.Parameters.AddWithValue("@ForecastDay3", ForecastDay3)
                            cmd.Parameters.AddWithValue("@ForecastDate3", ForecastDate3)
                            cmd.Parameters.AddWithValue("@ForecastWx3", ForecastWx3)
                            cmd.Parameters.AddWithValue("@ForecastIcon3", ForecastIcon3)
                            cmd.Parameters.AddWithValue("@ForecastHiF3", ForecastHiF3)
                            cmd.Parameters.AddWithValue("@ForecastHiC3", ForecastHiC3)
                            cmd.Parameters.AddWithValue("@ForecastLoF3", ForecastLoF3)
                            cmd.Parameters.AddWithValue("@ForecastLoC3", ForecastLoC3)
                            cmd.Parameters.AddWithValue("@ForecastPop3", ForecastPop3)
                            cmd.Parameters.AddWithValue("@FPeriodinterval4", FPeriodinterval4)
                            cmd.Parameters.AddWithValue("@ForecastDay4", ForecastDay4)
                            cmd.Parameters.AddWithValue("@ForecastDate4", ForecastDate4)
                            cmd.Parameters.AddWithValue("@ForecastWx4", ForecastWx4)
                            cmd.Parameters.AddWithValue("@ForecastIcon4", ForecastIcon4)
                            cmd.Parameters.AddWithValue("@ForecastHiF4", ForecastHiF4)
                            cmd.Parameters.AddWithValue("@ForecastHiC4", ForecastHiC4)
                            cmd.Parameters.AddWithValue("@ForecastLoF4", ForecastLoF4)
                            cmd.Parameters.AddWithValue("@ForecastLoC4", ForecastLoC4)
                            cmd.Parameters.AddWithValue("@ForecastPop4", ForecastPop4)
                            cmd.Parameters.AddWithValue("@FPeriodinterval5", FPeriodinterval5)
                            cmd.Parameters.AddWithValue("@ForecastDay5", ForecastDay5)
                            cmd.Parameters.AddWithValue("@ForecastDate5", ForecastDate5)
                            cmd.Parameters.AddWithValue("@ForecastWx5", ForecastWx5)
                            cmd.Parameters.AddWithValue("@ForecastIcon5", ForecastIcon5)
                            cmd.Parameters.AddWithValue("@ForecastHiF5", ForecastHiF5)
                            cmd.Parameters.AddWithValue("@ForecastHiC5", ForecastHiC5)
                            cmd.Parameters.AddWithValue("@ForecastLoF5", ForecastLoF5)
                            cmd.Parameters.AddWithValue("@ForecastLoC5", ForecastLoC5)
                            cmd.Parameters.AddWithValue("@ForecastPop5", ForecastPop5)
                            cmd.Parameters.AddWithValue("@FPeriodinterval6", FPeriodinterval6)
                            cmd.Parameters.AddWithValue("@ForecastDay6", ForecastDay6)
                            cmd.Parameters.AddWithValue("@ForecastDate6", ForecastDate6)
                            cmd.Parameters.AddWithValue("@ForecastWx6", ForecastWx6)
                            cmd.Parameters.AddWithValue("@ForecastIcon6", ForecastIcon6)
                            cmd.Parameters.AddWithValue("@ForecastHiF6", ForecastHiF6)
                            cmd.Parameters.AddWithValue("@ForecastHiC6", ForecastHiC6)
                            cmd.Parameters.AddWithValue("@ForecastLoF6", ForecastLoF6)
                            cmd.Parameters.AddWithValue("@ForecastLoC6", ForecastLoC6)
                            cmd.Parameters.AddWithValue("@ForecastPop6", ForecastPop6)
                            cmd.Parameters.AddWithValue("@FPeriodinterval7", FPeriodinterval7)
                            cmd.Parameters.AddWithValue("@ForecastDay7", ForecastDay7)
                            cmd.Parameters.AddWithValue("@ForecastDate7", ForecastDate7)
                            cmd.Parameters.AddWithValue("@ForecastWx7", ForecastWx7)
                            cmd.Parameters.AddWithValue("@ForecastIcon7", ForecastIcon7)
                            cmd.Parameters.AddWithValue("@ForecastHiF7", ForecastHiF7)
                            cmd.Parameters.AddWithValue("@ForecastHiC7", ForecastHiC7)
                            cmd.Parameters.AddWithValue("@ForecastLoF7", ForecastLoF7)
                            cmd.Parameters.AddWithValue("@ForecastLoC7", ForecastLoC7)
                            ' The insert list ends with the same 267th parameter as the update
                            ' list.
                            cmd.Parameters.AddWithValue("@ForecastPop7", ForecastPop7)
                            ' Each insert is committed on its own. A later row for the same zip
                            ' finds this row and takes the update branch.
                            cmd.ExecuteNonQuery()
                            ' ExecuteNonQuery's return value is not read here either, so this line
                            ' prints on any call that does not throw.
                            Console.WriteLine("WeatherData Details Inserted")
                            ' The connection is released before the loop moves on to the next
                            ' remote row.
                            cn.Close()
                        Catch ex As Exception
                            ' Close works whether the failure left the connection open or not.
                            cn.Close()
                            ' This uses the same Get_WeatherData-2 label as an update failure, so
                            ' the log alone does not show which procedure failed. The console line
                            ' just before the failure shows only which branch had last succeeded.
                            xFunctionName = "Error: Get_WeatherData-2"
                            ' As in the other handlers, only the message text is kept.
                            xValue = "Exception: " & ex.Message
                            Console.WriteLine(xValue)
                            ' An exception thrown by UpdateStatusLog here also goes to the outer
                            ' handler and ends the loop.
                            UpdateStatusLog(xFunctionName, xValue)
                        End Try

                    End If

                    ' The row index advances only after the local write or its logged failure, so
                    ' every remote row gets exactly one write attempt.
                    incRows += 1
                    ' incRows is printed after the increment, so for the last of five rows this
                    ' line shows 5, equal to MaxRows.
                    Console.WriteLine("incRows2: " & incRows)
                    ' This check is what ends both loops. Exit While leaves the inner loop after
                    ' the last row, and clearing the flag stops Do ... Loop While. If the flag
                    ' stayed True, the Do would run again. Its inner While condition (incRows <
                    ' MaxRows) would already be False, so the outer loop would repeat with no work
                    ' and never end.
                    If incRows = MaxRows Then
                        ' This line prints once per call, only when the last row has been handled,
                        ' and it always shows the same value as MaxRows.
                        Console.WriteLine("Final incRows: " & incRows)
                        ' Clearing the flag ends the Do at its next bottom test. The Exit While
                        ' below makes that test come at once.
                        WeatherDataDetails = False
                        ' Exit While skips the While's own test. The Loop While then sees the
                        ' cleared flag and the pass ends.
                        Exit While
                    End If

                End While
                Loop While WeatherDataDetails

                ' Empties this zip's rows once the pass is done. The next call fills a new
                ' table, so they are not processed again under another zip's call.
                dtWeatherDataDetails.Clear()
                ' Dispose does not set dtWeatherDataDetails to Nothing. The field keeps pointing
                ' at the emptied table until the next call replaces it with a new one.
                dtWeatherDataDetails.Dispose()

            End If
            ' This line is also reached when MaxRows is 0. It only means no exception reached the
            ' outer handler; per-row failures logged by the inner handlers still print it.
            Console.WriteLine("Rows scanned without error")
            ' MaxRows is declared outside this method, so it still holds this zip's count after
            ' the method returns.
            Console.WriteLine("maxRows: " & MaxRows)

        Catch ex As Exception
            ' The label -All marks a failure outside the per-row handlers. The rows after the
            ' failing one are not written in this call.
            xFunctionName = "Error: Get_WeatherData-All"
            ' The message is logged with no row index. The incRows lines printed to the console
            ' show which row was being processed when the failure happened.
            xValue = "Exception: " & ex.Message
            ' The console gets the same text that goes to UpdateStatusLog.
            Console.WriteLine(xValue)
            ' This call receives the -All label and the message, as the per-row handlers do with
            ' their own labels.
            UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The original culture is restored whether the run succeeded or an exception was logged,
        ' since no Catch above rethrows. The thread is left on en-US only when curCulture was
        ' already en-US.
        If curCulture.ToString <> "en-US" Then
            ' This guard is the same test as the one at the top. As long as curCulture is not
            ' changed while the method runs, a switch to en-US and this restore always happen
            ' together.
            Thread.CurrentThread.CurrentCulture = curCulture
        End If

    End Sub

End Class
