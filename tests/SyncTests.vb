Imports System.IO
Imports System.Windows.Forms

' Remote sync: the central stand-in holds a location, two campaigns and their
' playlist rows; the FTP server holds the media of one campaign.
Public Class SyncTests
    Implements IDisposable

    Private Const Key As String = "SYNC-TEST-01"
    Private Const Owner As String = "syncowner"

    ' Main as the program has it once started: Load's culture and folder, then InitialProcess's read of location 1.
    Private Shared Function StartedMain() As Global.ixsaVex.Main
        Dim main = Global.ixsaVex.My.MyProject.Forms.Main
        For Each f In {"curCulture", "xMapPath"}
            Dim value As Object = If(f = "xMapPath", CObj(Application.StartupPath), Threading.Thread.CurrentThread.CurrentCulture)
            GetType(Global.ixsaVex.Main).GetField(f, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(main, value)
        Next
        main.CheckIfLicensedNLogTextData()
        Return main
    End Function

    ' The FTP server serves a folder of its own (read only over FTP): its -d folder, found from its command line.
    Private Shared Sub FtpPut(remote As String, content As String)
        Dim port = New Uri(Global.ixsaVex.My.MySettings.Default.FtpServer).Port.ToString
        For Each proc In Directory.GetDirectories("/proc")
            Dim args() As String
            Try
                args = File.ReadAllText(Path.Combine(proc, "cmdline")).Split(ChrW(0))
            Catch ex As Exception
                Continue For
            End Try
            Dim p = Array.IndexOf(args, "-p"), d = Array.IndexOf(args, "-d")
            If args.Contains("pyftpdlib") AndAlso p > 0 AndAlso d > 0 AndAlso args(p + 1) = port Then
                Dim target = Path.Combine(proc, "cwd", args(d + 1), remote)
                Directory.CreateDirectory(Path.GetDirectoryName(target))
                File.WriteAllText(target, content)
                Exit Sub
            End If
        Next
        Throw New InvalidOperationException("no FTP server on port " & port)
    End Sub

    ' Central location (active, account R3, licensed, update waiting), two campaigns and their playlist rows, a custom
    ' ad, a custom message and an RSS feed; the FTP server holds the media of 9101 and 9103 only; local location 1 registered.
    Private Shared Sub SeedCentral()
        Exec(CentralDb, "DELETE FROM Location WHERE LocUniqueID = @p0", Key)
        Exec(CentralDb, "INSERT INTO Location (LocUniqueID, Login, LocationID, LocationName, isActive, AccountType, UpdateAvailable, Licensed, SyncFrequency, ShowNews, ShowWeather, ShowHoroscope) VALUES (@p0, @p1, 1, 'Sync Lobby', 1, 'R3', 1, 1, 60, 1, 1, 1)", Key, Owner)
        ' The screen is on in every half-hour slot of the week (Sa0000_0030 … Fr2330_2400), as the local rows ship.
        Dim slots = From d In {"Sa", "Su", "Mo", "Tu", "We", "Th", "Fr"}, h In Enumerable.Range(0, 48)
                    Select $"{d}{h \ 2:00}{(h Mod 2) * 30:00}_{(h + 1) \ 2:00}{((h + 1) Mod 2) * 30:00} = 1"
        Exec(CentralDb, "UPDATE Location SET " & String.Join(", ", slots) & " WHERE LocUniqueID = @p0", Key)
        Exec(CentralDb, "DELETE FROM Campaign WHERE Advertiser = @p0", Owner)
        Exec(CentralDb, "INSERT INTO Campaign (CampaignID, Status, AdType, Advertiser, AdFileName, AdName, Logo, Image1, Duration, WeatherZipCode1, NewsCategory1) VALUES (9101, 'Active', 'Template', @p0, 'sync_ok.swf', 'Sync OK', 'sync_logo.png', 'sync_img1.jpg', 10, '10001', 'World')", Owner)
        Exec(CentralDb, "UPDATE Campaign SET Audio1 = 'sync_a1.mp3' WHERE CampaignID = 9101")
        Exec(CentralDb, "INSERT INTO Campaign (CampaignID, Status, AdType, Advertiser, AdFileName, AdName, Duration) VALUES (9103, 'Active', 'Custom', @p0, 'sync_ad.swf', 'Sync Custom', 10)", Owner)
        Exec(CentralDb, "INSERT INTO Campaign (CampaignID, Status, AdType, Advertiser, AdFileName, AdName, Duration) VALUES (9102, 'Active', 'Template', @p0, 'sync_gone.swf', 'Sync Gone', 10)", Owner)
        Exec(CentralDb, "DELETE FROM AdSpread WHERE LocUniqueID = @p0", Key)
        Exec(CentralDb, "INSERT INTO AdSpread (DateAdded, TimeAdded, Login, Status, CampaignID, CampaignName, LocationID, LocUniqueID, Duration, StartDate, EndDate, PlayListNumber, TimeSlot1, Monday) VALUES (@p0, @p0, @p1, 'Running', 9101, 'Sync OK', 1, @p2, 10, @p3, @p4, 1, 1, 1)",
             Date.Today, Owner, Key, Date.Today.AddDays(-1), Date.Today.AddDays(30))
        ' The second playlist row leaves its dates and numbers NULL, as a central row may.
        Exec(CentralDb, "INSERT INTO AdSpread (Status, CampaignID, CampaignName, LocUniqueID, Duration) VALUES ('Running', 9102, 'Sync Gone', @p0, NULL)", Key)
        Exec(CentralDb, "DELETE FROM CustomMessage WHERE LocUniqueID = @p0", Key)
        Exec(CentralDb, "INSERT INTO CustomMessage (Host, LocUniqueID, Active, BannerID, Title, Message) VALUES (@p0, @p1, 1, 1, 'Sync note', 'Sync message text')", Owner, Key)
        Exec(CentralDb, "DELETE FROM RSSFeed WHERE LocUniqueID = @p0", Key)
        Exec(CentralDb, "INSERT INTO RSSFeed (Host, LocUniqueID, Active, BannerID, Title, URL, FeedFolderID) VALUES (@p0, @p1, 1, 2, 'Sync feed', 'http://127.0.0.1/sync.xml', 1)", Owner, Key)
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = @p0, Host = '', Licensed = 0, AccountType = '', RemoteService = 1, isActive = 1, LogTextData = 0 WHERE LocationID = 1", Key)
        Exec(LocalDb, "DELETE FROM Campaign WHERE CampaignID IN (9101, 9102, 9103)")
        Exec(LocalDb, "DELETE FROM AdSpread WHERE LocUniqueID = @p0", Key)
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = '' WHERE LocationID = 2")
        FtpPut("Flash/sync_ok.swf", "swf")
        FtpPut("Logos/sync_logo.png", "png")
        FtpPut("Logos/sync_img1.jpg", "jpg")
        FtpPut("Audio/sync_a1.mp3", "mp3")
        FtpPut("Flash/sync_ad.swf", "ad")
    End Sub

    Private Shared Function LogCount(name As String) As Integer
        Return CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM Logs WHERE FunctionName = @p0", name))
    End Function

    ' Runs one sync from trigger (a menu, toolbar or timer handler) and waits for its "Get Update" entry.
    Private Shared Sub Sync(trigger As Action)
        Dim done = LogCount("Get Update")
        trigger()
        Assert.True(WaitFor(Function() LogCount("Get Update") > done, 60), "sync did not finish")
    End Sub

    ' Starts Main, runs one sync from the Tools menu and closes Main again.
    Private Shared Sub MenuSync()
        OnUi(Sub()
                 Dim main = StartedMain()
                 Sync(Sub() CallPrivate(main, "GetRemoteUpdatesToolStripMenuItem_Click", main, EventArgs.Empty))
                 main.Close()
             End Sub)
    End Sub

    ' The rows of a table as "a,b|c,d".
    Private Shared Function Flat(dt As DataTable) As String
        Return String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    Private Shared ReadOnly Property MediaFile As String
        Get
            Return Path.Combine(Application.StartupPath, "Manager", "Flash", "sync_ok.swf")
        End Get
    End Property

    ' Both screens back to the shipped state: unregistered and unlicensed.
    Public Sub Dispose() Implements IDisposable.Dispose
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = '', Host = '', Licensed = 0, AccountType = '', isActive = 0, RemoteService = 0, LogTextData = 0 WHERE LocationID IN (1, 2)")
    End Sub

    ' The menu's sync pulls the location's settings (licence flags included), the campaigns and their playlist
    ' rows, the custom message and the RSS URL, fetches the media the FTP server holds into the Manager folders
    ' the program ships with, and marks those campaigns ready; the one whose ad is missing on the server stays
    ' not ready. With LogTextData each event goes to the day's text file and to Logs.
    <Fact>
    Public Sub Menu_sync_pulls_settings_content_playlist_and_media()
        SeedCentral()
        Exec(LocalDb, "UPDATE Location SET LogTextData = 1 WHERE LocationID = 1")
        Exec(CentralDb, "UPDATE Location SET LogTextData = 1 WHERE LocUniqueID = @p0", Key)
        Dim media = {"Flash/sync_ok.swf", "Images/sync_img1.jpg", "Audio/sync_a1.mp3", "CustomAds/sync_ad.swf"}.Select(Function(f) Path.Combine(Application.StartupPath, "Manager", f)).ToArray
        For Each f In media
            If File.Exists(f) Then File.Delete(f)
            Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(f), ".gitkeep")), "shipped: " & f)
        Next
        Dim textLog = "C:\ixsaVexLogs\" & Format(Now, "MMddyyyy") & ".txt"
        MenuSync()
        Dim loc = Rows(LocalDb, "SELECT Host, LocationName, Licensed, AccountType, SyncFrequency FROM Location WHERE LocationID = 1").Rows(0)
        Assert.Equal({Owner, "Sync Lobby", "True", "R3", "60"}, loc.ItemArray.Select(Function(v) v.ToString).ToArray)
        Assert.Equal("True|False|True", Flat(Rows(LocalDb, "SELECT ReadyForDisplay FROM Campaign WHERE CampaignID IN (9101, 9102, 9103) ORDER BY CampaignID")))
        Assert.Equal("9101,True|9102,False", Flat(Rows(LocalDb, "SELECT CampaignID, ReadyForDisplay FROM AdSpread WHERE LocUniqueID = @p0 ORDER BY CampaignID", Key)))
        Assert.All(media, Sub(f) Assert.True(File.Exists(f), f))
        Assert.Contains(",Get Update,Done", File.ReadAllText(textLog))
        File.Delete(textLog)
        Assert.Equal("Sync message text", Scalar(LocalDb, "SELECT Message FROM CustomMessage WHERE LocUniqueID = @p0", Key))
        Assert.Equal("http://127.0.0.1/sync.xml", Scalar(LocalDb, "SELECT URL FROM NewsChannel WHERE LocUniqueID = @p0", Key))
        Assert.Equal(0, CInt(Scalar(CentralDb, "SELECT COUNT(*) FROM Location WHERE LocUniqueID = @p0 AND UpdateAvailable = 1", Key)))
        For Each stepName In {"Get Location Info", "Get Content", "Get Playlist", "Get RSS Feed", "Get Custom Message", "Get Template", "Update"}
            Assert.True(LogCount(stepName) > 0, stepName)
        Next
    End Sub

    ' A second run (from the toolbar) with no new update pulls and fetches nothing again.
    <Fact>
    Public Sub Toolbar_second_run_changes_nothing_it_need_not()
        SeedCentral()
        OnUi(Sub()
                 Dim main = StartedMain()
                 Sync(Sub() CallPrivate(main, "GetRemoteUpdatesToolStripMenuItem_Click", main, EventArgs.Empty))
                 Dim before = Rows(LocalDb, "SELECT 'c', CampaignID, UpdateRef FROM Campaign UNION ALL SELECT 'a', AdSpreadID, UpdateRef FROM AdSpread ORDER BY 1, 2")
                 Dim fetched = LogCount("Get Template")
                 Dim written = File.GetLastWriteTimeUtc(MediaFile)
                 Sync(Sub() main.TSB_RemoteService.PerformClick())
                 Dim after = Rows(LocalDb, "SELECT 'c', CampaignID, UpdateRef FROM Campaign UNION ALL SELECT 'a', AdSpreadID, UpdateRef FROM AdSpread ORDER BY 1, 2")
                 Assert.Equal(Flat(before), Flat(after))
                 Assert.Equal(fetched, LogCount("Get Template"))
                 Assert.Equal(written, File.GetLastWriteTimeUtc(MediaFile))
                 main.Close()
             End Sub)
    End Sub

    ' The hourly timer's handler syncs an active location: a new update is pulled, media already here is not
    ' fetched again. An inactive location starts no sync.
    <Fact>
    Public Sub Hourly_timer_pulls_a_new_update_of_an_active_location()
        SeedCentral()
        OnUi(Sub()
                 Dim main = StartedMain()
                 Sync(Sub() CallPrivate(main, "GetRemoteUpdatesToolStripMenuItem_Click", main, EventArgs.Empty))
                 Dim fetched = LogCount("Get Template")
                 Exec(CentralDb, "UPDATE Campaign SET AdName = 'Sync OK 2' WHERE CampaignID = 9101")
                 Exec(CentralDb, "UPDATE Location SET UpdateAvailable = 1 WHERE LocUniqueID = @p0", Key)
                 Sync(Sub() main.UpdateSyncTimer_Tick(main.UpdateSyncTimer, EventArgs.Empty))
                 Assert.Equal("Sync OK 2", Scalar(LocalDb, "SELECT AdName FROM Campaign WHERE CampaignID = 9101"))
                 Assert.Equal(2, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM AdSpread WHERE LocUniqueID = @p0", Key)))
                 Assert.Equal(fetched, LogCount("Get Template"))
                 Assert.Equal(True, Scalar(LocalDb, "SELECT ReadyForDisplay FROM Campaign WHERE CampaignID = 9101"))

                 Exec(LocalDb, "UPDATE Location SET isActive = 0 WHERE LocationID = 1")
                 Dim runs = LogCount("Get Update")
                 main.UpdateSyncTimer_Tick(main.UpdateSyncTimer, EventArgs.Empty)
                 Assert.False(WaitFor(Function() LogCount("Get Update") > runs, 2))
                 main.Close()
             End Sub)
    End Sub

    ' Display and status logs go to the central server once: a second run sends no row again.
    <Fact>
    Public Sub Display_and_status_logs_are_uploaded_once()
        SeedCentral()
        Exec(CentralDb, "UPDATE Location SET UpdateAvailable = 0 WHERE LocUniqueID = @p0", Key)
        Exec(LocalDb, "DELETE FROM DisplayLogs WHERE CampaignName = 'upload-once'")
        Exec(LocalDb, "INSERT INTO DisplayLogs (LogDate, LogTime, LocationName, LocationID, CampaignName, Duration, Updated) VALUES (@p0, '10:00:00', 'Sync Lobby', '1', 'upload-once', 10, 0)", Date.Today)
        Exec(LocalDb, "INSERT INTO Logs (LogDate, LogTime, FunctionName, Value, Updated) VALUES (@p0, '10:00:01', 'upload-once', 'x', 0)", Date.Today)
        OnUi(Sub()
                 Dim main = StartedMain()
                 Sync(Sub() CallPrivate(main, "GetRemoteUpdatesToolStripMenuItem_Click", main, EventArgs.Empty))
                 Sync(Sub() CallPrivate(main, "GetRemoteUpdatesToolStripMenuItem_Click", main, EventArgs.Empty))
                 main.Close()
             End Sub)
        Assert.Equal(1, CInt(Scalar(CentralDb, "SELECT COUNT(*) FROM DisplayLogs WHERE LocUniqueID = @p0 AND CampaignName = 'upload-once' AND Host = @p1", Key, Owner)))
        Assert.Equal(1, CInt(Scalar(CentralDb, "SELECT COUNT(*) FROM Logs WHERE LocUniqueID = @p0 AND FunctionName = 'upload-once'", Key)))
        Assert.Equal(True, Scalar(LocalDb, "SELECT Updated FROM DisplayLogs WHERE CampaignName = 'upload-once'"))
    End Sub

    ' On their timer, the weather of the campaigns' zips, the news of their categories and the horoscopes arrive.
    <Fact>
    Public Sub Weather_news_and_horoscope_arrive_on_their_timer()
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = @p0, isActive = 1, ShowNews = 1, ShowWeather = 1, ShowHoroscope = 1 WHERE LocationID = 1", Key)
        Exec(LocalDb, "DELETE FROM Campaign WHERE CampaignID = 9201")
        Exec(LocalDb, "INSERT INTO Campaign (CampaignID, AdName, WeatherZipCode1, NewsCategory2) VALUES (9201, 'Feeds', '90210', 'SyncNews')")
        Exec(CentralDb, "DELETE FROM WeatherData WHERE Zip = '90210'")
        Exec(CentralDb, "INSERT INTO WeatherData (Zip, City, TempF) VALUES ('90210', 'Beverly Hills', '75')")
        Exec(CentralDb, "DELETE FROM NewsData WHERE Category = 'SyncNews'")
        Exec(CentralDb, "INSERT INTO NewsData (Category, Title, Description, Image, ImageType) VALUES ('SyncNews', 'Headline', 'Body', '', '')")
        Exec(CentralDb, "INSERT INTO HoroscopeData (UpdateRef, AddedOn, Language, Aries, Pisces) VALUES (1, @p0, 'EN', 'Sync stars', 'Sync fish')", Date.Today)
        Try
            OnUi(Sub()
                     Dim main = StartedMain()
                     Dim done = LogCount("Check Get HoroscopeData")
                     CallPrivate(main, "WeatherNewsHoroTimer_Tick", main.WeatherNewsHoroTimer, EventArgs.Empty)
                     Assert.True(WaitFor(Function() LogCount("Check Get HoroscopeData") > done, 30))
                     main.Close()
                 End Sub)
            Assert.Equal("Beverly Hills", Scalar(LocalDb, "SELECT City FROM WeatherData WHERE Zip = '90210'"))
            Assert.Equal("Headline", Scalar(LocalDb, "SELECT Title FROM NewsData WHERE Category = 'SyncNews'"))
            Assert.Equal("Sync stars", Scalar(LocalDb, "SELECT TOP 1 Aries FROM HoroscopeData ORDER BY HID DESC"))
        Finally
            Exec(LocalDb, "DELETE FROM Campaign WHERE CampaignID = 9201")
        End Try
    End Sub

    ' The RSS news step: on every tick RSSManager reads each channel's feed over HTTP and the items land in NewsItem
    ' (more ticks than the two connections a host gets). A feed served malformed twice is logged, and the next ticks
    ' fetch the good feed again.
    <Fact>
    Public Sub Rss_news_items_arrive_from_the_channel_feeds()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim http As New Net.HttpListener
        http.Prefixes.Add("http://127.0.0.1:" & port & "/")
        http.Start()
        Dim server As New Threading.Thread(Sub()
                                               Try
                                                   For served = 1 To Integer.MaxValue
                                                       Dim ctx = http.GetContext()
                                                       Dim feed = "<rss version=""2.0""><channel><title>T</title><item><title>Sync item one</title><link>http://127.0.0.1/1</link><description>First</description></item><item><title>Sync item two</title></item></channel></rss>"
                                                       Dim b = Text.Encoding.UTF8.GetBytes(If(served <= 2, feed.Substring(0, 60), feed))
                                                       ctx.Response.ContentLength64 = b.Length ' as a file server sends it
                                                       ctx.Response.OutputStream.Write(b, 0, b.Length)
                                                       ctx.Response.Close()
                                                   Next
                                               Catch ex As Exception
                                               End Try
                                           End Sub)
        server.IsBackground = True
        server.Start()
        Try
            ' A player without the remote service keeps the shipped sync frequency of 0.
            Exec(LocalDb, "UPDATE Location SET SyncFrequency = 0 WHERE LocationID = 1")
            Exec(LocalDb, "DELETE FROM NewsChannel")
            Exec(LocalDb, "INSERT INTO NewsChannel (UpdateRef, BannerID, LocationID, LocUniqueID, Title, URL, NewsFolderID) VALUES (1, 1, 1, @p0, 'Sync feed', @p1, 1)", Key, "http://127.0.0.1:" & port & "/feed.xml")
            OnUi(Sub()
                     Dim main = StartedMain()
                     For tick = 1 To 5
                         Dim outcome = If(tick <= 2, "Error: Get RSS Items-2", "News Items - Update")
                         Dim done = LogCount(outcome)
                         main.CustomAndRSSTimer_Tick(main.CustomAndRSSTimer, EventArgs.Empty)
                         Assert.True(WaitFor(Function() LogCount(outcome) > done, 30), "tick " & tick)
                     Next
                     main.Close()
                 End Sub)
            Assert.Equal("Sync item one|Sync item two", Flat(Rows(LocalDb, "SELECT Title FROM NewsItem ORDER BY NewsItemID")))
        Finally
            http.Stop()
            Exec(LocalDb, "DELETE FROM NewsChannel")
        End Try
    End Sub

    ' An active R3 location with the shipped SyncFrequency 0 starts without an InitialProcess error: the sync timer
    ' keeps the designer's hour.
    <Fact>
    Public Sub Start_with_sync_frequency_0_keeps_the_hourly_sync_timer()
        MainWindowTests.SetLocation("Licensed = 1, AccountType = 'R3', isActive = 1, SyncFrequency = 0")
        Dim errors = LogCount("Error: InitialProcess")
        OnUi(Sub()
                 Dim main = MainWindowTests.StartMain()
                 Assert.True(main.UpdateSyncTimer.Enabled)
                 Assert.Equal(3600000, main.UpdateSyncTimer.Interval)
                 MainWindowTests.CloseMain(main)
             End Sub)
        Assert.Equal(errors, LogCount("Error: InitialProcess"))
    End Sub

    ' Two screens: the second, registered but without playlist or feeds of its own, leaves the first screen's
    ' playlist and news channels in place.
    <Fact>
    Public Sub Second_screen_without_rows_keeps_the_first_screens_playlist_and_feeds()
        SeedCentral()
        Exec(LocalDb, "UPDATE Location SET LocUniqueID = 'SYNC-TEST-02' WHERE LocationID = 2")
        MenuSync()
        Assert.Equal(2, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM AdSpread WHERE LocUniqueID = @p0", Key)))
        Assert.Equal("Sync feed", Scalar(LocalDb, "SELECT Title FROM NewsChannel WHERE LocUniqueID = @p0", Key))
        Assert.Equal(1, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM BannerFeed WHERE IsRSSFeed = 1 AND Title = 'Sync feed'")))
    End Sub

    ' A central campaign without an AdName, and a playlist row without a CampaignName, are skipped on their own:
    ' the rows after them are still pulled and the content and playlist steps still log "Done".
    <Fact>
    Public Sub Campaign_and_playlist_rows_without_a_name_skip_only_that_row()
        SeedCentral()
        Exec(CentralDb, "UPDATE Campaign SET AdName = '' WHERE CampaignID = 9101")
        Exec(CentralDb, "UPDATE AdSpread SET CampaignName = '' WHERE CampaignID = 9101 AND LocUniqueID = @p0", Key)
        Dim content = LogCount("Get Content"), playlist = LogCount("Get Playlist")
        MenuSync()
        Assert.Equal("9102|9103", Flat(Rows(LocalDb, "SELECT CampaignID FROM Campaign WHERE CampaignID IN (9101, 9102, 9103) ORDER BY CampaignID")))
        Assert.Equal("9102", Flat(Rows(LocalDb, "SELECT CampaignID FROM AdSpread WHERE LocUniqueID = @p0 ORDER BY CampaignID", Key)))
        Assert.True(LogCount("Get Content") > content, "Get Content")
        Assert.True(LogCount("Get Playlist") > playlist, "Get Playlist")
    End Sub

    ' A central location whose account is 'N' is not pulled: no settings, no licence flags, no content.
    <Fact>
    Public Sub Location_with_account_N_is_not_pulled()
        SeedCentral()
        Exec(CentralDb, "UPDATE Location SET AccountType = 'N' WHERE LocUniqueID = @p0", Key)
        MenuSync()
        Assert.Equal(",False,", Flat(Rows(LocalDb, "SELECT Host, Licensed, AccountType FROM Location WHERE LocationID = 1")))
        Assert.Equal(0, CInt(Scalar(LocalDb, "SELECT COUNT(*) FROM Campaign WHERE CampaignID IN (9101, 9102)")))
    End Sub

    ' A central custom message and an RSS feed without a title are skipped; the valid rows after them still arrive.
    <Fact>
    Public Sub Untitled_custom_message_and_feed_do_not_stop_the_rows_after_them()
        SeedCentral()
        Exec(CentralDb, "DELETE FROM CustomMessage WHERE LocUniqueID = @p0", Key)
        Exec(CentralDb, "INSERT INTO CustomMessage (Host, LocUniqueID, Active, BannerID, Title, Message) VALUES (@p0, @p1, 1, 1, NULL, 'No title')", Owner, Key)
        Exec(CentralDb, "INSERT INTO CustomMessage (Host, LocUniqueID, Active, BannerID, Title, Message) VALUES (@p0, @p1, 1, 1, 'Sync note', 'Sync message text')", Owner, Key)
        Exec(CentralDb, "DELETE FROM RSSFeed WHERE LocUniqueID = @p0", Key)
        Exec(CentralDb, "INSERT INTO RSSFeed (Host, LocUniqueID, Active, BannerID, Title, URL, FeedFolderID) VALUES (@p0, @p1, 1, 2, '', 'http://127.0.0.1/untitled.xml', 1)", Owner, Key)
        Exec(CentralDb, "INSERT INTO RSSFeed (Host, LocUniqueID, Active, BannerID, Title, URL, FeedFolderID) VALUES (@p0, @p1, 1, 2, 'Sync feed', 'http://127.0.0.1/sync.xml', 1)", Owner, Key)
        MenuSync()
        Assert.Equal("Sync message text", Flat(Rows(LocalDb, "SELECT Message FROM CustomMessage WHERE LocUniqueID = @p0", Key)))
        Assert.Equal("http://127.0.0.1/sync.xml", Flat(Rows(LocalDb, "SELECT URL FROM NewsChannel WHERE LocUniqueID = @p0", Key)))
    End Sub

End Class
