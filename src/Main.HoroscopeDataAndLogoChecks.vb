' Keeps a local HoroscopeData table and the Campaign logo flags in step with outside sources.
' Check_Get_Horoscope_Data reads the newest UpdateRef from the local database and pulls the newest
' row from the horoscope service database. It inserts that row locally under the next UpdateRef
' and then calls DeleteOldHoroscopeData, which removes every row whose UpdateRef differs from the
' newest one. Check_LogoAvailable and Check_Logo2Available each walk the campaigns flagged 'No'
' for one logo slot and rewrite the flag; it stays 'No' only for template ads whose logo file is
' missing under xMapPath. The methods share the class-level x-fields and MaxRows as scratch and
' log failures through UpdateStatusLog.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Threading
Imports System.Net.Dns
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Root folder for logo lookups, which are made as xMapPath\Manager\Images\&lt;logo file
    ''' name&gt;; it is only read here.
    ''' </summary>
    Dim xMapPath As String
    ''' <summary>
    ''' Per-row scratch for the logo passes: each loop iteration overwrites these from the current
    ''' Campaign row before building its UPDATE, so after a pass they hold the last row processed.
    ''' </summary>
    Dim xCampaignID As Integer
    Dim xAdType As String
    Dim xAdType2 As String
    ''' <summary>
    ''' Full path of the logo file checked most recently; both logo methods write it.
    ''' </summary>
    Dim xFileWithPath As String
    ''' <summary>
    ''' Gate for the horoscope pull: when False, Check_Get_Horoscope_Data jumps straight to
    ''' restoring the culture.
    ''' </summary>
    Dim xShowHoroscope As Boolean

    ''' <summary>
    ''' Logo file name and 'Yes'/'No' flag of the current row in Check_LogoAvailable; the flag
    ''' starts as the row's stored value and ends as the value written back.
    ''' </summary>
    Dim xLogo As String
    Dim xLogoAvailable As String
    ''' <summary>
    ''' Same pair for the second logo slot, used by Check_Logo2Available.
    ''' </summary>
    Dim xLogo2 As String
    Dim xLogo2Available As String

    ''' <summary>
    ''' The central pulls' connection, adapter and tables: one set per thread, since the sync, the
    ''' feed and the UI threads pull at the same time. Each pull creates its own connection and
    ''' table and disposes of them after use.
    ''' </summary>
    <ThreadStatic()> Shared condbixsaVex As SqlConnection
    <ThreadStatic()> Shared dadbixsaVex As SqlDataAdapter
    <ThreadStatic()> Shared cbdbixsaVex As SqlCommandBuilder
    <ThreadStatic()> Shared dtHoroscopeDataDetails As DataTable

    ''' <summary>
    ''' Runs in three steps: read the newest local UpdateRef, fetch the newest row from the
    ''' horoscope service, and insert it locally under UpdateRef plus one, then hand over to
    ''' DeleteOldHoroscopeData so only that import remains.
    ''' </summary>
    Private Sub Check_Get_Horoscope_Data()
        ' The thread culture is switched to en-US for the run and restored at EndThisFunction,
        ' which both early exits and the normal end reach.
        If curCulture.ToString <> "en-US" Then
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        End If
        ' Inactive or horoscope-disabled: no database work at all, only the culture restore.
        If xIsActive = False Then GoTo EndThisFunction
        If xShowHoroscope = False Then GoTo EndThisFunction
        Dim dbHoroscopedata As SqlConnection
        Dim ConStrHoroscopedata As String
        Dim myCommandHoroscopedata As SqlCommand
        Dim StrSQLaa As String
        Dim myAdapter As SqlDataAdapter
        Dim myDataSet As DataSet
        Dim adHoroscoperef As Integer
        Dim nxHoroscoperef As Integer

        ' Step 1: the row with the highest HID counts as newest. Example: newest local UpdateRef 7
        ' gives nxHoroscoperef 8; an empty table gives 0 and then 1.
        ConStrHoroscopedata = My.Settings.ixsaVexConnectionString
        dbHoroscopedata = New SqlConnection(ConStrHoroscopedata)

        Try
            StrSQLaa = "SELECT TOP 1 UpdateRef FROM HoroscopeData ORDER BY HID DESC"
            myAdapter = New SqlDataAdapter(StrSQLaa, dbHoroscopedata)
            myDataSet = New DataSet
            myAdapter.Fill(myDataSet, "daUpdateRef")
            MaxRows = myDataSet.Tables("daUpdateRef").Rows.Count
            If MaxRows = 0 Then
                adHoroscoperef = 0
                nxHoroscoperef = adHoroscoperef + 1
            Else
                adHoroscoperef = myDataSet.Tables("daUpdateRef").Rows(0)("UpdateRef")
                nxHoroscoperef = adHoroscoperef + 1
            End If
            myDataSet.Dispose()
            dbHoroscopedata.Close()
        Catch ex As Exception
            dbHoroscopedata.Close()
            xFunctionName = "Error: Check_Get_Horoscope_Data-1"
            xValue = "Exception: " & ex.Message.ToString()
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Step 2 reads through HoroscopeServiceConnectionString, a different connection string
        ' from the local one used in steps 1 and 3.
        Try
            StatusLabel.Text = "Updating LIVE Horoscope"
            'Get Connected to ixsaVex LIVE
            condbixsaVex = New SqlConnection(My.Settings.HoroscopeServiceConnectionString)
            ' The connection is opened before Fill, so Fill leaves it open; it is closed and
            ' disposed right after, before the row is processed.
            condbixsaVex.Open()
            Dim xSqlString As String
            Dim strLanguage, strAries, strTaurus, strGemini, strCancer, strLeo, strVirgo As String
            Dim strLibra, strScorpio, strSagittarius, strCapricorn, strAquarius, strPisces As String

            xSqlString = "SELECT TOP 1 * FROM HoroscopeData ORDER BY HID DESC"
            Console.WriteLine(xSqlString)
            dadbixsaVex = New SqlDataAdapter(xSqlString, condbixsaVex)
            cbdbixsaVex = New SqlCommandBuilder(dadbixsaVex)
            ' Fill adds to the rows already in a table, so each call fills a new one to keep
            ' Rows(0) as this call's row.
            dtHoroscopeDataDetails = New DataTable
            dadbixsaVex.Fill(dtHoroscopeDataDetails)
            condbixsaVex.Close()
            condbixsaVex.Dispose()
            MaxRows = dtHoroscopeDataDetails.Rows.Count
            Console.WriteLine(MaxRows)
            ' With no source row nothing is inserted, but the Done log and the cleanup below still
            ' run.
            If MaxRows > 0 Then
                ' Null columns become empty strings, except Language, which falls back to EN; CStr
                ' is applied only to non-null values because DBNull cannot be converted to a
                ' string.
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Language")) = True Then
                    strLanguage = "EN"
                Else
                    strLanguage = CStr(dtHoroscopeDataDetails.Rows(0)("Language"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Aries")) = True Then
                    strAries = ""
                Else
                    strAries = CStr(dtHoroscopeDataDetails.Rows(0)("Aries"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Taurus")) = True Then
                    strTaurus = ""
                Else
                    strTaurus = CStr(dtHoroscopeDataDetails.Rows(0)("Taurus"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Gemini")) = True Then
                    strGemini = ""
                Else
                    strGemini = CStr(dtHoroscopeDataDetails.Rows(0)("Gemini"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Cancer")) = True Then
                    strCancer = ""
                Else
                    strCancer = CStr(dtHoroscopeDataDetails.Rows(0)("Cancer"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Leo")) = True Then
                    strLeo = ""
                Else
                    strLeo = CStr(dtHoroscopeDataDetails.Rows(0)("Leo"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Virgo")) = True Then
                    strVirgo = ""
                Else
                    strVirgo = CStr(dtHoroscopeDataDetails.Rows(0)("Virgo"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Libra")) = True Then
                    strLibra = ""
                Else
                    strLibra = CStr(dtHoroscopeDataDetails.Rows(0)("Libra"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Scorpio")) = True Then
                    strScorpio = ""
                Else
                    strScorpio = CStr(dtHoroscopeDataDetails.Rows(0)("Scorpio"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Sagittarius")) = True Then
                    strSagittarius = ""
                Else
                    strSagittarius = CStr(dtHoroscopeDataDetails.Rows(0)("Sagittarius"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Capricorn")) = True Then
                    strCapricorn = ""
                Else
                    strCapricorn = CStr(dtHoroscopeDataDetails.Rows(0)("Capricorn"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Aquarius")) = True Then
                    strAquarius = ""
                Else
                    strAquarius = CStr(dtHoroscopeDataDetails.Rows(0)("Aquarius"))
                End If
                If IsDBNull(dtHoroscopeDataDetails.Rows(0)("Pisces")) = True Then
                    strPisces = ""
                Else
                    strPisces = CStr(dtHoroscopeDataDetails.Rows(0)("Pisces"))
                End If

                ' A row is imported only when both Aries and Pisces have more than five
                ' characters; the other ten signs are not checked. Example: Aries of 6 characters
                ' with Pisces null (now "") skips the insert.
                If Len(strAries) > 5 And Len(strPisces) > 5 Then
                    Dim dbixsaVex As SqlConnection
                    Dim ConStrixsaVex As String
                    Dim MyConstrixsaVex As String
                    Dim myCommandixsaVex As SqlCommand

                    ' Step 3: every row of one import gets the same nxHoroscoperef, which is the
                    ' value DeleteOldHoroscopeData later keeps.
                    ConStrixsaVex = My.Settings.ixsaVexConnectionString
                    dbixsaVex = New SqlConnection(ConStrixsaVex)

                    MyConstrixsaVex = "INSERT INTO HoroscopeData (UpdateRef, AddedOn, Language, Aries, Taurus, Gemini, Cancer, Leo, Virgo, Libra, Scorpio, Sagittarius, Capricorn, Aquarius, Pisces) " &
                        "VALUES(@UpdateRef, @AddedOn, @Language, @Aries, @Taurus, @Gemini, @Cancer, " &
                        "@Leo, @Virgo, @Libra, @Scorpio, @Sagittarius, @Capricorn, @Aquarius, @Pisces)"

                    Console.WriteLine(MyConstrixsaVex)
                    myCommandixsaVex = New SqlCommand(MyConstrixsaVex)
                    myCommandixsaVex.Parameters.AddWithValue("@UpdateRef", nxHoroscoperef)
                    ' AddedOn is today's date at midnight, passed as a DateTime parameter, so the
                    ' thread culture does not shape its text.
                    myCommandixsaVex.Parameters.AddWithValue("@AddedOn", Now.Date)
                    myCommandixsaVex.Parameters.AddWithValue("@Language", strLanguage)
                    myCommandixsaVex.Parameters.AddWithValue("@Aries", strAries)
                    myCommandixsaVex.Parameters.AddWithValue("@Taurus", strTaurus)
                    myCommandixsaVex.Parameters.AddWithValue("@Gemini", strGemini)
                    myCommandixsaVex.Parameters.AddWithValue("@Cancer", strCancer)
                    myCommandixsaVex.Parameters.AddWithValue("@Leo", strLeo)
                    myCommandixsaVex.Parameters.AddWithValue("@Virgo", strVirgo)
                    myCommandixsaVex.Parameters.AddWithValue("@Libra", strLibra)
                    myCommandixsaVex.Parameters.AddWithValue("@Scorpio", strScorpio)
                    myCommandixsaVex.Parameters.AddWithValue("@Sagittarius", strSagittarius)
                    myCommandixsaVex.Parameters.AddWithValue("@Capricorn", strCapricorn)
                    myCommandixsaVex.Parameters.AddWithValue("@Aquarius", strAquarius)
                    myCommandixsaVex.Parameters.AddWithValue("@Pisces", strPisces)
                    myCommandixsaVex.Connection = dbixsaVex
                    Try
                        dbixsaVex.Open()
                        myCommandixsaVex.ExecuteNonQuery()
                        myCommandixsaVex.Connection.Close()
                        dbixsaVex.Close()
                    Catch ex As Exception
                        dbixsaVex.Close()
                        xFunctionName = "Error: Get_HoroscopeData"
                        xValue = "Exception: " & ex.Message.ToString()
                        Console.WriteLine(xValue)
                        UpdateStatusLog(xFunctionName, xValue)
                    End Try
                End If
                ' The per-thread table is cleared and disposed only when it held a row; the next
                ' call replaces it with a new table in any case.
                dtHoroscopeDataDetails.Clear()
                dtHoroscopeDataDetails.Dispose()
            End If
        Catch ex As Exception
            condbixsaVex.Close()
            xFunctionName = "Error: Get_HoroscopeData-All"
            xValue = "Exception: " & ex.Message.ToString()
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' Done is logged even after a failure in either step, and the cleanup runs regardless.
        xFunctionName = "Check Get HoroscopeData"
        xValue = "Done"
        UpdateStatusLog(xFunctionName, xValue)

        DeleteOldHoroscopeData()
EndThisFunction:
        If curCulture.ToString <> "en-US" Then
            Thread.CurrentThread.CurrentCulture = curCulture
        End If
    End Sub

    ''' <summary>
    ''' Keeps only the newest import: counts distinct UpdateRef values, and if the count is not
    ''' exactly one, reads the UpdateRef of the highest HID and deletes every row with another
    ''' value. Example: rows under UpdateRef 7 and 8, the highest HID being under 8, leaves only the
    ''' rows of 8.
    ''' </summary>
    Private Sub DeleteOldHoroscopeData()
        ' Starts False, so a failure while counting leads to no deletion.
        Dim MoreThanOneHoroscope As Boolean = False
        Try
            Dim ConStrDMS0002 As String
            Dim MyConstrDMS0002 As String
            Dim StrSQLaa As String

            ConStrDMS0002 = My.Settings.ixsaVexConnectionString
            Dim dbDMS0002 As SqlConnection = New SqlConnection(ConStrDMS0002)
            StrSQLaa = "SELECT DISTINCT UpdateRef FROM HoroscopeData"

            Dim myAdapter As SqlDataAdapter = New SqlDataAdapter(StrSQLaa, dbDMS0002)
            Dim myDataSet As DataSet = New DataSet
            myAdapter.Fill(myDataSet, "daDistinctUpdateRef")

            MaxRows = myDataSet.Tables("daDistinctUpdateRef").Rows.Count
            ' Any count other than one, zero included, goes on to the delete; with an empty table
            ' the next lookup finds no row, UpdateRefToKeep becomes 0 and the delete matches
            ' nothing.
            If MaxRows = 1 Then
                MoreThanOneHoroscope = False
            Else
                MoreThanOneHoroscope = True
            End If
            myDataSet.Dispose()
            dbDMS0002.Close()
        Catch ex As Exception
            xFunctionName = "Error: Main_DOHD-1"
            xValue = "Exception: " & ex.Message.ToString()
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

        If MoreThanOneHoroscope = True Then
            Dim UpdateRefToKeep As Integer
            Dim ConStrDMS0002 As String
            Dim MyConstrDMS0002 As String
            Dim StrSQLaa As String
            Try
                ConStrDMS0002 = My.Settings.ixsaVexConnectionString
                Dim dbDMS0002 As SqlConnection = New SqlConnection(ConStrDMS0002)
                ' Newest means the UpdateRef of the highest HID, the same rule
                ' Check_Get_Horoscope_Data uses to number its imports.
                StrSQLaa = "SELECT TOP 1 UpdateRef FROM HoroscopeData ORDER BY HID DESC"
                Dim myAdapter As SqlDataAdapter = New SqlDataAdapter(StrSQLaa, dbDMS0002)
                Dim myDataSet As DataSet = New DataSet
                myAdapter.Fill(myDataSet, "daUpdateRef")
                MaxRows = myDataSet.Tables("daUpdateRef").Rows.Count
                If MaxRows = 0 Then
                    UpdateRefToKeep = 0
                Else
                    UpdateRefToKeep = CInt(myDataSet.Tables("daUpdateRef").Rows(0)("UpdateRef"))
                End If
                myDataSet.Dispose()
                dbDMS0002.Close()
            Catch ex As Exception
                xFunctionName = "Error: Main_DOHD-2"
                xValue = "Exception: " & ex.Message.ToString()
                Console.WriteLine(xValue)
                UpdateStatusLog(xFunctionName, xValue)
                StatusLabel.Text = ""
                ' With a failed lookup no delete runs; the label is cleared first, as at the
                ' normal end.
                Exit Sub
            End Try

            Try
                Dim dbDMS0002 As SqlConnection
                Dim myCommandDMS0002 As SqlCommand

                ConStrDMS0002 = My.Settings.ixsaVexConnectionString
                dbDMS0002 = New SqlConnection(ConStrDMS0002)
                MyConstrDMS0002 = "Delete FROM HoroscopeData WHERE UpdateRef <> '" & UpdateRefToKeep & "'"
                Console.WriteLine(MyConstrDMS0002)
                myCommandDMS0002 = New SqlCommand(MyConstrDMS0002)
                myCommandDMS0002.Connection = dbDMS0002
                dbDMS0002.Open()
                ' The inner Finally disposes the connection whether or not the delete succeeds; an
                ' exception still reaches the outer Catch and is logged.
                Try
                    myCommandDMS0002.ExecuteNonQuery()
                    myCommandDMS0002.Connection.Close()
                Finally
                    dbDMS0002.Dispose()
                End Try
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "Error: Main_DOHD-3"
                xValue = "Error: " & ex.Message.ToString()
                UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If
        ' Clears the label set by the horoscope pull, also when no deletion was needed.
        StatusLabel.Text = ""
    End Sub
    ''' <summary>
    ''' Re-evaluates each campaign whose LogoAvailable is 'No' and writes the result back row by
    ''' row. The rows are loaded once into a DataSet, and each UPDATE opens and closes the same
    ''' connection.
    ''' </summary>
    Private Sub Check_LogoAvailable()
        Try
            StatusLabel.Text = "Synchronizing ..."
            Dim dbixsaVex As SqlConnection
            Dim ConStrixsaVex As String
            Dim myAdapter As SqlDataAdapter
            Dim myDataSet As DataSet
            Dim StrSQL20 As String
            Dim MoreToGo As Boolean
            Dim incRows As Integer
            Dim StrCommand As String
            Dim myCommandixsaVex As SqlCommand

            ConStrixsaVex = My.Settings.ixsaVexConnectionString
            dbixsaVex = New SqlConnection(ConStrixsaVex)
            StrSQL20 = "SELECT * FROM Campaign WHERE LogoAvailable = 'No'"
            myAdapter = New SqlDataAdapter(StrSQL20, dbixsaVex)
            myDataSet = New DataSet
            ' Fill opens and closes a closed connection on its own, so dbixsaVex is closed again
            ' afterwards and can be opened per row below.
            myAdapter.Fill(myDataSet, "daLogoAvailable")
            MaxRows = myDataSet.Tables("daLogoAvailable").Rows.Count
            ' No matching rows: the method returns at once, leaving the label at Synchronizing.
            If MaxRows = 0 Then GoTo EndThisFunction

            MoreToGo = True
            incRows = 0
            ' Each row is processed once: after the last row MoreToGo is set to False and both
            ' loops end.
            Do
                Do While incRows < MaxRows
                    Console.WriteLine("===Check LogoAvailable=== incRows: " & incRows)
                    ' A null CampaignID or LogoAvailable fails this implicit conversion and ends
                    ' the whole pass in the Catch; only AdType and Logo are null-checked.
                    xCampaignID = myDataSet.Tables("daLogoAvailable").Rows(incRows)("CampaignID")
                    xLogoAvailable = myDataSet.Tables("daLogoAvailable").Rows(incRows)("LogoAvailable")

                    If IsDBNull(myDataSet.Tables("daLogoAvailable").Rows(incRows)("AdType")) = True Then
                        xAdType = ""
                    Else
                        xAdType = myDataSet.Tables("daLogoAvailable").Rows(incRows)("AdType")
                    End If
                    If IsDBNull(myDataSet.Tables("daLogoAvailable").Rows(incRows)("Logo")) = True Then
                        xLogo = ""
                    Else
                        xLogo = myDataSet.Tables("daLogoAvailable").Rows(incRows)("Logo")
                    End If

                    ' Rule 1: a Template ad with a named logo is 'Yes' only if the file exists.
                    ' Example: Logo a.png checks xMapPath followed by \Manager\Images\a.png.
                    If xLogo <> "" And xAdType = "Template" And xLogoAvailable = "No" Then
                        xFileWithPath = xMapPath & "\Manager\Images\" & xLogo
                        Console.WriteLine(xFileWithPath)
                        If My.Computer.FileSystem.FileExists(xFileWithPath) = True Then
                            xLogoAvailable = "Yes"
                        Else
                            xLogoAvailable = "No"
                        End If
                    End If

                    ' Rule 2: a non-Template ad, including one whose AdType was null, becomes
                    ' 'Yes' without any file check.
                    If xAdType <> "Template" And xLogoAvailable = "No" Then
                        xLogoAvailable = "Yes"
                    End If

                    ' Rule 3: a row with no logo named becomes 'Yes', which covers a Template ad
                    ' with an empty or null Logo.
                    If xLogo = "" And xLogoAvailable = "No" Then xLogoAvailable = "Yes"

                    ConStrixsaVex = My.Settings.ixsaVexConnectionString
                    ' The UPDATE runs for every row, including those left at 'No', so a logo file
                    ' that stays missing is rewritten on every pass.
                    StrCommand = "UPDATE Campaign SET LogoAvailable = '" & xLogoAvailable &
                         "' WHERE CampaignID = '" & xCampaignID & "'"
                    Console.WriteLine(StrCommand)
                    myCommandixsaVex = New SqlCommand(StrCommand)
                    myCommandixsaVex.Connection = dbixsaVex
                    ' Open is outside the inner Try: a failure to open reaches the outer Catch and
                    ' stops the pass, leaving earlier rows updated and later ones untouched.
                    dbixsaVex.Open()
                    Try
                        myCommandixsaVex.ExecuteNonQuery()
                        myCommandixsaVex.Connection.Close()
                    Finally
                        ' After a successful ExecuteNonQuery the connection is already closed and
                        ' a second Close does nothing; when the command throws, this Close is what
                        ' closes it.
                        dbixsaVex.Close()
                    End Try

                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        MoreToGo = False
                        Exit Do
                    End If
                Loop
            Loop While MoreToGo = True
            myDataSet.Clear()
            myDataSet.Dispose()
        Catch ex As Exception
            xFunctionName = "Error: Update_LogoAvailable"
            xValue = "Exception: " & ex.Message.ToString()
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
EndThisFunction:
    End Sub

    ''' <summary>
    ''' Same pass as Check_LogoAvailable for the second logo slot, using Logo2, AdType2 and
    ''' Logo2Available, with the same three rules; it does not set the status label.
    ''' </summary>
    Private Sub Check_Logo2Available()
        Try
            Dim dbixsaVex As SqlConnection
            Dim ConStrixsaVex As String
            Dim myAdapter As SqlDataAdapter
            Dim myDataSet As DataSet
            Dim StrSQL20 As String
            Dim MoreToGo As Boolean
            Dim incRows As Integer
            Dim StrCommand As String
            Dim myCommandixsaVex As SqlCommand

            ConStrixsaVex = My.Settings.ixsaVexConnectionString
            dbixsaVex = New SqlConnection(ConStrixsaVex)
            StrSQL20 = "SELECT * FROM Campaign WHERE Logo2Available = 'No'"
            myAdapter = New SqlDataAdapter(StrSQL20, dbixsaVex)
            myDataSet = New DataSet
            myAdapter.Fill(myDataSet, "daLogo2Available")
            MaxRows = myDataSet.Tables("daLogo2Available").Rows.Count
            ' No matching rows: the method returns at once without writing anything.
            If MaxRows = 0 Then GoTo EndThisFunction

            MoreToGo = True
            incRows = 0
            Do
                Do While incRows < MaxRows
                    Console.WriteLine("===Check Logo2Available=== incRows: " & incRows)
                    xCampaignID = myDataSet.Tables("daLogo2Available").Rows(incRows)("CampaignID")
                    xLogo2Available = myDataSet.Tables("daLogo2Available").Rows(incRows)("Logo2Available")

                    If IsDBNull(myDataSet.Tables("daLogo2Available").Rows(incRows)("AdType2")) = True Then
                        xAdType2 = ""
                    Else
                        xAdType2 = myDataSet.Tables("daLogo2Available").Rows(incRows)("AdType2")
                    End If
                    If IsDBNull(myDataSet.Tables("daLogo2Available").Rows(incRows)("Logo2")) = True Then
                        xLogo2 = ""
                    Else
                        xLogo2 = myDataSet.Tables("daLogo2Available").Rows(incRows)("Logo2")
                    End If

                    ' Example: AdType2 Template with Logo2 b.png stays 'No' while
                    ' xMapPath\Manager\Images\b.png is absent, and turns 'Yes' on the first pass
                    ' after the file appears.
                    If xLogo2 <> "" And xAdType2 = "Template" And xLogo2Available = "No" Then
                        xFileWithPath = xMapPath & "\Manager\Images\" & xLogo2
                        Console.WriteLine(xFileWithPath)
                        If My.Computer.FileSystem.FileExists(xFileWithPath) = True Then
                            xLogo2Available = "Yes"
                        Else
                            xLogo2Available = "No"
                        End If
                    End If

                    If xAdType2 <> "Template" And xLogo2Available = "No" Then
                        xLogo2Available = "Yes"
                    End If

                    If xLogo2 = "" And xLogo2Available = "No" Then xLogo2Available = "Yes"

                    ConStrixsaVex = My.Settings.ixsaVexConnectionString
                    StrCommand = "UPDATE Campaign SET Logo2Available = '" & xLogo2Available &
                         "' WHERE CampaignID = '" & xCampaignID & "'"
                    Console.WriteLine(StrCommand)
                    myCommandixsaVex = New SqlCommand(StrCommand)
                    myCommandixsaVex.Connection = dbixsaVex
                    ' As in the first slot, a failed Open ends the pass in the outer Catch, so
                    ' later rows wait for the next call.
                    dbixsaVex.Open()
                    Try
                        myCommandixsaVex.ExecuteNonQuery()
                        myCommandixsaVex.Connection.Close()
                    Finally
                        dbixsaVex.Close()
                    End Try

                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        MoreToGo = False
                        Exit Do
                    End If
                Loop
            Loop While MoreToGo = True
            myDataSet.Clear()
            myDataSet.Dispose()
        Catch ex As Exception
            xFunctionName = "Error: Update_Logo2Available"
            xValue = "Exception: " & ex.Message.ToString()
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
EndThisFunction:
    End Sub
End Class
