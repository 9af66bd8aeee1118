' Ends one ad on the Display2B form and prepares what comes next. It fades the form out, arms two
' timers for the next ad, and keeps the AdSpread table's Displayed flags cycling. It also places
' the logo and its text at a screen corner and builds the banner text from custom messages and
' news titles. The routines share form fields: xTransitionType and xDuration come in from outside,
' xAdSpreadID and xLocUniqueID choose the database rows, and xBannerDisplay and ShowBannerNow
' carry the banner result out.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading

Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

#Region "Variable declaration"

#End Region

#Region "Fade Out"
    ''' <summary>
    ''' Only transition types 1 and 2 are handled here; any other value leaves Opacity unchanged.
    ''' Each branch logs its own error code so a failure can be traced to the branch.
    ''' </summary>
    Private Sub FadeOut()
        Dim xCount As Int32
        If xTransitionType = 1 Then                     '1 = Fade 2 = Dissolve 3 = Slide
            Try                                         'Fade Transition
                Me.Opacity = 0
            Catch ex As Exception
                xFunctionName = "DSP2B_FO-1"
                xValue = "Error: " + ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        If xTransitionType = 2 Then
            Try
                xCount = 0
                xCount = 100
                ' The loop steps xCount through 100, 95, …, 5 and exits once it drops to 0, giving
                ' 20 steps of 50 ms, about one second. Opacity falls from 100/95 to 5/95, about
                ' 0.05; Form.Opacity clamps the first value to 1.
                Do
                    Me.Opacity = (xCount / 95)
                    ' Sleep holds the calling thread, so without an explicit Refresh the new
                    ' opacity would not be painted between steps.
                    Me.Refresh()
                    Threading.Thread.Sleep(50)
                    xCount = xCount - 5
                Loop Until xCount < 5
                ' The loop ends on 5/95, so this sets the form fully transparent.
                Me.Opacity = 0
            Catch ex As Exception
                xFunctionName = "DSP2B_FO-2"
                xValue = "Error: " + ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If
    End Sub
#End Region

#Region "Move Next"
    ''' <summary>
    ''' Setting Interval and then Enabled starts each timer counting from this call. With xDuration
    ''' = 10, DisplayTimer fires after 11000 ms and DisplayTimer2 after 10000 ms.
    ''' </summary>
    Private Sub MoveNext()
        'Note: the display of the next ad is set up for a 1 second overlap to ensure that the screen is covered
        DisplayTimer.Interval = (xDuration + 1) * 1000
        DisplayTimer.Enabled = True
        DisplayTimer2.Interval = (xDuration * 1000)
        DisplayTimer2.Enabled = True
    End Sub
#End Region

