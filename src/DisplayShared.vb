Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading
Imports AxShockwaveFlashObjects
Imports AxWMPLib

''' <summary>
''' Steps the players share (Display, Display1A/1B, Display2, Display2A/2B and the DemoDisplay preview):
''' which player Run Display opens, the next AdSpread row, the DisplayLogs row, the panel layout and the
''' renderers a player has no copy of.
''' </summary>
Friend Module DisplayShared

#Region "Run Display"
    ''' <summary>
    ''' Run Display: the player for screen 1 (Location row 1) and, when row 2 is registered (LocUniqueID of
    ''' 10 or more characters), the one for screen 2. A location with TransitionType 1 (fade) or 2 (dissolve)
    ''' plays in the A/B pair that fades between items (Display1A/1B, Display2A/2B, with the banner and
    ''' clock forms); any other value plays in Display/Display2, which carry their own banner and clock.
    ''' </summary>
    Friend Sub StartPlayers()
        Dim row1 As DataRow = LocationRow("1")
        Dim row2 As DataRow = LocationRow("2")
        Dim player1 As Form = If(Fades(row1), CType(Display1A, Form), Display)
        player1.Show()
        ' A licence notice put up by screen 1's player has ended the program and disposed every form.
        If player1.IsDisposed Then Exit Sub
        If row2 IsNot Nothing AndAlso Len(CStr(Field(row2, "LocUniqueID"))) > 9 Then
            If Fades(row2) Then Display2A.Show() Else Display2.Show()
        End If
    End Sub

    Private Function Fades(ByVal row As DataRow) As Boolean
        Dim t As Integer = CInt(Field(row, "TransitionType", 0))
        Return t = 1 Or t = 2
    End Function
#End Region

#Region "Data"
    ''' <summary>The column's value, or dflt when the row is Nothing or the column is absent or NULL.</summary>
    Friend Function Field(ByVal row As DataRow, ByVal column As String, Optional ByVal dflt As Object = "") As Object
        If row Is Nothing OrElse Not row.Table.Columns.Contains(column) OrElse IsDBNull(row(column)) Then Return dflt
        Return row(column)
    End Function

    Private Function FirstRow(ByVal sql As String, ByVal tag As String, ByVal ParamArray nameValues() As Object) As DataRow
        Try
            Using cn As New SqlConnection(My.Settings.ixsaVexConnectionString)
                Dim da As New SqlDataAdapter(sql, cn)
                For i As Integer = 0 To nameValues.Length - 2 Step 2
                    da.SelectCommand.Parameters.AddWithValue(CStr(nameValues(i)), nameValues(i + 1))
                Next
                Dim dt As New DataTable
                da.Fill(dt)
                If dt.Rows.Count > 0 Then Return dt.Rows(0)
            End Using
        Catch ex As Exception
            Main.UpdateStatusLog(tag, "Error: " & ex.Message)
        End Try
        Return Nothing
    End Function

    Private Sub Execute(ByVal sql As String, ByVal tag As String, ByVal ParamArray nameValues() As Object)
        Try
            Using cn As New SqlConnection(My.Settings.ixsaVexConnectionString)
                Dim cmd As New SqlCommand(sql, cn)
                For i As Integer = 0 To nameValues.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(nameValues(i)), nameValues(i + 1))
                Next
                Console.WriteLine(sql)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Main.UpdateStatusLog(tag, "Error: " & ex.Message)
        End Try
    End Sub

    Friend Function LocationRow(ByVal locationID As String) As DataRow
        Return FirstRow("SELECT * FROM Location WHERE LocationID = @LocationID", "DSP_Location", "@LocationID", locationID)
    End Function

    ''' <summary>The item fields ShowDisplay and the renderers read from the Campaign row.</summary>
    Friend Sub ReadItem(ByVal row As DataRow, ByRef campaignName As String, ByRef layout As String, ByRef layoutColor As String, ByRef border As Integer,
                        ByRef adType As String, ByRef adType2 As String, ByRef adType3 As String, ByRef adType4 As String,
                        ByRef mediaType As String, ByRef mediaType2 As String, ByRef mediaType3 As String, ByRef mediaType4 As String,
                        ByRef file As String, ByRef file2 As String, ByRef file3 As String, ByRef file4 As String,
                        ByRef colorA As String, ByRef colorB As String, ByRef colorC As String, ByRef colorD As String)
        campaignName = CStr(Field(row, "AdName")) : layout = CStr(Field(row, "Layout", "1AH"))
        layoutColor = CStr(Field(row, "LayoutBGColor", "#000000")) : border = CInt(Field(row, "LayoutBorderThick", 0))
        adType = CStr(Field(row, "AdType")) : adType2 = CStr(Field(row, "AdType2"))
        adType3 = CStr(Field(row, "AdType3")) : adType4 = CStr(Field(row, "AdType4"))
        mediaType = CStr(Field(row, "MediaType")) : mediaType2 = CStr(Field(row, "MediaType2"))
        mediaType3 = CStr(Field(row, "MediaType3")) : mediaType4 = CStr(Field(row, "MediaType4"))
        file = CStr(Field(row, "AdFileName")) : file2 = CStr(Field(row, "AdFileName2"))
        file3 = CStr(Field(row, "AdFileName3")) : file4 = CStr(Field(row, "AdFileName4"))
        colorA = CStr(Field(row, "PanelA_BGColor", "#000000")) : colorB = CStr(Field(row, "PanelB_BGColor", "#000000"))
        colorC = CStr(Field(row, "PanelC_BGColor", "#000000")) : colorD = CStr(Field(row, "PanelD_BGColor", "#000000"))
    End Sub

    Friend Function CampaignRow(ByVal campaignID As Integer) As DataRow
        Return FirstRow("SELECT * FROM Campaign WHERE CampaignID = @CampaignID", "DSP_Campaign", "@CampaignID", campaignID)
    End Function

    ''' <summary>The first row of the players' AdSpread filter (Display2B's ResetAdSpread): this location, ready,
    ''' not yet displayed, this hour's TimeSlot (TimeSlot1 is 0:00-0:59), today's weekday, within its dates.</summary>
    Private Function AdSpreadRow(ByVal columns As String, ByVal locUniqueID As String, ByVal tag As String) As DataRow
        Return FirstRow("SELECT " & columns & " FROM AdSpread WHERE (Displayed = 0) AND (LocUniqueID = @LocUniqueID) AND (TimeSlot" &
            (Now.Hour + 1) & " = 1) AND (" & Now.DayOfWeek.ToString() & " = 1) AND (StartDate <= @Today) AND " &
            "(EndDate >= @Today) AND (ReadyForDisplay = 1) ORDER BY PlayListNumber", tag, "@LocUniqueID", If(locUniqueID, ""), "@Today", Now.Date)
    End Function

    ''' <summary>
    ''' The next item for the location: the first AdSpread row of the filter by PlayListNumber. When every
    ''' row has been displayed, the location's Displayed flags are cleared and the list starts over. A
    ''' duration below 1 (or none yet, with nothing scheduled) is 30 seconds.
    ''' </summary>
    Friend Function NextAdSpread(ByVal locUniqueID As String, ByRef adSpreadID As Integer, ByRef campaignID As Integer, ByRef duration As Integer) As Boolean
        Dim row As DataRow = AdSpreadRow("TOP 1 AdSpreadID, CampaignID, Duration", locUniqueID, "DSP_NextAd")
        If row Is Nothing Then
            ClearAdSpread(locUniqueID, "DSP_NextAd_U")
            row = AdSpreadRow("TOP 1 AdSpreadID, CampaignID, Duration", locUniqueID, "DSP_NextAd")
        End If
        If row IsNot Nothing Then
            adSpreadID = CInt(row("AdSpreadID"))
            campaignID = CInt(row("CampaignID"))
            duration = CInt(Field(row, "Duration", 30))
        End If
        If duration < 1 Then duration = 30
        Return row IsNot Nothing
    End Function

    ''' <summary>Display2B's ResetAdSpread: marks the item displayed and, when no item is left for this hour
    ''' and weekday, clears the location's Displayed flags.</summary>
    Friend Sub MarkAdSpread(ByVal adSpreadID As Integer, ByVal locUniqueID As String, ByVal tag As String)
        Execute("UPDATE AdSpread SET Displayed = 1 WHERE AdSpreadID = @AdSpreadID", tag & "_RAS_T_1", "@AdSpreadID", adSpreadID)
        If AdSpreadRow("AdSpreadID", locUniqueID, tag & "_RAS_R") Is Nothing Then ClearAdSpread(locUniqueID, tag & "_RAS_U")
    End Sub

    Friend Sub ClearAdSpread(ByVal locUniqueID As String, ByVal tag As String)
        Execute("UPDATE AdSpread SET Displayed = 0 WHERE LocUniqueID = @LocUniqueID", tag, "@LocUniqueID", If(locUniqueID, ""))
    End Sub

    Private ReadOnly unlogged As New HashSet(Of Form)

    ''' <summary>A player starts showing an item, which its first EnterDisplayLog logs.</summary>
    Friend Sub ItemStarts(ByVal player As Form)
        unlogged.Add(player)
    End Sub

    ''' <summary>One DisplayLogs row per item shown, dated as Main.UpdateStatusLog dates its Logs row; the
    ''' item's other panels, whose renderers log too, add none.</summary>
    Friend Sub WriteDisplayLog(ByVal player As Form, ByVal locationName As String, ByVal locationID As String, ByVal campaignName As String, ByVal duration As Integer)
        If Not unlogged.Remove(player) Then Exit Sub
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
            Execute("INSERT INTO DisplayLogs (LogDate, LogTime, LocationName, LocationID, CampaignName, Duration) VALUES (@LogDate, @LogTime, @LocationName, @LocationID, @CampaignName, @Duration)",
                "EnterDisplayLog", "@LogDate", Now.Date, "@LogTime", FormatDateTime(Now, DateFormat.LongTime), "@LocationName", If(locationName, ""),
                "@LocationID", If(locationID, ""), "@CampaignName", If(campaignName, ""), "@Duration", duration)
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>The newest HoroscopeData row into one set of sign fields (Display.HoroscopeDataAndLogoTimers.vb's GetHoroscope_X);
    ''' with no row the fields keep their values.</summary>
    Friend Sub LoadHoroscope(ByVal tag As String, ByRef addedOn As String, ByRef aries As String, ByRef taurus As String, ByRef gemini As String,
                             ByRef cancer As String, ByRef leo As String, ByRef virgo As String, ByRef libra As String, ByRef scorpio As String,
                             ByRef sagittarius As String, ByRef capricorn As String, ByRef aquarius As String, ByRef pisces As String)
        Dim r As DataRow = FirstRow("SELECT TOP 1 * FROM HoroscopeData ORDER BY AddedOn DESC", tag)
        If r Is Nothing Then Exit Sub
        addedOn = CStr(Field(r, "AddedOn")) : aries = CStr(Field(r, "Aries")) : taurus = CStr(Field(r, "Taurus"))
        gemini = CStr(Field(r, "Gemini")) : cancer = CStr(Field(r, "Cancer")) : leo = CStr(Field(r, "Leo"))
        virgo = CStr(Field(r, "Virgo")) : libra = CStr(Field(r, "Libra")) : scorpio = CStr(Field(r, "Scorpio"))
        sagittarius = CStr(Field(r, "Sagittarius")) : capricorn = CStr(Field(r, "Capricorn"))
        aquarius = CStr(Field(r, "Aquarius")) : pisces = CStr(Field(r, "Pisces"))
    End Sub
