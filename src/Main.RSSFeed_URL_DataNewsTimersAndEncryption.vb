Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"
    ''' <summary>
    ''' Encrypt writes its Base64 result here instead of returning it, and nothing else in these
    ''' methods writes this field.
    ''' </summary>
    Private xActivation As String

    ''' <summary>
    ''' InitialDecrypt and Decrypt both write their UTF-8 plaintext here. A decrypt that throws is
    ''' caught before the assignment, so the field keeps its previous value.
    ''' </summary>
    Private xActivationFolioNumber As String

    ''' <summary>
    ''' Delete_PreviousNewsItems reads this as a number of minutes and subtracts it from the pass
    ''' start time to get the cut-off date. A value of 0 makes the cut-off the pass start itself.
    ''' </summary>
    Private xSyncFrequency As Integer

    ''' <summary>
    ''' Holds the last worker started by CustomAndRSSTimer_Tick, so the next tick can test IsAlive
    ''' and skip starting a second retrieval while one is still running.
    ''' </summary>
    Private CustomAndRSSThread As System.Threading.Thread

#End Region

    ''' <summary>
    ''' Called once per location by Get_RSSFeed_URL, which passes the same xNewUpdateRef each time.
    ''' Each active remote feed row becomes a local NewsChannel row stamped with that batch, and its
    ''' BannerFeed entry is replaced.
    ''' </summary>
    Private Sub Get_RSSFeed_URL_Data(ByVal xLocationID As Integer, ByVal xLocUniqueID As String, ByVal xHost As String, ByVal xNewUpdateRef As Integer)

        ' The body runs under en-US. The Finally block puts curCulture back, and Finally also runs
        ' on the Exit Sub inside the empty-result branch, so every path out of the method restores
        ' the culture.
        If curCulture.ToString <> "en-US" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        End If

        Try

            'Check if current folder has a RSSFeed record
            StatusLabel.Text = "Updating RSS Feed URL"

            ' These per-row values are reassigned from dtRSSFeedDetails at the top of each row
            ' before any insert reads them.
            Dim xBannerID As Integer
            Dim xTitle As String
            Dim xURL As String
            Dim xLastUpdated As Date
            Dim xNewsFolderID As Integer
            ' A new connection is made on each call because the fetch below closes and disposes it
            ' right after Fill.
            condbixsaVex = New SqlConnection(My.Settings.RSSFeedServiceConnectionString)
            condbixsaVex.Open()

            Dim xSQLStmt As String
            ' Only rows with Active = 1 that match both Host and LocUniqueID are read. Both must
            ' match: a feed for the same host under another LocUniqueID is not read.
            xSQLStmt = "SELECT * FROM RSSFeed WHERE Host = @Host AND LocUniqueID = @LocUniqueID AND Active = 1"
            Console.WriteLine(xSQLStmt)

            dadbixsaVex = New SqlDataAdapter(xSQLStmt, condbixsaVex)
            ' If(xHost, "") sends an empty string in place of Nothing. SqlClient does not send a
            ' parameter whose value is Nothing, so the query would fail for a missing value.
            dadbixsaVex.SelectCommand.Parameters.AddWithValue("@Host", If(xHost, ""))
            dadbixsaVex.SelectCommand.Parameters.AddWithValue("@LocUniqueID", If(xLocUniqueID, ""))
            cbdbixsaVex = New SqlCommandBuilder(dadbixsaVex)

            dtRSSFeedDetails = New DataTable
            dadbixsaVex.Fill(dtRSSFeedDetails)
            condbixsaVex.Close()
            condbixsaVex.Dispose()

            ' MaxRows is the class-level field. It holds this location's remote row count and is
            ' reported in the final status line, including rows that are later skipped.
            MaxRows = dtRSSFeedDetails.Rows.Count
            Console.WriteLine(MaxRows)

            ' With no active remote feed, this location's local news data is removed. The method
            ' then returns before the batch clean-up further down, so other locations' NewsChannel
            ' rows are left alone by this call.
            If MaxRows = 0 Then
                'exit the procedure.
                Try
                    Dim connectionString1 As String = My.Settings.ixsaVexConnectionString

                    Dim connection1 As SqlConnection = New SqlConnection(connectionString1)

                    'Delete this location's news channels (the other screen keeps its own)
                    Dim xSQLStmt3 As String
                    ' Channels are removed by LocUniqueID, while the news items below are removed
                    ' by LocationID.
                    xSQLStmt3 = "Delete FROM NewsChannel WHERE LocUniqueID = @LocUniqueID"
                    Console.WriteLine(xSQLStmt3)

                    Dim command As SqlCommand = New SqlCommand(xSQLStmt3)
                    command.Parameters.AddWithValue("@LocUniqueID", If(xLocUniqueID, ""))
                    command.Connection = connection1
                    connection1.Open()
                    command.ExecuteNonQuery()
                    command.Connection.Close()
                    connection1.Close()

                    Dim connectionString2 As String = My.Settings.ixsaVexConnectionString
                    Dim connection2 As SqlConnection = New SqlConnection(connectionString2)

                    'Delete this location's news items
                    Dim xSQLStmt4 As String
                    ' The NewsChannel delete above must run before the BannerFeed delete below.
                    ' That delete keeps every URL still referenced by NewsChannel, so reversing
                    ' the order would keep this location's banners.
                    xSQLStmt4 = "Delete FROM NewsItem WHERE LocationID = @LocationID"
                    Console.WriteLine(xSQLStmt4)

                    Dim command2 As SqlCommand = New SqlCommand(xSQLStmt4)
                    command2.Parameters.AddWithValue("@LocationID", xLocationID)
                    command2.Connection = connection2
                    connection2.Open()
                    command2.ExecuteNonQuery()
                    command2.Connection.Close()
                    connection2.Close()

                    Dim connectionString3 As String = My.Settings.ixsaVexConnectionString
                    Dim connection3 As SqlConnection = New SqlConnection(connectionString3)
                    'Delete the RSS Feeds from BannerFeed that no news channel uses any more
                    Dim xSQLStmt5 As String
                    ' The IS NOT NULL filter matters because NOT IN against a list that contains a
                    ' NULL matches no row at all. BannerFeed rows whose own URL is NULL are not
                    ' removed either.
                    xSQLStmt5 = "Delete FROM BannerFeed WHERE IsRSSFeed = 1 AND URL NOT IN (SELECT URL FROM NewsChannel WHERE URL IS NOT NULL)"
                    Console.WriteLine(xSQLStmt5)

                    Dim command3 As SqlCommand = New SqlCommand(xSQLStmt5)
                    command3.Connection = connection3
                    connection3.Open()
                    command3.ExecuteNonQuery()
                    command3.Connection.Close()
                    connection3.Close()
                    ' The Done status line is not logged on this path.
                    Exit Sub

                Catch ex As Exception
                    ' A failure in any of the three deletes skips the deletes after it and ends
                    ' the method. Nothing is retried until the next call.
                    Console.WriteLine(ex.Message)
                    xFunctionName = "Error: Get_RSSFeed_URL_Data-1"
                    xValue = "Error: " & ex.Message
                    UpdateStatusLog(xFunctionName, xValue)
                    Exit Sub
                End Try

            Else
                'continue
            End If


            ' The inner While walks the rows, and Found drops to False when the last row is done,
            ' so the outer Do runs its body only once.
            Dim Found As Boolean = True
            Dim incRows As Integer
            incRows = 0

            Do
                While incRows < MaxRows

                    Console.WriteLine("========================== incRows: " & incRows)
                    Console.WriteLine("MaxRows: " & MaxRows)

                    ' BannerID has no DBNull check. A NULL here throws to the outer Catch, which
                    ' ends the method before the NewsChannel clean-up.
                    xBannerID = dtRSSFeedDetails.Rows(incRows).Item("BannerID")

                    'Get all Details BannerFeed
                    If IsDBNull(dtRSSFeedDetails.Rows(incRows).Item("Title")) Then
                        xTitle = ""
                    Else
                        xTitle = dtRSSFeedDetails.Rows(incRows).Item("Title")
                    End If

                    If IsDBNull(dtRSSFeedDetails.Rows(incRows).Item("URL")) Then
                        xURL = ""
                    Else
                        xURL = dtRSSFeedDetails.Rows(incRows).Item("URL")
                    End If

                    If IsDBNull(dtRSSFeedDetails.Rows(incRows).Item("LastUpdated")) Then
                        ' A NULL LastUpdated is written to NewsChannel as the #1/1/1900# literal,
                        ' not as NULL.
                        xLastUpdated = #1/1/1900#
                    Else
                        xLastUpdated = dtRSSFeedDetails.Rows(incRows).Item("LastUpdated")
                    End If

                    If IsDBNull(dtRSSFeedDetails.Rows(incRows).Item("FeedFolderID")) Then
                        ' A NULL FeedFolderID is stored as 0. The value goes into the NewsFolderID
                        ' column of NewsChannel.
                        xNewsFolderID = 0
                    Else
                        xNewsFolderID = dtRSSFeedDetails.Rows(incRows).Item("FeedFolderID")
                    End If


                    'Insert NewsChannel Information
                    Console.WriteLine("Title: " & xTitle)

                    ' A row with an empty or NULL title gets no NewsChannel row and no BannerFeed
                    ' refresh. The rows after it are still processed.
                    If Len(xTitle) < 1 Then
                        Console.WriteLine("RSSFeed was not updated, due to insufficient information.")
                        GoTo NextFeedRow
                    Else
                        'continue
                    End If

                    ' The insert, the BannerFeed delete and the BannerFeed insert each have their
                    ' own Try. A failure is logged with suffix -2, -3 or -4, and the next step
                    ' still runs, so a failed channel insert still replaces the banner.
                    Try
                        Dim connectionString As String = My.Settings.ixsaVexConnectionString

                        Dim connection As SqlConnection = New SqlConnection(connectionString)

                        ' Stamping the row with xNewUpdateRef is what lets the UpdateRef clean-up
                        ' after the loop keep it.
                        Dim insertStatement As String = "INSERT INTO NewsChannel (UpdateRef, LocationID, LocUniqueID, BannerID, Title, URL, LastUpdated, NewsFolderID) VALUES(@UpdateRef, @LocationID, @LocUniqueID, @BannerID, @Title, @URL, @LastUpdated, @NewsFolderID)"
                        Console.WriteLine(insertStatement)

                        Dim command As SqlCommand = New SqlCommand(insertStatement)
                        command.Parameters.AddWithValue("@UpdateRef", xNewUpdateRef)
                        command.Parameters.AddWithValue("@LocationID", xLocationID)
                        command.Parameters.AddWithValue("@LocUniqueID", If(xLocUniqueID, ""))
                        command.Parameters.AddWithValue("@BannerID", xBannerID)
                        command.Parameters.AddWithValue("@Title", xTitle)
                        command.Parameters.AddWithValue("@URL", xURL)
                        command.Parameters.AddWithValue("@LastUpdated", xLastUpdated)
                        command.Parameters.AddWithValue("@NewsFolderID", xNewsFolderID)
                        command.Connection = connection
                        connection.Open()
                        command.ExecuteNonQuery()
                        command.Connection.Close()
                        connection.Close()

                    Catch ex As Exception
                        Console.WriteLine(ex.Message)
                        xFunctionName = "Error: Get_RSSFeed_URL_Data-2"
                        xValue = "Error: " & ex.Message
                        UpdateStatusLog(xFunctionName, xValue)
                    End Try

                    'Delete previous details from BannerFeed
                    Try
                        Dim connectionString As String = My.Settings.ixsaVexConnectionString

                        Dim connection As SqlConnection = New SqlConnection(connectionString)

                        ' The delete matches on URL alone, across every host and both custom and
                        ' RSS rows. If two locations share a URL, the later location's call
                        ' deletes the earlier banner and inserts one carrying its own host.
                        Dim deleteStatement As String = "Delete FROM BannerFeed WHERE URL = @URL"
                        Console.WriteLine(deleteStatement)

                        Dim command As SqlCommand = New SqlCommand(deleteStatement)
                        command.Parameters.AddWithValue("@URL", xURL)
                        command.Connection = connection
                        connection.Open()
                        command.ExecuteNonQuery()
                        command.Connection.Close()
                        connection.Close()

                    Catch ex As Exception
                        Console.WriteLine(ex.Message)
                        xFunctionName = "Error: Get_RSSFeed_URL_Data-3"
                        xValue = "Error: " & ex.Message
                        UpdateStatusLog(xFunctionName, xValue)
                    End Try

                    'Insert BannerFeed Information
                    Try
                        Dim connectionString As String = My.Settings.ixsaVexConnectionString

                        Dim connection As SqlConnection = New SqlConnection(connectionString)

                        ' The new row is flagged as an RSS feed, not a custom message, with an
                        ' empty CustomMessage. DateAdded is today's date at midnight.
                        Dim insertStatement As String = "INSERT INTO BannerFeed(DateAdded, Host, IsCustom, IsRSSFeed, Title, CustomMessage, URL) VALUES(@DateAdded, @Host, 0, 1, @Title, '', @URL)"
                        Console.WriteLine(insertStatement)

                        Dim command As SqlCommand = New SqlCommand(insertStatement)
                        command.Parameters.AddWithValue("@DateAdded", Now.Date)
                        command.Parameters.AddWithValue("@Host", If(xHost, ""))
                        command.Parameters.AddWithValue("@Title", xTitle)
                        command.Parameters.AddWithValue("@URL", xURL)
                        command.Connection = connection
                        connection.Open()
                        command.ExecuteNonQuery()
                        command.Connection.Close()
                        connection.Close()
                    Catch ex As Exception
                        Console.WriteLine(ex.Message)
                        xFunctionName = "Error: Get_RSSFeed_URL_Data-4"
                        xValue = "Error: " & ex.Message
                        UpdateStatusLog(xFunctionName, xValue)
                    End Try

' Both the normal end of a row and the GoTo for a skipped title arrive here, so the index advances
' in either case.
NextFeedRow:
                    'increment the row index
                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)

                    ' With 3 rows the indices run 0, 1 and 2. After the third row incRows becomes
                    ' 3, equals MaxRows, and both loops end.
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        Found = False
                        Exit While
                    Else
                        'continue
                    End If

                End While
            Loop While Found = True

            ' The ThreadStatic field keeps pointing at this disposed table until the next call on
            ' this thread assigns a new one.
            dtRSSFeedDetails.Clear()
            dtRSSFeedDetails.Dispose()

            'Clean up NewsChannel and only keep the latest XRef.
            Try
                Dim connectionString As String = My.Settings.ixsaVexConnectionString

                Dim connection As SqlConnection = New SqlConnection(connectionString)

                ' This deletes every NewsChannel row with a different batch, for all locations.
                ' With batch 5, location A's call removes location B's batch-4 rows, and B's own
                ' call then inserts its batch-5 rows.
                Dim deleteStatement As String = "Delete FROM NewsChannel WHERE UpdateRef <> @UpdateRef"
                Console.WriteLine(deleteStatement)

                Dim command As SqlCommand = New SqlCommand(deleteStatement)
                command.Parameters.AddWithValue("@UpdateRef", xNewUpdateRef)
                command.Connection = connection
                connection.Open()
                command.ExecuteNonQuery()
                command.Connection.Close()
                connection.Close()

            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "Error: Get_RSSFeed_URL_Data-5"
                xValue = "Error: " & ex.Message
                UpdateStatusLog(xFunctionName, xValue)
            End Try

            ' The count covers every fetched row, including rows skipped for a missing title and
            ' rows whose inserts failed.
            xFunctionName = "Get RSS Feed"
            xValue = "Done: " & MaxRows & " Items"
            UpdateStatusLog(xFunctionName, xValue)

            Console.WriteLine("Rows scanned without error")
            Console.WriteLine("maxRows: " & MaxRows)

        Catch ex As Exception
            ' Reaching this Catch skips the NewsChannel clean-up whenever the exception came
            ' before it.
            xFunctionName = "Error: Get_RSSFeedDetails-4"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        Finally
            If curCulture.ToString <> "en-US" Then
                System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
            End If
        End Try

    End Sub

    ''' <summary>
    ''' ThreadStatic gives each thread its own reference, which starts as Nothing on every thread.
    ''' That is why Get_RSSFeed_URL_Data assigns a new table before Fill instead of relying on an
    ''' initializer.
    ''' </summary>
    <ThreadStatic()> Private Shared dtRSSFeedDetails As DataTable

    ''' <summary>
    ''' The table is filled only while it is empty. Once it holds rows, channel changes in the
    ''' database are not loaded here.
    ''' </summary>
    Private Sub refreshChannels()
        If RssNewsDataSet.NewsChannel.Count = 0 Then
            Me.NewsChannelTableAdapter.Fill(Me.RssNewsDataSet.NewsChannel)
        End If
    End Sub
    ''' <summary>
    ''' Like refreshChannels, this fills only an empty table. The database delete in
    ''' Get_RSS_News_Items does not clear rows already in memory.
    ''' </summary>
    Private Sub refreshNewsItems()
        If RssNewsDataSet.NewsItem.Rows.Count = 0 Then
            Me.NewsItemTableAdapter.Fill(Me.RssNewsDataSet.NewsItem)
        End If
    End Sub

    ''' <summary>
    ''' The en-US culture set here is restored at the end of queryChannels, not in this method. A
    ''' failure in the second Try before queryChannels runs leaves the thread in en-US.
    ''' </summary>
    Public Sub Get_RSS_News_Items()

        If curCulture.ToString <> "en-US" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        End If

        Try
            Dim connectionString1 As String = My.Settings.ixsaVexConnectionString

            Dim connection1 As SqlConnection = New SqlConnection(connectionString1)

            'Delete all news items
            Dim xSQLStmt3 As String
            xSQLStmt3 = "Delete FROM NewsItem"
            Console.WriteLine(xSQLStmt3)

            Dim command As SqlCommand = New SqlCommand(xSQLStmt3)
            command.Connection = connection1
            connection1.Open()
            command.ExecuteNonQuery()
            ' command.Connection is connection1, so this one Close releases the connection.
            command.Connection.Close()

        Catch ex As Exception
            xFunctionName = "Error: Get RSS Items-1"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' This block runs even when the delete above failed.
        Try
            Me.NewsFolderTableAdapter.Fill(Me.RssNewsDataSet.NewsFolder)

            'Start the loop that gets the RSS news from the feeds
            refreshChannels()
            refreshNewsItems()
            queryChannels()

        Catch ex As Exception
            xFunctionName = "Error: Get RSS Items-2"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Each channel in memory is fetched through RSSManager.ProcessNewsFeed, and every post becomes
    ''' a new NewsItem row. A single adapter Update then saves them. An exception from any feed ends
    ''' the whole pass before Update.
    ''' </summary>
    Private Sub queryChannels()
        Try
            ' Items of this pass are stamped from here on, so the clean-up below keeps them.
            Dim xPassStarted As Date = Now
            Dim xNewsMessage As String
            Dim xNewsAction As String

            Dim dRow As rssNewsDataSet.NewsChannelRow
            Dim totalRows As Integer
            Dim incRows As Integer = 0
            totalRows = RssNewsDataSet.NewsChannel.Rows.Count

            For Each dRow In RssNewsDataSet.NewsChannel.Rows
                ' Do various activities here with the datarow
                Dim m_news As ArrayList = RSSManager.ProcessNewsFeed(dRow.URL)
                ' The ArrayList holds objects, so each element is cast to NewsItem here. An
                ' element of another type throws InvalidCastException.
                For Each post As NewsItem In m_news
                    Dim dNewsItem As rssNewsDataSet.NewsItemRow
                    dNewsItem = RssNewsDataSet.NewsItem.NewNewsItemRow
                    dNewsItem.Title = post.Title
                    dNewsItem.Description = post.Description
                    dNewsItem.Link = post.Link
                    ' DateAcquired is read per item, so every item of this pass is at or after
                    ' xPassStarted. The cut-off passed to DeleteNewsItems is built from that
                    ' value.
                    dNewsItem.DateAcquired = System.DateTime.Now
                    dNewsItem.NewsChannelID = dRow.NewsChannelID
                    dNewsItem.LocationID = dRow.LocationID
                    ' NewsItemNumber is set to "0" for every item in this pass.
                    dNewsItem.NewsItemNumber = "0"
                    RssNewsDataSet.NewsItem.AddNewsItemRow(dNewsItem)
                    incRows += 1
                Next
            Next

            Dim updatedRows As Integer
            updatedRows = 0
            ' Update writes the rows added above through the adapter's insert command.
            updatedRows = NewsItemTableAdapter.Update(RssNewsDataSet)

            'Delete the previous news items.
            If incRows > 0 Then
                ' The clean-up runs only when at least one item was added. If every feed returned
                ' nothing, the older items stay in place.
                Delete_PreviousNewsItems(xPassStarted)
            Else
            End If

            xNewsMessage = "News Items - Update"
            xNewsAction = "Done"
            UpdateStatusLog(xNewsMessage, xNewsAction)

        Catch ex As Exception
            Dim xNewsMessage As String
            Dim xNewsAction As String
            xNewsMessage = "Error: Get RSS Items-2"
            xNewsAction = "Exception: " & ex.Message
            Console.WriteLine(xNewsAction)
            UpdateStatusLog(xNewsMessage, xNewsAction)
        End Try
        ' This sits outside the Try, so the culture is restored after the Catch as well.
        If curCulture.ToString <> "en-US" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
        End If

    End Sub

    Private Sub Delete_PreviousNewsItems(ByVal xPassStarted As Date)
        'cleanup previous news items
        Dim taNewsItem As New rssNewsDataSetTableAdapters.NewsItemTableAdapter

        Dim dateCheckRecentItems As Date = xPassStarted
        Dim xAddMinutes As Integer = 0
        xAddMinutes = xSyncFrequency * -1
        ' For example, a pass started at 10:30 with xSyncFrequency 15 gives a cut-off of 10:15. A
        ' negative frequency moves the cut-off later than the pass start.
        dateCheckRecentItems = DateAdd(DateInterval.Minute, xAddMinutes, dateCheckRecentItems)

        Dim rowsAffectedByDeletion As Integer = 0
        rowsAffectedByDeletion = NewsItemTableAdapter.DeleteNewsItems(dateCheckRecentItems)

    End Sub

    ''' <summary>
    ''' Validate commits the pending control edit, and EndEdit pushes the current row's edit into
    ''' the table. Without that, Update would not see the row being edited.
    ''' </summary>
    Private Sub NewsChannelBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.NewsChannelBindingSource.EndEdit()
        Me.NewsChannelTableAdapter.Update(Me.RssNewsDataSet.NewsChannel)
    End Sub

    Public Sub UpdateSyncTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateSyncTimer.Tick
        ' The flag starts False, so a failed read or a missing row leaves the location inactive
        ' and no update thread is started.
        xIsActive = False

        Try
            Dim connectionString As String = My.Settings.ixsaVexConnectionString

            Dim connection As SqlConnection = New SqlConnection(connectionString)
            Dim SQLStmt As String
            ' If Location 1 has no row, Rows(0) throws inside this Try. xRemoteService then keeps
            ' its previous value.
            SQLStmt = "SELECT isActive, RemoteService FROM Location WHERE LocationID = '1'"
            Dim daLocationIsActive As SqlDataAdapter = New SqlDataAdapter(SQLStmt, connection)
            Dim dsLocationIsActive As DataSet = New DataSet
            ' Fill opens the closed connection itself and closes it again when done.
            daLocationIsActive.Fill(dsLocationIsActive, "daLocationIsActive")
            xIsActive = dsLocationIsActive.Tables("daLocationIsActive").Rows(0)("IsActive")
            xRemoteService = dsLocationIsActive.Tables("daLocationIsActive").Rows(0)("RemoteService")
            dsLocationIsActive.Clear()
            dsLocationIsActive.Dispose()
            connection.Close()

        Catch ex As Exception
            xFunctionName = "Error: CheckIfActive"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

        'Check for Monthly Plan Subscription
        CheckMontlyPlanSubscription()

        ' The flag is read right after CheckMontlyPlanSubscription. When it is set, the renewal
        ' screen is shown and no remote update starts.
        If xExpiredMonthlyServicePlan = True Then
            'Close all current windows and show the renewal notice
            ShowRenewMonthlyPlan()

            xIsActive = False

        Else
            ' A new GetRemoteUpdates thread is started on each active tick. Unlike
            ' CustomAndRSSTimer_Tick, it does not check for an earlier thread still running.
            If xIsActive = True Then
                Dim returnThread As System.Threading.Thread
                returnThread = New System.Threading.Thread(AddressOf Me.GetRemoteUpdates)
                returnThread.Start()
            Else
            End If
        End If

    End Sub

    ''' <summary>
    ''' SetReadyForDisplay disables this timer when no campaign qualifies, so the ticks stop until
    ''' the timer is enabled again.
    ''' </summary>
    Private Sub ReadyForDisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadyForDisplayTimer.Tick
        SetReadyForDisplay()
    End Sub

    Public Sub CustomAndRSSTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomAndRSSTimer.Tick
        'Custom messages and RSS messages get updated at a faster pace on a normal basis.
        Try
            ' isAvailable is refreshed on every tick, before the worker starts.
            isAvailable = My.Computer.Network.IsAvailable
            'Start the retreival, unless the previous one is still running
            If CustomAndRSSThread IsNot Nothing AndAlso CustomAndRSSThread.IsAlive Then Exit Sub
            ' The reference is kept in CustomAndRSSThread so the next tick's IsAlive test can see
            ' this thread.
            CustomAndRSSThread = New System.Threading.Thread(AddressOf Me.Get_CustomMessage_And_RSS)
            CustomAndRSSThread.Start()
        Catch ex As Exception
            Console.WriteLine(xValue)
        End Try

    End Sub

#Region "Encryption and Decryption"
    ''' <summary>
    ''' Only the first 8 characters of strEncrKey are used, encoded as UTF-8. DES needs exactly 8
    ''' key bytes, so a shorter key or non-ASCII characters make CreateEncryptor throw, which is
    ''' caught and leaves xActivation unchanged.
    ''' </summary>
    Private Sub Encrypt(ByVal strText As String, ByVal strEncrKey As String)

        Dim byKey() As Byte
        ' The same IV appears in all three methods, and decryption succeeds only with the same IV
        ' as encryption.
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        Try
            ' With the default CBC mode and PKCS7 padding, a 5-byte text gives one 8-byte block,
            ' which is 12 Base64 characters. An 8-byte text gains a full padding block, giving 16
            ' bytes and 24 characters.
            byKey = System.Text.Encoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(strEncrKey, 8))

            Dim inputByteArray() As Byte
            inputByteArray = Encoding.UTF8.GetBytes(strText)
            Dim des As New DESCryptoServiceProvider()
            Dim ms As New System.IO.MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(byKey, IV), CryptoStreamMode.Write)
            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' FlushFinalBlock writes the padded last block. Reading ms before it would miss that
            ' block.
            cs.FlushFinalBlock()
            xActivation = Convert.ToBase64String(ms.ToArray())

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same steps as Decrypt and writes the same field, reversing what Encrypt produces
    ''' when given the same first 8 key characters.
    ''' </summary>
    Private Sub InitialDecrypt(ByVal strText As String, ByVal sDecrKey As String)
        Dim byKey() As Byte
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        ' This sizing runs outside the Try, so a Nothing strText throws to the caller. The array
        ' is replaced by the Base64 decode anyway.
        Dim inputByteArray(strText.Length) As Byte

        Try
            byKey = System.Text.Encoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(sDecrKey, 8))

            Dim des As New DESCryptoServiceProvider()
            ' Text that is not valid Base64 throws FormatException, which is caught. A wrong key
            ' usually fails at FlushFinalBlock with a padding error, also caught, leaving
            ' xActivationFolioNumber as it was.
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New System.IO.MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)

            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            xActivationFolioNumber = encoding.GetString(ms.ToArray)

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the Base64 output of Encrypt plus the same key, and writes the recovered UTF-8 text to
    ''' xActivationFolioNumber.
    ''' </summary>
    Private Sub Decrypt(ByVal strText As String, ByVal sDecrKey As String)
        Dim byKey() As Byte
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Dim inputByteArray(strText.Length) As Byte

        Try
            byKey = System.Text.Encoding.UTF8.GetBytes(Microsoft.VisualBasic.Left(sDecrKey, 8))

            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Convert.FromBase64String(strText)
            Dim ms As New System.IO.MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateDecryptor(byKey, IV), CryptoStreamMode.Write)

            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            xActivationFolioNumber = encoding.GetString(ms.ToArray)

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub
#End Region

End Class