#Region "Reset AdSpread"

    ''' <summary>
    ''' The current ad (xAdSpreadID) is marked Displayed = 1 first. The method then counts ads still
    ''' undisplayed for this location, the next hour's slot and today's weekday. If none are left,
    ''' it clears Displayed for the whole location so the rotation starts again.
    ''' </summary>
    Private Sub ResetAdSpread()
        'Note: This should only be called if all scheduled ads have been shown
        'This resets the array to display all ads again that have not expired and are included for the day of week.
        If curCulture.ToString <> "en-US" Then
            ' The culture is switched only when it differs, and the same test at the end puts
            ' curCulture back. Both checks therefore rely on curCulture holding the culture to
            ' return to.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        End If

        Dim MyConnection As SqlConnection
        Dim MyDataSet As DataSet
        Dim MyConnectString As String
        Dim MyDataAdapter As SqlDataAdapter
        Dim MyCommandString As String

        'First mark the current ad as displayed
        Try
            Dim cmdUpdate As SqlCommand
            Dim MyUpdateConnectString As String
            Dim cnUpdateConnection As SqlConnection
            Dim sqlUpdateCommand As String

            MyUpdateConnectString = My.Settings.ixsaVexConnectionString
            cnUpdateConnection = New SqlConnection(MyUpdateConnectString)
            sqlUpdateCommand = "UPDATE AdSpread SET Displayed = 1 WHERE AdSpreadID = @AdSpreadID"
            Console.WriteLine(sqlUpdateCommand)
            cmdUpdate = New SqlCommand(sqlUpdateCommand)
            ' The id is sent as a string and SQL Server converts it for the comparison with
            ' AdSpreadID.
            cmdUpdate.Parameters.AddWithValue("@AdSpreadID", CStr(xAdSpreadID))
            cmdUpdate.Connection = cnUpdateConnection
            cnUpdateConnection.Open()
            ' The Finally block closes the connection even when ExecuteNonQuery throws. Closing an
            ' already closed SqlConnection does nothing, so the double close is harmless.
            Try
                cmdUpdate.ExecuteNonQuery()
                cmdUpdate.Connection.Close()
            Finally
                cnUpdateConnection.Close()
            End Try
        Catch ex As Exception
            ' A failure to mark the ad is only logged; the method still goes on to check for
            ' remaining ads.
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2B_RAS_T_1"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        Dim Today As Date
        Dim HourNow As Int32
        Dim HourNextTimeSlot As String
        Dim StartDate As Date
        StartDate = Date.Now.Date
        Today = Date.Now.Date

        ' The hour is that of the next slot. At 14:30, HourNow becomes 15 and the column is
        ' TimeSlot15; at 23:xx it becomes TimeSlot24.
        HourNow = Date.Now.Hour.ToString
        HourNow = HourNow + 1
        ' A column name cannot be a SQL parameter, so the slot column is joined into the query
        ' text. The value comes only from the clock.
        HourNextTimeSlot = "TimeSlot" & HourNow

        Try         'Create the appropriate SQL String
            MyCommandString = ""

            'Get Rows and Check for Rows
            'Note: this is setting up so that by day of week, displayed = 0, PlayListNumber order, UniqueID, ... this way ensures display of ads in the correct order 

            MyConnectString = My.Settings.ixsaVexConnectionString
            MyConnection = New SqlConnection(MyConnectString)
            ' The weekday comes from CurrDateTime, while the hour and dates come from Date.Now.
            ' DayOfWeek numbers Sunday 0 through Saturday 6, matching the seven checks below. If
            ' none matches, MyCommandString stays empty and Fill throws into the DSP2B_RAS_R
            ' handler.
            xDayOfWeek = CurrDateTime.DayOfWeek
            ' The seven queries differ only in the weekday column. ORDER BY PlayListNumber keeps
            ' the playlist order, although only the row count is used here.
            If xDayOfWeek = "0" Then MyCommandString = "SELECT AdSpreadID FROM AdSpread WHERE (Displayed = 0) AND (LocUniqueID = @LocUniqueID) AND  (" & HourNextTimeSlot & " = 1) AND (Sunday = 1) AND (StartDate <= @StartDate) AND (EndDate >= @Today) AND (ReadyForDisplay = 1) ORDER BY PlayListNumber"
            If xDayOfWeek = "1" Then MyCommandString = "SELECT AdSpreadID FROM AdSpread WHERE (Displayed = 0) AND (LocUniqueID = @LocUniqueID) AND  (" & HourNextTimeSlot & " = 1) AND (Monday = 1) AND (StartDate <= @StartDate) AND (EndDate >= @Today) AND (ReadyForDisplay = 1) ORDER BY PlayListNumber"
            If xDayOfWeek = "2" Then MyCommandString = "SELECT AdSpreadID FROM AdSpread WHERE (Displayed = 0) AND (LocUniqueID = @LocUniqueID) AND  (" & HourNextTimeSlot & " = 1) AND (Tuesday = 1) AND (StartDate <= @StartDate) AND (EndDate >= @Today) AND (ReadyForDisplay = 1) ORDER BY PlayListNumber"
            If xDayOfWeek = "3" Then MyCommandString = "SELECT AdSpreadID FROM AdSpread WHERE (Displayed = 0) AND (LocUniqueID = @LocUniqueID) AND  (" & HourNextTimeSlot & " = 1) AND (Wednesday = 1) AND (StartDate <= @StartDate) AND (EndDate >= @Today) AND (ReadyForDisplay = 1) ORDER BY PlayListNumber"
            If xDayOfWeek = "4" Then MyCommandString = "SELECT AdSpreadID FROM AdSpread WHERE (Displayed = 0) AND (LocUniqueID = @LocUniqueID) AND  (" & HourNextTimeSlot & " = 1) AND (Thursday = 1) AND (StartDate <= @StartDate) AND (EndDate >= @Today) AND (ReadyForDisplay = 1) ORDER BY PlayListNumber"
            If xDayOfWeek = "5" Then MyCommandString = "SELECT AdSpreadID FROM AdSpread WHERE (Displayed = 0) AND (LocUniqueID = @LocUniqueID) AND  (" & HourNextTimeSlot & " = 1) AND (Friday = 1) AND (StartDate <= @StartDate) AND (EndDate >= @Today) AND (ReadyForDisplay = 1) ORDER BY PlayListNumber"
            If xDayOfWeek = "6" Then MyCommandString = "SELECT AdSpreadID FROM AdSpread WHERE (Displayed = 0) AND (LocUniqueID = @LocUniqueID) AND  (" & HourNextTimeSlot & " = 1) AND (Saturday = 1) AND (StartDate <= @StartDate) AND (EndDate >= @Today) AND (ReadyForDisplay = 1) ORDER BY PlayListNumber"
            Console.WriteLine(MyCommandString)
            MyDataAdapter = New SqlDataAdapter(MyCommandString, MyConnection)
            ' A Nothing location id is sent as an empty string rather than left without a value.
            MyDataAdapter.SelectCommand.Parameters.AddWithValue("@LocUniqueID", If(xLocUniqueID, ""))
            ' StartDate and Today are both midnight of today, so an ad qualifies when its
            ' StartDate–EndDate range includes today.
            MyDataAdapter.SelectCommand.Parameters.AddWithValue("@StartDate", StartDate)
            MyDataAdapter.SelectCommand.Parameters.AddWithValue("@Today", Today)
            MyDataSet = New DataSet()
            ' Fill opens the closed connection itself and closes it again afterwards.
            MyDataAdapter.Fill(MyDataSet, "daGetRows")
            Dim xCount As Int32
            xCount = MyDataSet.Tables("daGetRows").Rows.Count
            ' Only the count decides anything; when rows remain, nothing is changed.
            If xCount > 0 Then
                Console.WriteLine("Display Rows Found")
            Else
                Try         'Now you are here because xCount = 0 which means there are no ads left to display for this hour or day of week

                    Dim cmdUpdate As SqlCommand
                    Dim MyUpdateConnectString As String
                    Dim cnUpdateConnection As SqlConnection
                    Dim sqlUpdateCommand As String

                    MyUpdateConnectString = My.Settings.ixsaVexConnectionString
                    cnUpdateConnection = New SqlConnection(MyUpdateConnectString)
                    ' The reset clears every ad at the location, not only those matching this slot
                    ' and weekday. The next query then finds them all again.
                    sqlUpdateCommand = "UPDATE AdSpread SET Displayed = 0 WHERE LocUniqueID = @LocUniqueID"
                    Console.WriteLine(sqlUpdateCommand)
                    cmdUpdate = New SqlCommand(sqlUpdateCommand)
                    cmdUpdate.Parameters.AddWithValue("@LocUniqueID", If(xLocUniqueID, ""))
                    cmdUpdate.Connection = cnUpdateConnection
                    cnUpdateConnection.Open()
                    Try
                        cmdUpdate.ExecuteNonQuery()
                        cmdUpdate.Connection.Close()
                    Finally
                        cnUpdateConnection.Close()
                    End Try

                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP2B_RAS_U"
                    xValue = "Error: " + ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2B_RAS_R"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' Restores the culture saved in curCulture on every path, because all database errors
        ' above are caught.
        If curCulture.ToString <> "en-US" Then
            Thread.CurrentThread.CurrentCulture = curCulture
        End If
    End Sub
#End Region

#Region "Show ixsaVex Logo"
    ''' <summary>
    ''' Enables the logo timers and both picture boxes, then sizes and places them. The logo height
    ''' is a twelfth of the screen height and the text box is half that. On a 1080-pixel screen, the
    ''' logo is 90 high and about 282 wide, and the text is 45 high.
    ''' </summary>
    Private Sub ShowixsaVexLogo()
        DPLogoTimer.Enabled = True
        DPLogoPositionTimer.Enabled = True

        pbDPLogo.Enabled = True
        pbDPLogo.Visible = True
        pbDPText.Enabled = True
        pbDPText.Visible = True

        Try
            xpbDPLogoHeight = xScreenHeight / 12
            xpbDPLogoWidth = xpbDPLogoHeight * 3.13     'Logo exported in 313 x 100 ratio
            xpbDPTextHeight = xpbDPLogoHeight / 2
            xpbDPTextWidth = xpbDPLogoWidth
            pbDPLogo.Height = xpbDPLogoHeight
            pbDPLogo.Width = xpbDPLogoWidth
            pbDPText.Height = xpbDPTextHeight
            pbDPText.Width = xpbDPTextWidth

            xDPLogoMinuteNow = Date.Now.Minute          'possible values are 0 - 59 minutes past the hour

            ' Placement alternates by clock minute: even minutes use the top-left corner and odd
            ' minutes the top-right, each with a 25-pixel margin.
            If xDPLogoMinuteNow Mod 2 = 0 Then          'this is the modulus method to determine if a number is even or odd and calculate a remainder
                xDPLogoPosition = "TL"
                xpbDPLogoLocX = 25
                xpbDPLogoLocY = 25
                xpbDPTextLocX = 25
                ' The text sits under the logo with a 5% gap. With a 90-pixel logo, Y = 25 + 94.5.
                xpbDPTextLocY = 25 + (xpbDPLogoHeight * 1.05)
            Else
                xDPLogoPosition = "TR"
                ' This uses pbDPLogo.Width, which must already be set above. At 1920 wide with a
                ' 282-wide logo, X = 1613. The text uses the same X and has the logo's width, so
                ' the two stay aligned.
                xpbDPLogoLocX = xScreenWidth - 25 - pbDPLogo.Width      '25 is a margin from the screen Width
                xpbDPLogoLocY = 25
                xpbDPTextLocX = xScreenWidth - 25 - pbDPLogo.Width      '25 is a margin from the screen Width
                xpbDPTextLocY = 25 + (xpbDPLogoHeight * 1.05)
            End If
            pbDPLogo.Location = New Point(xpbDPLogoLocX, xpbDPLogoLocY)
            pbDPText.Location = New Point(xpbDPTextLocX, xpbDPTextLocY)

            ' Whichever of the four panels holds the logo, both boxes are raised to the top of its
            ' z-order, logo first and then text.
            If DisplayPanelA.Contains(pbDPLogo) Then
                pbDPLogo.BringToFront()
                pbDPText.BringToFront()
            End If
            If DisplayPanelB.Contains(pbDPLogo) Then
                pbDPLogo.BringToFront()
                pbDPText.BringToFront()
            End If
            If DisplayPanelC.Contains(pbDPLogo) Then
                pbDPLogo.BringToFront()
                pbDPText.BringToFront()
            End If
            If DisplayPanelD.Contains(pbDPLogo) Then
                pbDPLogo.BringToFront()
                pbDPText.BringToFront()
            End If
            pbDPText.Image = My.Resources.ixsaVex_PRO_Text_A
            ' The flag is set together with the A text image so that both record the same variant.
            xDPTextisA = True
        Catch ex As Exception
            xFunctionName = "ShowixsaVexLogo"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
