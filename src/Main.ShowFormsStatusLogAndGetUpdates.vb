' Runs the main window's navigation, status logging and remote synchronization. Navigation methods
' mostly call CloseAll, which closes every other open form and greys the toolbar items, then
' highlight one item and show a child form inside this window. UpdateStatusLog writes an entry to
' a daily comma-separated text file when xLogTextData is set, then inserts it into the Logs table;
' UpdateStatusLog2 does only the insert and is the fallback when the file write fails. GetUpdates
' and GetStartupUpdates clear xIsActive, run the availability and location checks, and then, if
' xIsActive is True, fetch records, refresh local media, download files and send logs. The shared
' fields carry the mode and progress flags between these calls, and xFunctionName and xValue are
' reused to build log entries.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared by name with "en-US" before and after each database log entry so the thread culture
    ''' can be switched and put back; if it is Nothing when a logging method runs, ToString throws,
    ''' the outer Catch swallows it and no row is inserted.
    ''' </summary>
    Dim curCulture As System.Globalization.CultureInfo
    ''' <summary>
    ''' Scratch value for the function-name column of log entries built in the update routines;
    ''' inside the two logging methods a parameter of the same name hides it.
    ''' </summary>
    Dim xFunctionName As String
    ''' <summary>
    ''' Scratch value for log entry text; CloseAll also stores its error message here, which nothing
    ''' in these methods then logs.
    ''' </summary>
    Dim xValue As String
    ''' <summary>
    ''' Together with xLicensed, decides whether GetStartupUpdates runs at all.
    ''' </summary>
    Dim xFreeDemo As Boolean
    ''' <summary>
    ''' Set to True when a remote sync starts and back to False when it finishes or fails;
    ''' GetUpdates refuses to start while it is True.
    ''' </summary>
    Dim xUpdateInProgress As Boolean
    ''' <summary>
    ''' When True, UpdateStatusLog also appends each entry to the daily text file before inserting
    ''' it into the database.
    ''' </summary>
    Dim xLogTextData As Boolean
    ''' <summary>
    ''' Cleared at the start of GetUpdates; GetUpdates syncs only when this and xIsActive are both
    ''' True after the checks.
    ''' </summary>
    Dim xUpdateAvailable As Boolean
    ''' <summary>
    ''' Makes both update routines treat an update as available whatever the check found.
    ''' </summary>
    Dim xForceUpdate As Boolean
    ''' <summary>
    ''' Records whether a network connection was reported at the start of each update run.
    ''' </summary>
    Dim isAvailable As Boolean
    ''' <summary>
    ''' Cleared before each run's checks; data sync and log transmission run only if it is True once
    ''' the checks finish.
    ''' </summary>
    Dim xIsActive As Boolean
    ''' <summary>
    ''' Read right after CheckMontlyPlanSubscription during startup; True stops the startup sync and
    ''' shows the renewal prompt.
    ''' </summary>
    Dim xExpiredMonthlyServicePlan As Boolean
    ''' <summary>
    ''' False means standalone mode: GetUpdates does nothing and GetStartupUpdates only refreshes
    ''' media already on the local drive.
    ''' </summary>
    Dim xRemoteService As Boolean

    ' Load Edit Banner
    Public Sub ShowEditBanner()
        ' CloseAll first, so the banner editor is the only child form open and the toolbar
        ' highlight below is the only one left.
        CloseAll()
        TSB_ScrollingBanner.ForeColor = Color.Black
        EditBanner.MdiParent = Me
        EditBanner.Show()
    End Sub

    ' Load Edit Banner
    Public Sub ShowEditBannerEdit()
        ' The implicit conversion of the label text to Integer throws on empty or non-numeric
        ' text, and that happens before AddBanner is shown or EditBanner closed.
        Dim xBannerID As Integer = EditBanner.lblBannerID.Text.ToString
        TSB_ScrollingBanner.ForeColor = Color.Black
        AddBanner.Show()
        ' EditBanner closes only after AddBanner is shown, and no CloseAll or MdiParent assignment
        ' happens here, so other open forms stay as they are.
        EditBanner.Close()
    End Sub

    Public Sub AddNewContent()
        CloseAll()
        TSB_ContentSetup.ForeColor = Color.Black
        ' Setting MdiParent before Show makes the form open inside this window's client area
        ' rather than as a separate top-level window.
        AddContent.MdiParent = Me
        AddContent.Show()
        Exit Sub
    End Sub

    Public Sub ShowEditContent()
        CloseAll()
        TSB_ContentSetup.ForeColor = Color.Black
        EditContent.MdiParent = Me
        EditContent.Show()
        Exit Sub
    End Sub

    Public Sub EditContentAction()
        ' Same conversion rule as the banner case: an empty or non-numeric campaign label throws
        ' before EditContentEdit opens.
        Dim xContentID As Integer = EditContent.lblEditContentCampiagnID.Text.ToString
        TSB_ContentSetup.ForeColor = Color.Black
        EditContentEdit.Show()
        EditContent.Close()
    End Sub

    Public Sub EditContentRefresh()
        ' Closing and then showing the form again makes it open anew as an MDI child; unlike
        ' ShowEditContent, other open forms are left alone.
        EditContent.Close()
        TSB_ContentSetup.ForeColor = Color.Black
        EditContent.MdiParent = Me
        EditContent.Show()
    End Sub

    Public Sub ViewShowSample()
        ' Shown without CloseAll or MdiParent, so the sample window opens on top of whatever is
        ' already open.
        DemoDisplay.Show()
        Exit Sub
    End Sub

    Public Sub EditScreenAction()
        CloseAll()
        TSB_ScreenSetup.ForeColor = Color.Black
        EditScreenEdit.MdiParent = Me
        EditScreenEdit.Show()
    End Sub

    Public Sub ShowScreenDetails()
        CloseAll()
        TSB_ScreenSetup.ForeColor = Color.Black
        ScreenDetails.MdiParent = Me
        ScreenDetails.Show()
    End Sub

    Public Sub ViewTemplateSample()
        ' Like the content sample, opens without closing other forms or attaching to this window.
        TemplateShowFlash.Show()
    End Sub

    Public Sub TemplatesRefresh()
        ' Refresh by close-and-reshow; no CloseAll and no toolbar highlight, so other children and
        ' toolbar colors stay as they were.
        Templates.Close()
        Templates.MdiParent = Me
        Templates.Show()
    End Sub

    Public Sub AddTemplate()
        ' An unlicensed user gets the message and the method returns before CloseAll, so the forms
        ' already open remain open.
        If xLicensed = False Then
            MessageBox.Show("This is a PRO Licensed edition feature.")
            Exit Sub
        End If
        CloseAll()
        TemplateAddNew.MdiParent = Me
        TemplateAddNew.Show()
    End Sub

    Public Sub AddToPlaylistNow()
        CloseAll()
        TSB_PlaylistSetup.ForeColor = Color.Black
        AddToPlaylist.MdiParent = Me
        AddToPlaylist.Show()
    End Sub

    Public Sub ShowPlaylist()
        CloseAll()
        TSB_PlaylistSetup.ForeColor = Color.Black
        PlaylistSetup.MdiParent = Me
        PlaylistSetup.Show()
    End Sub

    Public Sub EditPlaylistAction()
        Dim xCampaignID As Integer = PlaylistSetup.lblPlaylistCampaignID.Text.ToString
        TSB_PlaylistSetup.ForeColor = Color.Black
        EditPlaylist.Show()
        PlaylistSetup.Close()
    End Sub

    Public Sub PlaylistRefresh()
        PlaylistSetup.Close()
        TSB_PlaylistSetup.ForeColor = Color.Black
        PlaylistSetup.MdiParent = Me
        PlaylistSetup.Show()
    End Sub

    Public Sub Load_Loading()
        ' Shown inside this window without CloseAll, so the loading form sits over whichever child
        ' is already open.
        Loading.MdiParent = Me
        Loading.Show()
    End Sub

    Public Sub CloseAll()
        ' Each navigation action also shows the cursor, stops ScreenCheckTimer and blanks the
        ' status label before closing forms.
        Cursor.Show()
        ScreenCheckTimer.Enabled = False
        StatusLabel.Text = ""
        Try
            'Close all the open forms except the Main form
            Dim i As Integer
            ' Walks OpenForms from the last index down because each Close removes a form from the
            ' collection; with forms [Main, A, B], i=2 closes B, i=1 closes A, i=0 is Main and is
            ' skipped, whereas counting upward would shift items and skip some.
            For i = My.Application.OpenForms.Count - 1 To 0 Step -1
                If My.Application.OpenForms.Item(i) IsNot Me Then
                    My.Application.OpenForms.Item(i).Close()
                End If
            Next
            '
            'Reset all the Tool Strip Icons
            TSB_Home.ForeColor = Color.DimGray
            TSB_RemoteService.ForeColor = Color.DimGray
            TSB_Template.ForeColor = Color.DimGray
            TSB_ScreenSetup.ForeColor = Color.DimGray
            TSB_ScrollingBanner.ForeColor = Color.DimGray
            TSB_ContentSetup.ForeColor = Color.DimGray
            TSB_PlaylistSetup.ForeColor = Color.DimGray
            TSB_DisplayLogs.ForeColor = Color.DimGray
            TSB_RunDisplay.ForeColor = Color.DimGray
        Catch ex As Exception
            ' If any Close throws, the loop stops and none of the toolbar colors are reset; the
            ' message only goes into xValue.
            xValue = "Error: " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Parameters hide the fields of the same names, so the reassignments inside this method do not
    ''' change the class fields.
    ''' </summary>
    Public Sub UpdateStatusLog(ByVal xFunctionName As String, ByVal xValue As String)
        Dim xLogDate As String
        Dim xLogTime As String
        Dim xLogMonth As String
        Dim xLogDay As String
        Dim xLogYear As String
        Dim xLogHour As String
        Dim xLogMinute As String
        Dim xLogSecond As String

        ' File logging happens only when enabled; the database insert further down runs either
        ' way.
        If xLogTextData = True Then
            'Log the Data to the Text File
            Try
                'Get last two digits of Current Date
                xLogMonth = Now.Month
                ' Now.Month is converted to a string, so Len gives its digit count and single
                ' digits get a leading zero: month 3 gives "03", day 7 gives "07", and the date
                ' part becomes "0307" followed by the four-digit year.
                If Len(xLogMonth) < 2 Then
                    xLogMonth = "0" & xLogMonth
                End If
                xLogDay = Now.Day
                If Len(xLogDay) < 2 Then
                    xLogDay = "0" & xLogDay
                End If
                xLogYear = Now.Year
                ' Month-day-year with no separators, for example "0307" plus the year; it is both
                ' the first field of each line and the file name, giving one file per day.
                xLogDate = xLogMonth & xLogDay & xLogYear
                'Get last two digits of Current Hour
                xLogHour = Now.Hour
                If Len(xLogHour) < 2 Then
                    xLogHour = "0" & xLogHour
                End If
                'Get last two digits of Current Minute
                xLogMinute = Now.Minute
                If Len(xLogMinute) < 2 Then
                    xLogMinute = "0" & xLogMinute
                End If
                'Get last two digits of Current Second
                xLogSecond = Now.Second
                If Len(xLogSecond) < 2 Then
                    xLogSecond = "0" & xLogSecond
                End If
                ' Hour 9, minute 5, second 7 give "090507", in 24-hour form because Now.Hour runs
                ' 0 to 23.
                xLogTime = xLogHour & xLogMinute & xLogSecond
                Dim sFile As String = "C:\ixsaVexLogs\" & xLogDate & ".txt"
                Try
                    ' CreateDirectory succeeds without change when the folder already exists, so
                    ' it can run on every call.
                    System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(sFile))
                    ' The True argument opens the file in append mode, creating it if it does not
                    ' exist.
                    Dim file As New System.IO.StreamWriter(sFile, True)
                    ' Commas in the value would add fields to the comma-separated line, so "a,b"
                    ' becomes "a -b"; this changes the parameter, so the database insert below
                    ' also receives the replaced text.
                    xValue = Replace(xValue, ",", " -")
                    ' Each line holds date, time, function name, value and a constant "N" as the
                    ' last field.
                    file.WriteLine(xLogDate & "," & xLogTime & "," & xFunctionName & "," & xValue & ",N")
                    file.Close()
                    file.Dispose()
                Catch Ex As Exception
                    Console.WriteLine(Ex.Message)
                    ' A file failure is logged through UpdateStatusLog2, which only writes to the
                    ' database, so the error cannot loop back into this file path; the parameters
                    ' now hold this error entry, and the insert below writes it a second time.
                    xFunctionName = "USL1"
                    xValue = "Error: " & Ex.Message
                    UpdateStatusLog2(xFunctionName, xValue)
                End Try
            Catch ex As Exception
                ' Errors outside the file write, for example while building the date and time
                ' strings, are logged under the code "USL2" in the same way.
                Console.WriteLine(ex.Message)
                xFunctionName = "USL2"
                xValue = "Error: " & ex.Message
                UpdateStatusLog2(xFunctionName, xValue)
            End Try
        End If

        ' The database stage runs after the file stage whether or not file logging is on or
        ' succeeded.
        Try
            ' FormatDateTime uses the thread culture, so the thread is switched to en-US while the
            ' strings are built and switched back in the Finally below.
            If curCulture.ToString <> "en-US" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            End If
            ' Doubled single quotes are collapsed, so "it''s" becomes "it's"; the insert uses
            ' parameters, so the text needs no escaping.
            xValue = Replace(xValue, "''", "'")
            ' Under en-US, ShortDate gives month/day/year without padding, such as "3/7/" plus the
            ' year, and LongTime gives "9:05:07 AM"; these are stored as strings, not as date
            ' types.
            xLogDate = FormatDateTime(Now, DateFormat.ShortDate)
            xLogTime = FormatDateTime(Now, DateFormat.LongTime)
            Dim myConnection7 As System.Data.SqlClient.SqlConnection
            Dim myCommand7 As System.Data.SqlClient.SqlCommand
            Dim mySQL7 As String
            Dim MyConnectionString7 As String
            MyConnectionString7 = My.Settings.ixsaVexConnectionString
            myConnection7 = New System.Data.SqlClient.SqlConnection(MyConnectionString7)

            ' All four values go in as parameters, so apostrophes and commas in the text cannot
            ' change the statement.
            mySQL7 = "INSERT INTO Logs (LogDate, LogTime, FunctionName, Value) VALUES(@LogDate, @LogTime, @FunctionName, @Value)"

            Console.WriteLine(mySQL7)
            myCommand7 = New System.Data.SqlClient.SqlCommand(mySQL7)
            myCommand7.Parameters.AddWithValue("@LogDate", xLogDate)
            myCommand7.Parameters.AddWithValue("@LogTime", xLogTime)
            ' A Nothing name or value is replaced with an empty string, since SqlClient treats a
            ' parameter whose value is Nothing as not supplied and the insert would fail.
            myCommand7.Parameters.AddWithValue("@FunctionName", If(xFunctionName, ""))
            myCommand7.Parameters.AddWithValue("@Value", If(xValue, ""))

            myCommand7.Connection = myConnection7
            Try
                myConnection7.Open()
                myCommand7.ExecuteNonQuery()
                myCommand7.Connection.Close()
            Finally
                ' The Finally disposes the connection and restores the original culture even when
                ' Open or ExecuteNonQuery throws.
                myConnection7.Dispose()
                If curCulture.ToString <> "en-US" Then
                    System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
                End If
            End Try
        Catch ex As Exception
            ' Database failures are only printed to the console; the caller never sees an
            ' exception from this method.
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    Public Sub UpdateStatusLog2(ByVal xFunctionName As String, ByVal xValue As String)
        Dim xLogDate As String
        Dim xLogTime As String
        Try
            ' Same database insert as the second stage of UpdateStatusLog, without the text file;
            ' its failures only reach the console, so it never calls another logging method.
            xValue = Replace(xValue, "''", "'")

            If curCulture.ToString <> "en-US" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            End If

            xLogDate = FormatDateTime(Now, DateFormat.ShortDate)
            xLogTime = FormatDateTime(Now, DateFormat.LongTime)
            Dim myConnection7 As System.Data.SqlClient.SqlConnection
            Dim myCommand7 As System.Data.SqlClient.SqlCommand
            Dim mySQL7 As String
            Dim MyConnectionString7 As String
            MyConnectionString7 = My.Settings.ixsaVexConnectionString
            myConnection7 = New System.Data.SqlClient.SqlConnection(MyConnectionString7)

            mySQL7 = "INSERT INTO Logs (LogDate, LogTime, FunctionName, Value) VALUES(@LogDate, @LogTime, @FunctionName, @Value)"

            Console.WriteLine(mySQL7)
            myCommand7 = New System.Data.SqlClient.SqlCommand(mySQL7)
            myCommand7.Parameters.AddWithValue("@LogDate", xLogDate)
            myCommand7.Parameters.AddWithValue("@LogTime", xLogTime)
            myCommand7.Parameters.AddWithValue("@FunctionName", If(xFunctionName, ""))
            myCommand7.Parameters.AddWithValue("@Value", If(xValue, ""))

            myCommand7.Connection = myConnection7
            Try
                myConnection7.Open()
                myCommand7.ExecuteNonQuery()
                myCommand7.Connection.Close()
            Finally
                myConnection7.Dispose()
                If curCulture.ToString <> "en-US" Then
                    System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
                End If
            End Try
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub GetUpdates()
        Try
            ' In standalone mode the periodic update does nothing at all, not even the final
            ' "Done" log entry.
            If xRemoteService = False Then
                Exit Sub
            End If

            ' A second call while a sync is still running does not overlap it; it enables
            ' KillUpdateInProgressTimer and returns at once.
            If xUpdateInProgress = True Then
                KillUpdateInProgressTimer.Enabled = True
                Exit Sub
            End If
            ' Both flags are reset before the checks so a result from an earlier run cannot start
            ' a sync in this one.
            xIsActive = False
            xUpdateAvailable = False
            'Check if an Internet connection is available.
            isAvailable = My.Computer.Network.IsAvailable
            ' An exception from the checks is logged, and the method continues with whatever flag
            ' values were reached before it.
            Try
                Console.WriteLine("++++++++++++++++ Geting Updates")
                IsUpdateAvailable()
                Get_LocationDetails(0)
                StatusLabel.Text = ""
            Catch ex As Exception
                xFunctionName = "Error: GetUpdates-1"
                xValue = "Exception: " & ex.Message
                Console.WriteLine(xValue)
                UpdateStatusLog(xFunctionName, xValue)
            End Try
            ' The force flag is applied after the checks, so nothing the checks did to
            ' xUpdateAvailable can cancel a forced update.
            If xForceUpdate = True Then
                xUpdateAvailable = True
            End If
            ' Both the active flag and an available update are needed to sync; log transmission
            ' further down needs only xIsActive.
            If xIsActive = True And xUpdateAvailable = True Then
                ' Set before the first sync step so a call arriving during the sync takes the
                ' early exit above.
                xUpdateInProgress = True
                'Get New Updates
                'FTP Download files from the Remote FTP server ' & d_FTPServerAddress & to update local database and media ads.
                Try
                    StatusLabel.Text = "Synchronizing Remote Updates"
                    ' Record fetching and deletion of old records come before the local media
                    ' refresh, every Check_ call comes before any FTPDownload call, and marking
                    ' the display ready comes last; an exception at any step skips all the steps
                    ' after it.
                    Get_CampaignDetails()
                    DeleteOldCampaignRecords()
                    Get_AdSpreadDetails()
                    DeleteOldAdSpreadRecords()
                    Get_RSSFeed_URL()
                    Get_CustomMessage()
                    StatusLabel.Text = "Synchronizing ..."
                    Update_AdOnLocalDrive()
                    Update_AdOnLocalDrive2()
                    Update_AdOnLocalDrive3()
                    Update_AdOnLocalDrive4()
                    Check_Get_News_Data()
                    Check_Get_Weather_Data()
                    Check_Get_Horoscope_Data()
                    Set_News_Weather_Horoscope_Timers()
                    Check_LogoAvailable()
                    Check_GraphicAvailable()
                    Check_Image1Available()
                    Check_Image2Available()
                    Check_Image3Available()
                    Check_Image4Available()
                    Check_Image5Available()
                    Check_Image6Available()
                    Check_Image7Available()
                    Check_Image8Available()
                    Check_Image9Available()
                    Check_Image10Available()
                    Check_Logo2Available()
                    Check_Graphic2Available()
                    Check_Image2_1Available()
                    Check_Image2_2Available()
                    Check_Image2_3Available()
                    Check_Image2_4Available()
                    Check_Image2_5Available()
                    Check_Image2_6Available()
                    Check_Image2_7Available()
                    Check_Image2_8Available()
                    Check_Image2_9Available()
                    Check_Image2_10Available()
                    Check_Logo3Available()
                    Check_Graphic3Available()
                    Check_Image3_1Available()
                    Check_Image3_2Available()
                    Check_Image3_3Available()
                    Check_Image3_4Available()
                    Check_Image3_5Available()
                    Check_Image3_6Available()
                    Check_Image3_7Available()
                    Check_Image3_8Available()
                    Check_Image3_9Available()
                    Check_Image3_10Available()
                    Check_Logo4Available()
                    Check_Graphic4Available()
                    Check_Image4_1Available()
                    Check_Image4_2Available()
                    Check_Image4_3Available()
                    Check_Image4_4Available()
                    Check_Image4_5Available()
                    Check_Image4_6Available()
                    Check_Image4_7Available()
                    Check_Image4_8Available()
                    Check_Image4_9Available()
                    Check_Image4_10Available()
                    Check_Audio1Available()
                    Check_Audio2Available()
                    Check_Audio3Available()
                    Check_Audio4Available()
                    FTPDownloadCustomAds()
                    FTPDownloadTemplate()
                    FTPDownloadCustomAd2()
                    FTPDownloadTemplate2()
                    FTPDownloadCustomAd3()
                    FTPDownloadTemplate3()
                    FTPDownloadCustomAd4()
                    FTPDownloadTemplate4()
                    FTPDownloadLogo()
                    FTPDownloadGraphic()
                    FTPDownloadImage1()
                    FTPDownloadImage2()
                    FTPDownloadImage3()
                    FTPDownloadImage4()
                    FTPDownloadImage5()
                    FTPDownloadImage6()
                    FTPDownloadImage7()
                    FTPDownloadImage8()
                    FTPDownloadImage9()
                    FTPDownloadImage10()
                    FTPDownloadLogo2()
                    FTPDownloadGraphic2()
                    FTPDownloadImage2_1()
                    FTPDownloadImage2_2()
                    FTPDownloadImage2_3()
                    FTPDownloadImage2_4()
                    FTPDownloadImage2_5()
                    FTPDownloadImage2_6()
                    FTPDownloadImage2_7()
                    FTPDownloadImage2_8()
                    FTPDownloadImage2_9()
                    FTPDownloadImage2_10()
                    FTPDownloadLogo3()
                    FTPDownloadGraphic3()
                    FTPDownloadImage3_1()
                    FTPDownloadImage3_2()
                    FTPDownloadImage3_3()
                    FTPDownloadImage3_4()
                    FTPDownloadImage3_5()
                    FTPDownloadImage3_6()
                    FTPDownloadImage3_7()
                    FTPDownloadImage3_8()
                    FTPDownloadImage3_9()
                    FTPDownloadImage3_10()
                    FTPDownloadLogo4()
                    FTPDownloadGraphic4()
                    FTPDownloadImage4_1()
                    FTPDownloadImage4_2()
                    FTPDownloadImage4_3()
                    FTPDownloadImage4_4()
                    FTPDownloadImage4_5()
                    FTPDownloadImage4_6()
                    FTPDownloadImage4_7()
                    FTPDownloadImage4_8()
                    FTPDownloadImage4_9()
                    FTPDownloadImage4_10()
                    FTPDownloadAudio1()
                    FTPDownloadAudio2()
                    FTPDownloadAudio3()
                    FTPDownloadAudio4()
                    ' Reached only when every earlier step returned without throwing; the startup
                    ' routine calls SetReadyForDisplay but not SetUpdateDone.
                    SetReadyForDisplay()
                    SetUpdateDone()
                    StatusLabel.Text = ""
                    ' Interval is in milliseconds, so 30000 gives 30 seconds before the timer
                    ' first fires.
                    ReadyForDisplayTimer.Interval = 30000 '30 seconds
                    ReadyForDisplayTimer.Enabled = True
                    xFunctionName = "Update"
                    xValue = "Completed Successfully"
                    Console.WriteLine(xValue)
                    UpdateStatusLog(xFunctionName, xValue)
                Catch ex As Exception
                    ' A failed sync clears the in-progress flag at once so the next periodic call
                    ' can try again.
                    xUpdateInProgress = False
                    xFunctionName = "Error: GetUpdates-2"
                    xValue = "Exception: " & ex.Message
                    Console.WriteLine(xValue)
                    UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If
            ' Logs are sent whenever the display is active, even when there was no update or the
            ' sync failed.
            If xIsActive = True Then
                Try
                    TransmitDisplayLogs()
                    TransmitDisplayLogs2()
                    TransmitStatusLogs()
                    StatusLabel.Text = ""
                Catch ex As Exception
                    xUpdateInProgress = False
                    xFunctionName = "Error: GetUpdates-3"
                    xValue = "Exception: " & ex.Message
                    Console.WriteLine(xValue)
                    UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If
            ' Written on every run that gets this far, whether or not a sync took place.
            xFunctionName = "Get Update"
            xValue = "Done"
            UpdateStatusLog(xFunctionName, xValue)
            ' An exception that reaches the outer Catch skips this line, and the flag then stays
            ' as it was.
            xUpdateInProgress = False
        Catch ex As Exception
            Console.WriteLine("Update Process Completed")
        End Try

    End Sub

    Private Sub GetStartupUpdates()
        ' Runs only for a licensed copy or a free demo; otherwise nothing at all happens at
        ' startup.
        If xLicensed = False And xFreeDemo = False Then
            Exit Sub
        End If
        ' Standalone mode refreshes the four local media sets and marks the display ready from
        ' local data without any remote check.
        If xRemoteService = False Then
            StatusLabel.Text = "Synchronizing ..."
            Update_AdOnLocalDrive()
            Update_AdOnLocalDrive2()
            Update_AdOnLocalDrive3()
            Update_AdOnLocalDrive4()
            SetStandaloneReadyForDisplay()
            Exit Sub
        End If
        Try
            xIsActive = False
            ' Here the force flag is applied before the checks; the sync below depends only on
            ' xIsActive, so xUpdateAvailable does not decide it in this method.
            If xForceUpdate = True Then
                xUpdateAvailable = True
            Else
                xUpdateAvailable = False
            End If
            isAvailable = My.Computer.Network.IsAvailable
            Try
                Console.WriteLine("++++++++++++++++ Geting Updates")
                IsUpdateAvailable()
                Get_LocationDetails(0)
                StatusLabel.Text = ""
                ' An expired monthly plan shows the renewal prompt and returns before any sync,
                ' log transmission, final log entry or status label reset.
                CheckMontlyPlanSubscription()
                If xExpiredMonthlyServicePlan Then
                    ShowRenewMonthlyPlan()
                    xIsActive = False
                    Exit Sub
                End If
            Catch ex As Exception
                xFunctionName = "Error: StartupUpdates-1"
                xValue = "Exception: " & ex.Message
                Console.WriteLine(xValue)
                UpdateStatusLog(xFunctionName, xValue)
            End Try
            ' Only xIsActive decides whether the startup sync runs, unlike GetUpdates, which also
            ' needs an available update.
            If xIsActive = True Then
                xUpdateInProgress = True
                'Get All ad data from the display details record
                'FTP Download ads from the Remote FTP server ' & d_FTPServerAddress & to update local media ads.
                Try
                    StatusLabel.Text = "Synchronizing Remote Updates"
                    Get_CampaignDetails()
                    DeleteOldCampaignRecords()
                    Get_AdSpreadDetails()
                    DeleteOldAdSpreadRecords()
                    Get_RSSFeed_URL()
                    Get_CustomMessage()
                    ' The startup sync also fetches RSS news items, a step the periodic GetUpdates
                    ' does not include.
                    Get_RSS_News_Items()
                    StatusLabel.Text = "Synchronizing ..."
                    Update_AdOnLocalDrive()
                    Update_AdOnLocalDrive2()
                    Update_AdOnLocalDrive3()
                    Update_AdOnLocalDrive4()
                    Check_Get_News_Data()
                    Check_Get_Weather_Data()
                    Check_Get_Horoscope_Data()
                    Set_News_Weather_Horoscope_Timers()
                    Check_LogoAvailable()
                    Check_GraphicAvailable()
                    Check_Image1Available()
                    Check_Image2Available()
                    Check_Image3Available()
                    Check_Image4Available()
                    Check_Image5Available()
                    Check_Image6Available()
                    Check_Image7Available()
                    Check_Image8Available()
                    Check_Image9Available()
                    Check_Image10Available()
                    Check_Logo2Available()
                    Check_Graphic2Available()
                    Check_Image2_1Available()
                    Check_Image2_2Available()
                    Check_Image2_3Available()
                    Check_Image2_4Available()
                    Check_Image2_5Available()
                    Check_Image2_6Available()
                    Check_Image2_7Available()
                    Check_Image2_8Available()
                    Check_Image2_9Available()
                    Check_Image2_10Available()
                    Check_Logo3Available()
                    Check_Graphic3Available()
                    Check_Image3_1Available()
                    Check_Image3_2Available()
                    Check_Image3_3Available()
                    Check_Image3_4Available()
                    Check_Image3_5Available()
                    Check_Image3_6Available()
                    Check_Image3_7Available()
                    Check_Image3_8Available()
                    Check_Image3_9Available()
                    Check_Image3_10Available()
                    Check_Logo4Available()
                    Check_Graphic4Available()
                    Check_Image4_1Available()
                    Check_Image4_2Available()
                    Check_Image4_3Available()
                    Check_Image4_4Available()
                    Check_Image4_5Available()
                    Check_Image4_6Available()
                    Check_Image4_7Available()
                    Check_Image4_8Available()
                    Check_Image4_9Available()
                    Check_Image4_10Available()
                    Check_Audio1Available()
                    Check_Audio2Available()
                    Check_Audio3Available()
                    Check_Audio4Available()
                    FTPDownloadCustomAds()
                    FTPDownloadTemplate()
                    FTPDownloadCustomAd2()
                    FTPDownloadTemplate2()
                    FTPDownloadCustomAd3()
                    FTPDownloadTemplate3()
                    FTPDownloadCustomAd4()
                    FTPDownloadTemplate4()
                    FTPDownloadLogo()
                    FTPDownloadGraphic()
                    FTPDownloadImage1()
                    FTPDownloadImage2()
                    FTPDownloadImage3()
                    FTPDownloadImage4()
                    FTPDownloadImage5()
                    FTPDownloadImage6()
                    FTPDownloadImage7()
                    FTPDownloadImage8()
                    FTPDownloadImage9()
                    FTPDownloadImage10()
                    FTPDownloadLogo2()
                    FTPDownloadGraphic2()
                    FTPDownloadImage2_1()
                    FTPDownloadImage2_2()
                    FTPDownloadImage2_3()
                    FTPDownloadImage2_4()
                    FTPDownloadImage2_5()
                    FTPDownloadImage2_6()
                    FTPDownloadImage2_7()
                    FTPDownloadImage2_8()
                    FTPDownloadImage2_9()
                    FTPDownloadImage2_10()
                    FTPDownloadLogo3()
                    FTPDownloadGraphic3()
                    FTPDownloadImage3_1()
                    FTPDownloadImage3_2()
                    FTPDownloadImage3_3()
                    FTPDownloadImage3_4()
                    FTPDownloadImage3_5()
                    FTPDownloadImage3_6()
                    FTPDownloadImage3_7()
                    FTPDownloadImage3_8()
                    FTPDownloadImage3_9()
                    FTPDownloadImage3_10()
                    FTPDownloadLogo4()
                    FTPDownloadGraphic4()
                    FTPDownloadImage4_1()
                    FTPDownloadImage4_2()
                    FTPDownloadImage4_3()
                    FTPDownloadImage4_4()
                    FTPDownloadImage4_5()
                    FTPDownloadImage4_6()
                    FTPDownloadImage4_7()
                    FTPDownloadImage4_8()
                    FTPDownloadImage4_9()
                    FTPDownloadImage4_10()
                    FTPDownloadAudio1()
                    FTPDownloadAudio2()
                    FTPDownloadAudio3()
                    FTPDownloadAudio4()
                    ' Unlike GetUpdates, SetUpdateDone is not called after the startup sync.
                    SetReadyForDisplay()
                    StatusLabel.Text = ""
                    ReadyForDisplayTimer.Interval = 30000 '30 seconds
                    ReadyForDisplayTimer.Enabled = True
                    xFunctionName = "Update"
                    xValue = "Completed Successfully"
                    Console.WriteLine(xValue)
                    UpdateStatusLog(xFunctionName, xValue)
                Catch ex As Exception
                    xUpdateInProgress = False
                    xFunctionName = "Error: StartupUpdates-2"
                    xValue = "Exception: " & ex.Message
                    Console.WriteLine(xValue)
                    UpdateStatusLog(xFunctionName, xValue)
                End Try

            End If
            ' As in GetUpdates, logs are sent whenever the display is active, whatever happened in
            ' the sync.
            If xIsActive = True Then
                Try
                    TransmitDisplayLogs()
                    TransmitDisplayLogs2()
                    TransmitStatusLogs()
                    StatusLabel.Text = ""
                Catch ex As Exception
                    xUpdateInProgress = False
                    xFunctionName = "Error: StartupUpdates-3"
                    xValue = "Exception: " & ex.Message
                    Console.WriteLine(xValue)
                    UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If
            ' The final entry and the flag reset are skipped when the plan check returns early or
            ' an exception reaches the outer Catch.
            xFunctionName = "Startup Update"
            xValue = "Done"
            UpdateStatusLog(xFunctionName, xValue)
            xUpdateInProgress = False
        Catch ex As Exception
            ' The outer Catch writes only a fixed console line, so the exception's message is not
            ' logged anywhere.
            Console.WriteLine("Update Process Completed")
        End Try
        ' Clears the status text after a normal finish or a caught failure, but not after the
        ' early returns above.
        StatusLabel.Text = ""
    End Sub

End Class