#End Region

#Region "Screen"
    ''' <summary>Puts a player on its monitor (Location.DisplayScreen; the first one when that monitor is missing),
    ''' topmost, and returns that monitor's bounds.</summary>
    Friend Function PlaceOnScreen(ByVal f As Form, ByVal displayScreen As Integer) As Rectangle
        If displayScreen < 0 Or displayScreen > Screen.AllScreens.GetUpperBound(0) Then displayScreen = 0
        Dim b As Rectangle = Screen.AllScreens(displayScreen).Bounds
        f.TopMost = True
        f.StartPosition = FormStartPosition.Manual
        f.Bounds = b
        Return b
    End Function

    ''' <summary>Marks the monitor on and hands the screen timers and the cursor to Main, as the Display2*
    ''' Loads do.</summary>
    Friend Sub MonitorOn(ByVal locationID As String)
        Execute("UPDATE Location SET MonitorState = 1 WHERE LocationID = @LocationID", "Display_Load2", "@LocationID", locationID)
        Main.ScreenOnOffTimer.Enabled = True
        Main.ScreenCheckTimer.Enabled = False
        Main.TurnOFFCursorTimer.Interval = 1000
        Main.TurnOFFCursorTimer.Enabled = True
    End Sub

    ''' <summary>Brings the open clock and banner forms named back above a player that came to the front.</summary>
    Friend Sub RaiseOverlays(ByVal ParamArray names() As String)
        For Each f As Form In Application.OpenForms
            If Array.IndexOf(names, f.Name) >= 0 AndAlso f.Visible Then f.BringToFront()
        Next
    End Sub

    ''' <summary>Display2B's FadeIn/FadeOut: TransitionType 1 switches Opacity at once, 2 steps it over about
    ''' a second. A form fading in is activated too, which raises it over its partner where Opacity shows nothing
    ''' (Mono on X11 without a compositor).</summary>
    Friend Sub Fade(ByVal f As Form, ByVal transitionType As Integer, ByVal fadeIn As Boolean)
        Try
            If fadeIn Then f.Activate()
            If transitionType = 2 Then
                For counter As Integer = 5 To 100 Step 5
                    f.Opacity = If(fadeIn, counter, 105 - counter) / 100
                    f.Refresh()
                    Thread.Sleep(50)
                Next
            End If
            If transitionType = 1 Or transitionType = 2 Then f.Opacity = If(fadeIn, 1, 0)
        Catch ex As Exception
            Main.UpdateStatusLog(f.Name & If(fadeIn, "_FI", "_FO"), "Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Display2B's ShowixsaVexLogo: logo a twelfth of the screen high, its text below, in the top
    ''' left corner on even minutes and the top right on odd ones. Returns the corner.</summary>
    Friend Function PlaceLogo(ByVal logo As PictureBox, ByVal text As PictureBox, ByVal screenWidth As Integer, ByVal screenHeight As Integer) As String
        logo.Visible = True : logo.Enabled = True : text.Visible = True : text.Enabled = True
        logo.Size = New Size(CInt(screenHeight / 12 * 3.13), CInt(screenHeight / 12))
        text.Size = New Size(logo.Width, CInt(logo.Height / 2))
        Dim corner As String = If(Now.Minute Mod 2 = 0, "TL", "TR")
        Dim x As Integer = If(corner = "TL", 25, screenWidth - 25 - logo.Width)
        logo.Location = New Point(x, 25)
        text.Location = New Point(x, CInt(25 + logo.Height * 1.05))
        logo.BringToFront() : text.BringToFront()
        text.Image = My.Resources.ixsaVex_PRO_Text_A
        Return corner
    End Function
#End Region

#Region "Banner and clock"
    ''' <summary>The banner text: the location's custom messages, then the news headlines, newest first,
    ''' each with five spaces either side (Display2B's ShowBanner).</summary>
    Friend Function BannerText(ByVal locationID As String) As String
        Dim text As String = ""
        Try
            Using cn As New SqlConnection(My.Settings.ixsaVexConnectionString)
                Dim da As New SqlDataAdapter("SELECT Message FROM CustomMessage WHERE LocationID = @LocationID", cn)
                da.SelectCommand.Parameters.AddWithValue("@LocationID", locationID)
                Dim dt As New DataTable
                da.Fill(dt)
                Dim da2 As New SqlDataAdapter("SELECT Title FROM NewsItem ORDER BY DateAcquired DESC, NewsItemID", cn)
                da2.Fill(dt)
                For Each r As DataRow In dt.Rows
                    Dim item As String = CStr(Field(r, "Message", Field(r, "Title")))
                    If Len(item) > 0 Then text = text & "     " & item & "     "
                Next
            End Using
        Catch ex As Exception
            Main.UpdateStatusLog("Banner - Get Text", "Error: " & ex.Message)
        End Try
        Return text
    End Function

    ''' <summary>FeedSpeed 50/40/30/20/10 as pixels per 50 ms step, 1 to 5 (DisplayBanner2).</summary>
    Friend Function FeedStep(ByVal feedSpeed As Integer) As Integer
        If feedSpeed >= 10 And feedSpeed <= 50 And feedSpeed Mod 10 = 0 Then Return 6 - feedSpeed \ 10
        Return feedSpeed
    End Function

    ''' <summary>Sets the banner label's text, font (S/M/L of a tenth of the screen height) and colour, as
    ''' DisplayBanner2's ShowBanner does, and returns the text's measured size.</summary>
    Friend Function DressBanner(ByVal lbl As Label, ByVal text As String, ByVal fontType As String, ByVal styleName As String,
                                ByVal fontSize As String, ByVal textColor As String, ByVal screenHeight As Integer) As SizeF
        Try
            Dim style As FontStyle = FontStyle.Regular
            [Enum].TryParse(styleName, style)
            Dim factor As Double = If(fontSize = "S", 0.3, If(fontSize = "L", 0.55, 0.45))
            Dim f As New Font(If(fontType, "Arial Narrow"), CSng(screenHeight * 0.1 * factor), style, GraphicsUnit.Point)
            lbl.AutoSize = True
            lbl.Text = text
            lbl.Font = f
            lbl.ForeColor = ColorTranslator.FromHtml(textColor)
            Using g As Graphics = lbl.CreateGraphics()
                Return g.MeasureString(text, f)
            End Using
        Catch ex As Exception
            Main.UpdateStatusLog("Banner - Build", "Error: " & ex.Message)
        End Try
        Return SizeF.Empty
    End Function

    ''' <summary>Display2's ShowTime for another clock label: size S/M/L, corner TL/TR/BL/BR, 12H or 24H.</summary>
    Friend Sub ShowClock(ByVal lbl As Label, ByVal timeStyle As String, ByVal timeSize As String, ByVal position As String, ByVal fontName As String,
                         ByVal backColor As String, ByVal textColor As String, ByVal screenWidth As Integer, ByVal screenHeight As Integer)
        Try
            Dim h As Double = screenHeight * 0.1 * If(timeSize = "S", 0.25, If(timeSize = "L", 0.5, 0.33))
            lbl.Font = New Font(fontName, CSng(h), FontStyle.Bold, GraphicsUnit.Point)
            lbl.Size = New Size(CInt(h * If(timeStyle = "12H", 7, 5)), CInt(h * 1.75))
            Dim x As Integer = If(position = "TL" Or position = "BL", 25, CInt(screenWidth - 25 - lbl.Width * 1.05))
            Dim y As Integer = If(position = "TL" Or position = "TR", 25, CInt(screenHeight - 25 - lbl.Height * 1.25))
            lbl.Location = New Point(x, y)
            lbl.BackColor = ColorTranslator.FromHtml(backColor)
            lbl.ForeColor = ColorTranslator.FromHtml(textColor)
            lbl.Text = If(timeStyle = "12H", Now.ToString("h:mm tt", CultureInfo.InvariantCulture), Now.Hour & ":" & Now.ToString("mm"))
            lbl.Visible = True
            lbl.BringToFront()
        Catch ex As Exception
            Main.UpdateStatusLog("ShowTime", "Error: " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Layout and renderers"
    ''' <summary>
    ''' Lays panels A-D out for a Campaign.Layout code ("1AH" … "4BV"): the first digit is the number of
    ''' panels; they share the area equally, side by side, or top to bottom for a code ending in V. Each
    ''' outer panel takes the layout colour, its inner panel the panel's colour inside the border. Returns the
    ''' number of panels.
    ''' </summary>
    Friend Function LayoutPanels(ByVal layout As String, ByVal area As Rectangle, ByVal border As Integer, ByVal layoutColor As String,
                                 ByVal outer() As Panel, ByVal inner() As Panel, ByVal colors() As String) As Integer
        Dim n As Integer = CInt(Val(Left(If(layout, ""), 1)))
        If n < 1 Or n > 4 Then n = 1
        Dim rows As Boolean = UCase(Right(If(layout, ""), 1)) = "V"
        For i As Integer = 0 To 3
            outer(i).Visible = i < n
            If i < n Then
                Dim r As Rectangle
                If rows Then
                    r = New Rectangle(area.X, area.Y + area.Height * i \ n, area.Width, area.Height * (i + 1) \ n - area.Height * i \ n)
                Else
                    r = New Rectangle(area.X + area.Width * i \ n, area.Y, area.Width * (i + 1) \ n - area.Width * i \ n, area.Height)
                End If
                outer(i).Dock = DockStyle.None
                outer(i).Bounds = r
                outer(i).BackColor = ToColor(layoutColor)
                inner(i).Dock = DockStyle.None
                inner(i).Bounds = New Rectangle(border, border, Math.Max(1, r.Width - 2 * border), Math.Max(1, r.Height - 2 * border))
                inner(i).BackColor = ToColor(colors(i))
                inner(i).Visible = True
            End If
        Next
        Return n
    End Function

    Private Function ToColor(ByVal html As String) As Color
        Try
            Return ColorTranslator.FromHtml(If(Len(html) > 0, html, "#000000"))
        Catch ex As Exception
            Return Color.Black
        End Try
    End Function

    ''' <summary>Hides what the last item showed in the panels and clears its pictures, so an item whose picture
    ''' fails to load shows none.</summary>
    Friend Sub HideContent(ByVal inner() As Panel)
        For Each p As Panel In inner
            For Each c As Control In p.Controls
                c.Hide()
                If TypeOf c Is PictureBox Then CType(c, PictureBox).Image = Nothing
            Next
        Next
    End Sub

    ''' <summary>The "No Content available for display" label, centred on its parent.</summary>
    Friend Sub ShowNoContent(ByVal lbl As Label)
        lbl.Anchor = AnchorStyles.None
        lbl.Location = New Point(Math.Max(0, (lbl.Parent.ClientSize.Width - lbl.Width) \ 2), Math.Max(0, (lbl.Parent.ClientSize.Height - lbl.Height) \ 2))
        lbl.Visible = True
        lbl.BringToFront()
    End Sub

    ''' <summary>What a Custom file is, by its extension, as the content wizard copies it: Picture, SWF or
    ''' Video.</summary>
    Friend Function CustomKind(ByVal fileName As String) As String
        Select Case LCase(IO.Path.GetExtension(If(fileName, "")))
            Case ".swf" : Return "SWF"
            Case ".gif", ".jpg", ".jpeg", ".png", ".bmp" : Return "Picture"
            Case Else : Return "Video"
        End Select
    End Function

    ''' <summary>A picture from a path built with "\" (Image.FromFile goes round MONO_IOMAP; File does not),
    ''' without keeping the file open.</summary>
    Friend Function LoadImage(ByVal path As String) As Image
        Using ms As New IO.MemoryStream(IO.File.ReadAllBytes(path))
            Return New Bitmap(Image.FromStream(ms))
        End Using
    End Function

    Private Sub Fill(ByVal c As Control)
        c.Dock = DockStyle.Fill
        c.Show()
        c.BringToFront()
    End Sub

    ''' <summary>
    ''' Plays panel n (1-4) of a campaign row in that panel's controls, for the item types the player has no
    ''' renderer of its own for: Custom (picture, SWF or video from Manager\CustomAds), URL, Template, News
    ''' and Weather. The fields read are those of the players' own renderers.
    ''' </summary>
    Friend Sub ShowItem(ByVal adType As String, ByVal n As Integer, ByVal row As DataRow, ByVal flash As AxShockwaveFlash,
                        ByVal pb As PictureBox, ByVal wmp As AxWindowsMediaPlayer, ByVal web As WebBrowser, ByVal mapPath As String)
        Dim s As String = If(n = 1, "", CStr(n))
        Dim file As String = CStr(Field(row, "AdFileName" & s))
        Dim bg As String = CStr(Field(row, "Panel" & Chr(64 + n) & "_BGColor", "#000000"))
        Try
            Select Case adType
                Case "Custom"
                    Dim path As String = mapPath & "\Manager\CustomAds\" & file
                    Select Case CustomKind(file)
                        Case "Picture"
                            Fill(pb)
                            pb.BackColor = ToColor(bg)
                            pb.SizeMode = PictureBoxSizeMode.StretchImage
                            pb.Image = LoadImage(path)
                        Case "SWF"
                            Fill(flash)
                            flash.BGColor = bg
                            flash.Stop()
                            flash.Movie = path
                            flash.Play()
                        Case Else
                            Fill(wmp)
                            wmp.uiMode = "none"
                            wmp.stretchToFit = True
                            wmp.URL = path
                            wmp.Ctlcontrols.play()
                    End Select
                Case "URL"
                    Fill(web)
                    web.ScrollBarsEnabled = False
                    If Len(file) > 0 And file <> "about:blank" Then
                        If Not (file.StartsWith("http://") Or file.StartsWith("https://")) Then file = "http://" & file
                        web.Navigate(New Uri(file))
                    End If
                Case "Template"
                    ShowTemplate(flash, row, n, bg, mapPath)
                Case "News"
                    ShowNews(flash, row, n, bg, mapPath)
                Case "Weather"
                    ShowWeather(flash, row, n, bg, mapPath)
            End Select
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Main.UpdateStatusLog("DSP_" & adType & "_" & n, "Error: " & ex.Message)
        End Try
    End Sub

    Private Sub StartMovie(ByVal flash As AxShockwaveFlash, ByVal movie As String, ByVal bg As String)
        Fill(flash)
        flash.BGColor = bg
        flash.Stop()
        flash.Movie = movie
    End Sub

    ''' <summary>The panel's audio file under Manager\Audio, or "" when the item has none.</summary>
    Private Function AudioFile(ByVal row As DataRow, ByVal n As Integer, ByVal mapPath As String) As String
        Dim name As String = CStr(Field(row, "Audio" & n))
        Return If(Len(name) > 3, mapPath & "\Manager\Audio\" & name, "")
    End Function

    ''' <summary>Display2's ShowFlash2 for any panel: the template's variables from the panel's columns
    ''' (BusinessName2, Add2_1, Desc2_1 … for panel B).</summary>
    Private Sub ShowTemplate(ByVal flash As AxShockwaveFlash, ByVal row As DataRow, ByVal n As Integer, ByVal bg As String, ByVal mapPath As String)
        Dim s As String = If(n = 1, "", CStr(n))
        Dim k As String = If(n = 1, "", n & "_")
        Dim images As String = mapPath & "\Manager\Images\"
        StartMovie(flash, mapPath & "\Manager\Flash\" & CStr(Field(row, "AdFileName" & s)), bg)
        For Each name As String In New String() {"BusinessName", "Email", "City", "State", "Zip", "Phone", "Website", "PageTitle"}
            flash.SetVariable(name, CStr(Field(row, name & s)))
        Next
        flash.SetVariable("Address", CStr(Field(row, If(n = 1, "Add1", "Add" & n & "_1"))))
        flash.SetVariable("Address2", CStr(Field(row, If(n = 1, "Add2", "Add" & n & "_2"))))
        flash.SetVariable("Logo", images & CStr(Field(row, "Logo" & s)))
        flash.SetVariable("Image", images & CStr(Field(row, "Graphic" & s)))
        For i As Integer = 1 To 3
            flash.SetVariable("Description" & i, CStr(Field(row, If(n = 1, If(i = 1, "Description", "Description" & i), "Description" & k & i))))
        Next
        For i As Integer = 1 To 10
            flash.SetVariable("Desc" & i, CStr(Field(row, "Desc" & k & i)))
            flash.SetVariable("Price" & i, CStr(Field(row, "Price" & k & i)))
            flash.SetVariable("Product" & i, CStr(Field(row, "Product" & k & i)))
            flash.SetVariable("Image" & i, images & CStr(Field(row, "Image" & k & i)))
        Next
        flash.SetVariable("Audio1", AudioFile(row, n, mapPath))
        flash.Play()
    End Sub

    ''' <summary>Display2A's ShowNews1 for any panel: a random NewsData story of the panel's category (with
    ''' an image when NewsWithImageN), in the P, V or H movie by its ImageType.</summary>
    Private Sub ShowNews(ByVal flash As AxShockwaveFlash, ByVal row As DataRow, ByVal n As Integer, ByVal bg As String, ByVal mapPath As String)
        Dim sql As String = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
        If CBool(Field(row, "NewsWithImage" & n, False)) Then sql = sql & " AND Len(Image) > 9"
        Dim story As DataRow = Nothing
        Try
            Using cn As New SqlConnection(My.Settings.ixsaVexConnectionString)
                Dim da As New SqlDataAdapter(sql, cn)
                da.SelectCommand.Parameters.AddWithValue("@Category", CStr(Field(row, "NewsCategory" & n, "Top Stories")))
                Dim dt As New DataTable
                da.Fill(dt)
                If dt.Rows.Count > 0 Then story = dt.Rows(New Random().Next(0, dt.Rows.Count))
            End Using
        Catch ex As Exception
            Main.UpdateStatusLog("GetNews_" & Chr(64 + n), "Error: " & ex.Message)
        End Try
        Dim image As String = CStr(Field(story, "Image"))
        Dim kind As String = If(Len(image) > 9, CStr(Field(story, "ImageType")), "P")
        Dim movie As String = CStr(Field(row, "AdFileName" & If(n = 1, "", CStr(n))))
        If kind = "P" Or kind = "V" Or kind = "H" Then
            For Each other As String In New String() {"P", "V", "H"}
                movie = Replace(movie, other & ".swf", kind & ".swf")
            Next
        End If
        Dim language As String = CStr(Field(row, "Language" & n, "EN"))
        StartMovie(flash, mapPath & "\Manager\Flash\" & movie, bg)
        flash.SetVariable("News", If(language = "FR", "NOUVELLES", If(language = "SP", "NOTICIAS", "NEWS")))
        flash.SetVariable("PageTitle", CStr(Field(story, "Title")))
        flash.SetVariable("NewsBody", CStr(Field(story, "Description")))
        flash.SetVariable("Image1", image)
        flash.SetVariable("Audio1", AudioFile(row, n, mapPath))
        flash.Play()
    End Sub

    ''' <summary>Display2's ShowWeatherN for any panel: the WeatherData row of the panel's zip code as today's
    ''' conditions (1Day), the three-hourly forecast (3Hours) or seven days (7Days), in °F or °C by the
    ''' WeatherType's last letter.</summary>
    Private Sub ShowWeather(ByVal flash As AxShockwaveFlash, ByVal row As DataRow, ByVal n As Integer, ByVal bg As String, ByVal mapPath As String)
        Dim w As DataRow = FirstRow("SELECT * FROM WeatherData WHERE Zip = @Zip", "GetWeather_" & Chr(64 + n), "@Zip", CStr(Field(row, "WeatherZipCode" & n)))
        Dim type As String = CStr(Field(row, "WeatherType" & n, "1DayF"))
        Dim unit As String = Right(type, 1)
        Dim icons As String = mapPath & "\Manager\WxIcons\"
        Dim deg As String = Chr(176)
        StartMovie(flash, mapPath & "\Manager\Flash\" & CStr(Field(row, "AdFileName" & If(n = 1, "", CStr(n)))), bg)
        If type.StartsWith("1Day") Then
            flash.SetVariable("PageTitle", "Current Conditions")
            flash.SetVariable("ALine1", Field(w, "Temp" & unit) & deg)
            flash.SetVariable("ALine2", Field(w, "ForecastHi" & unit & "1") & deg)
            flash.SetVariable("ALine3", Field(w, "ForecastLo" & unit & "1") & deg)
            flash.SetVariable("ALine4", CStr(Field(w, "WindSpeedMPH")))
            flash.SetVariable("ALine5", CStr(Field(w, "RelativeHumidity")))
            flash.SetVariable("ALine6", Replace(CStr(Field(w, "Wx")), "Isolated ", ""))
            flash.SetVariable("Image1", icons & Replace(CStr(Field(w, "ForecastIcon1")), ".gif", ".png"))
        Else
            Dim hours As Boolean = type.StartsWith("3Hours")
            flash.SetVariable("PageTitle", If(hours, "Short Term Forecast", "Weekly Forecast"))
            For i As Integer = 1 To 7
                Dim line As String = Chr(64 + i) & "Line"
                If hours Then
                    flash.SetVariable(line & "1", UCase(CStr(Field(w, "Day" & i))))
                    flash.SetVariable(line & "2", CStr(Field(w, "Wx" & i)))
                    flash.SetVariable(line & "3", Field(w, "Temp" & unit & i) & deg)
                    flash.SetVariable(line & "4", CStr(Field(w, "Time" & i)))
                    flash.SetVariable("Image" & i, icons & Replace(CStr(Field(w, "Icon" & i)), ".gif", ".png"))
                Else
                    flash.SetVariable(line & "1", CStr(Field(w, "ForecastDay" & i)))
                    flash.SetVariable(line & "2", CStr(Field(w, "ForecastWx" & i)))
                    flash.SetVariable(line & "3", Field(w, "ForecastHi" & unit & i) & deg)
                    flash.SetVariable(line & "4", Field(w, "ForecastLo" & unit & i) & deg)
                    flash.SetVariable("Image" & i, icons & Replace(CStr(Field(w, "ForecastIcon" & i)), ".gif", ".png"))
                End If
            Next
        End If
        flash.SetVariable("Audio1", AudioFile(row, n, mapPath))
        flash.Play()
    End Sub
#End Region

End Module