#End Region

#Region "Get Banner and Show Banner"

    ''' <summary>
    ''' The banner is rebuilt from scratch on each call: custom messages first, then news titles.
    ''' Each non-empty item is wrapped in five spaces on both sides.
    ''' </summary>
    Private Sub ShowBanner()
        xBannerDisplay = ""
        xCustomMessage = ""
        xRSSNewsFeed = ""

        'Step 1 - Get Custom Messages
        Try
            Dim MyConnectString As String
            Dim cnConnection As SqlConnection
            MyConnectString = My.Settings.ixsaVexConnectionString
            cnConnection = New SqlConnection(MyConnectString)
            Dim sqlGetCustomMessage As String
            ' Only messages whose LocationID is the literal '2' are read.
            sqlGetCustomMessage = "SELECT Message FROM CustomMessage WHERE LocationID = '2'"
            Dim daCustomMessage As SqlDataAdapter
            daCustomMessage = New SqlDataAdapter(sqlGetCustomMessage, cnConnection)
            Dim dsCustomMessage As DataSet
            dsCustomMessage = New DataSet()
            daCustomMessage.Fill(dsCustomMessage, "daCustomMessage")
            xCustomMessageRows = dsCustomMessage.Tables("daCustomMessage").Rows.Count
            If xCustomMessageRows > 0 Then
                Dim x As Boolean = True
                Dim xx As Int32 = 0
Continue_1:
                Do Until xx >= xCustomMessageRows
                    ' A DBNull message is treated as empty, so the length test below skips it.
                    If IsDBNull(dsCustomMessage.Tables("daCustomMessage").Rows(xx).Item("Message")) Then xCustomMessage = "" Else xCustomMessage = dsCustomMessage.Tables("daCustomMessage").Rows(xx).Item("Message")
                    xCustomMessageLength = Len(xCustomMessage)
                    xBannerLength = Len(xBannerDisplay)
                    If xCustomMessageLength > 0 Then xBannerDisplay = xBannerDisplay & "     " & xCustomMessage & "     "
                    xx = xx + 1
                    If xx = xCustomMessageRows Then x = False
                Loop
                If x = True Then GoTo Continue_1
            Else
                xCustomMessage = ""
                xBannerDisplay = ""
            End If
            ' If an error occurs partway through, the messages already appended stay in
            ' xBannerDisplay, and the news step still runs.
            dsCustomMessage.Clear()
            dsCustomMessage.Dispose()
            cnConnection.Close()
        Catch ex As Exception
            xFunctionName = "Banner - Get Custom Message"
            xValue = "Error: " + ex.Message
            Console.WriteLine(ex.Message)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        'Step 2 - Get RSS Feed Information 
        Try
            Dim MyConnectString As String
            Dim cnConnection As SqlConnection
            MyConnectString = My.Settings.ixsaVexConnectionString
            cnConnection = New SqlConnection(MyConnectString)
            Dim sqlGetNewsItem As String
            ' All news titles are appended, newest DateAcquired first, with NewsItemID breaking
            ' ties.
            sqlGetNewsItem = "SELECT  Title FROM NewsItem ORDER BY DateAcquired DESC, NewsItemID"
            Dim daNewsItem As SqlDataAdapter
            daNewsItem = New SqlDataAdapter(sqlGetNewsItem, cnConnection)
            Dim dsNewsItem As DataSet
            dsNewsItem = New DataSet()
            daNewsItem.Fill(dsNewsItem, "daNewsItem")
            xRSSFeedRows = dsNewsItem.Tables("daNewsItem").Rows.Count
            If xRSSFeedRows > 0 Then
                Dim x As Boolean = True
                Dim xx As Int32 = 0
Continue_2:
                Do Until xx >= xRSSFeedRows
                    ' DBNull titles become empty and are skipped like empty messages.
                    If IsDBNull(dsNewsItem.Tables("daNewsItem").Rows(xx).Item("Title")) Then xRSSNewsFeed = "" Else xRSSNewsFeed = dsNewsItem.Tables("daNewsItem").Rows(xx).Item("Title")
                    xRSSFeedLength = Len(xRSSNewsFeed)
                    xBannerLength = Len(xBannerDisplay)
                    If xRSSFeedLength > 0 Then xBannerDisplay = xBannerDisplay & "     " & xRSSNewsFeed & "     "
                    xx = xx + 1
                    If xx = xRSSFeedRows Then x = False
                Loop
                If x = True Then GoTo Continue_2
            Else
                ' With no news, xBannerDisplay keeps whatever the custom-message step produced.
                xRSSNewsFeed = ""
            End If
            dsNewsItem.Clear()
            dsNewsItem.Dispose()
            cnConnection.Close()
        Catch ex As Exception
            xFunctionName = "Banner - Get RSS News"
            xValue = "Error: " + ex.Message
            Console.WriteLine(ex.Message)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' Any single non-empty item adds 10 spaces, so one item of even a single character gives a
        ' length of 11. For example, "Sale" becomes a 14-character banner and ShowBannerNow is
        ' True; with no items the length is 0 and it is False.
        If Len(xBannerDisplay) > 10 Then
            ShowBannerNow = True
            Console.WriteLine(xBannerDisplay)
        Else
            ShowBannerNow = False
        End If
    End Sub
#End Region
End Class
