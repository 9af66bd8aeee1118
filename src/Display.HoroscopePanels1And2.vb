' Shows horoscope ads in the two Flash players of the display form, one method per panel. Each
' method sizes its player, then reads the Campaign row for xCampaignID into form-level fields such
' as colour, language, horoscope type and audio. It calls GetHoroscope_A or GetHoroscope_B for the
' twelve sign texts, then loads either a single random sign or all twelve lines into the movie.
' Finally it logs the showing and starts DisplayTimer. The campaign read has to come before the
' Flash setup, because the background colour, horoscope type and audio path it sets are used
' there. The two methods mirror each other but also share some fields, such as xPageTitle,
' xCampaignName and xDuration.
Imports System.IO 'Directory
Imports System.IO.File
Imports System.Data.SqlClient 'SQLExpress
Imports System.Management 'ManagementObjectCollection
Imports ThemedWizard.clsThemedWizard 'ThemeManager
Imports System.Xml 'XmlDoc
Imports System.Drawing.Drawing2D 'LinearGradientBrush
Imports System.Data.Odbc
Partial Public Class Display
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills panel A's player (AxShockwaveFlash1) from the campaign record, using the fields with
    ''' suffix 1 or _A.
    ''' </summary>
    Private Sub ShowHoroscope1() 'Called from ShowAdA
        AxShockwaveFlash1.Show()

        ' With fill mode the player docks to the whole panel. Otherwise it is undocked and sized
        ' to xDisplayPanelA_W by xDisplayPanelA_H at the top-left corner.
        If xDisplayFill = True Then
            AxShockwaveFlash1.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash1.Dock = DockStyle.None
            AxShockwaveFlash1.Size = New System.Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
            AxShockwaveFlash1.Location = New System.Drawing.Point(0, 0)
        End If

        'Reinitialize Variables
        Dim cnDataBase As SqlConnection
        Dim strConn As String
        Dim strSQL As String
        Dim daDataAdapter As SqlDataAdapter
        Dim ds As DataSet
        Dim intMaxRows As Integer

        'Open Connection
        strConn = My.Settings.ixsaVexConnectionString
        ' The connection is not opened here. SqlDataAdapter.Fill opens a closed connection itself
        ' and closes it again afterwards.
        cnDataBase = New SqlConnection(strConn)

        Try 'Create SQL request

            'Create new SQL dataset.
            strSQL = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            daDataAdapter = New SqlDataAdapter(strSQL, cnDataBase)
            ' The ID goes in as a parameter, converted to a string with CStr, rather than being
            ' joined into the SQL text.
            daDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            ds = New DataSet
            daDataAdapter.Fill(ds, "daCampaignView")
            intMaxRows = ds.Tables("daCampaignView").Rows.Count

            ' When no row matches, every field below keeps the value it had from an earlier call.
            ' Only the first row is read if several match.
            If intMaxRows > 0 Then

                ' Each column is checked with IsDBNull before assignment, because assigning DBNull
                ' to a String field would throw. Text columns fall back to an empty string.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else : xAdvertiserTitle = ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else : xAdFileName = ds.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                ' AdName feeds both xCampaignName and xAdName. xCampaignName is the value later
                ' passed to EnterDisplayLog.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else : xCampaignName = ds.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else : xAdName = ds.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else : xMediaType = ds.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else : xTemplate = ds.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else : xLayout = ds.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' A null colour falls back to black ("#000000"), which is then assigned to the
                ' player's BGColor.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) Then
                    xPanelA_BGColor = "#000000"
                Else : xPanelA_BGColor = ds.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
                End If

                ' A null language falls back to "EN".
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Language1")) Then
                    xLanguage1 = "EN"
                Else : xLanguage1 = ds.Tables("daCampaignView").Rows(0).Item("Language1")
                End If

                ' A null type falls back to "Random", which selects the single-sign branch below.
                ' Any other stored value selects the twelve-line branch.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("HoroscopeType1")) Then
                    xHoroscopeType1 = "Random"
                Else : xHoroscopeType1 = ds.Tables("daCampaignView").Rows(0).Item("HoroscopeType1")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Audio1")) Then
                    xAudio1 = ""
                Else : xAudio1 = ds.Tables("daCampaignView").Rows(0).Item("Audio1")
                End If

                ' Only names longer than 3 characters get the audio folder prefix. For example,
                ' "a.mp3" becomes xMapPath & "\Manager\Audio\a.mp3", while an empty name stays
                ' empty and the movie receives "".
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

            End If
            cnDataBase.Close()

        Catch ex As Exception
            ' A failed read is logged under DSP_Horoscope1_1 and execution carries on. The Flash
            ' setup then runs with whatever the fields already held.
            cnDataBase.Close()
            Console.WriteLine(ex.Message)
            'TRANSACTION LOG
            xFunctionName = "DSP_Horoscope1_1"
            xValue = "Error: " & ex.Message
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Only the Flash display depends on the ad type. The display log and the timer after this
        ' block run for every ad type.
        If xAdType = "Horoscope" Then
            ' Fills the twelve xAries_A … xPisces_A texts that both branches below pass to the
            ' movie.
            Call GetHoroscope_A()
            'Display the flash
            Try
                Dim xPath As String = xMapPath & "\Manager\Flash\" & xAdFileName
                AxShockwaveFlash1.BGColor = xPanelA_BGColor

                ' The comparison is case-sensitive and exact, so "random" in the database takes
                ' the other branch.
                If xHoroscopeType1 = "Random" Then
                    Dim xHoroscope As String = ""
                    Dim xSignPosition As Integer
                    Dim RanGen As New System.Random
                    ' Next(0, 12) returns 0 through 11, so each of the twelve If lines below
                    ' matches exactly one value. A new Random is created on every call, seeded
                    ' from the clock.
                    xSignPosition = RanGen.Next(0, 12) '0 - 11
                    If xSignPosition = 0 Then xPageTitle = "Aries" : xStarSign_A = "Aries.png" : xHoroscope = xAries_A
                    If xSignPosition = 1 Then xPageTitle = "Taurus" : xStarSign_A = "Taurus.png" : xHoroscope = xTaurus_A
                    If xSignPosition = 2 Then xPageTitle = "Gemini" : xStarSign_A = "Gemini.png" : xHoroscope = xGemini_A
                    If xSignPosition = 3 Then xPageTitle = "Cancer" : xStarSign_A = "Cancer.png" : xHoroscope = xCancer_A
                    If xSignPosition = 4 Then xPageTitle = "Leo" : xStarSign_A = "Leo.png" : xHoroscope = xLeo_A
                    If xSignPosition = 5 Then xPageTitle = "Virgo" : xStarSign_A = "Virgo.png" : xHoroscope = xVirgo_A
                    If xSignPosition = 6 Then xPageTitle = "Libra" : xStarSign_A = "Libra.png" : xHoroscope = xLibra_A
                    If xSignPosition = 7 Then xPageTitle = "Scorpio" : xStarSign_A = "Scorpio.png" : xHoroscope = xScorpio_A
                    If xSignPosition = 8 Then xPageTitle = "Sagittarius" : xStarSign_A = "Sagittarius.png" : xHoroscope = xSagittarius_A
                    If xSignPosition = 9 Then xPageTitle = "Capricorn" : xStarSign_A = "Capricorn.png" : xHoroscope = xCapricorn_A
                    If xSignPosition = 10 Then xPageTitle = "Aquarius" : xStarSign_A = "Aquarius.png" : xHoroscope = xAquarius_A
                    If xSignPosition = 11 Then xPageTitle = "Pisces" : xStarSign_A = "Pisces.png" : xHoroscope = xPisces_A
                    ' Turns the bare icon name into a full path. For example, index 4 gives
                    ' xMapPath & "\Manager\WxIcons\Leo.png".
                    xStarSign_A = xMapPath & "\Manager\WxIcons\" & xStarSign_A
                    Dim TodayDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)
                    ' The movie is stopped before Movie is replaced, and the variables are set
                    ' after the new movie is assigned so they apply to it. Play then starts it.
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xPath
                    AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                    AxShockwaveFlash1.SetVariable("TodayDate", TodayDate)
                    AxShockwaveFlash1.SetVariable("Horoscope", xHoroscope)
                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
                    ' The movie receives five variables here: PageTitle, StarSign, TodayDate (long
                    ' date format), Horoscope (the chosen sign's text) and Audio1.
                    AxShockwaveFlash1.Play()

                Else

                    '*** Horoscope Example ***
                    xAdFileName = "12_Product_1001_Astrology_Purple_FU.swf"
                    ' This branch ignores the AdFileName read from the campaign and always loads
                    ' the fixed astrology movie from the Flash folder.
                    xPath = xMapPath & "\Manager\Flash\" & xAdFileName
                    Dim ForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xPath
                    ' PageTitle and StarSign are not set in this branch. They carry whatever
                    ' xPageTitle and xStarSign_A held from a previous call.
                    AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                    AxShockwaveFlash1.SetVariable("ForDate", ForDate)
                    ' Line1 to Line12 receive the signs in zodiac order, from Aries to Pisces,
                    ' matching indexes 0 to 11 in the random branch.
                    AxShockwaveFlash1.SetVariable("Line1", xAries_A)
                    AxShockwaveFlash1.SetVariable("Line2", xTaurus_A)
                    AxShockwaveFlash1.SetVariable("Line3", xGemini_A)
                    AxShockwaveFlash1.SetVariable("Line4", xCancer_A)
                    AxShockwaveFlash1.SetVariable("Line5", xLeo_A)
                    AxShockwaveFlash1.SetVariable("Line6", xVirgo_A)
                    AxShockwaveFlash1.SetVariable("Line7", xLibra_A)
                    AxShockwaveFlash1.SetVariable("Line8", xScorpio_A)
                    AxShockwaveFlash1.SetVariable("Line9", xSagittarius_A)
                    AxShockwaveFlash1.SetVariable("Line10", xCapricorn_A)
                    AxShockwaveFlash1.SetVariable("Line11", xAquarius_A)
                    AxShockwaveFlash1.SetVariable("Line12", xPisces_A)
                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
                    AxShockwaveFlash1.Play()
                End If

            Catch ex As Exception
                ' Errors while loading or feeding the movie are logged under DSP_Horoscope1_2. The
                ' log and timer steps below still run.
                Console.WriteLine(ex.Message)
                'TRANSACTION LOG
                xFunctionName = "DSP_Horoscope1_2"
                xValue = "Error: " & ex.Message
                Call Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        'Add entry to Log table.
        Call EnterDisplayLog(xCampaignName, xDuration)
        '*** Set and Start Advertisment Timer ***
        DisplayTimer.Interval = (xDuration + 1) * 1000
        ' A display log entry is written first, then the timer is armed with xDuration seconds
        ' plus one. For example, xDuration = 10 gives an Interval of 11000 ms.
        DisplayTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Fills panel B's player (AxShockwaveFlash2) in the same steps as ShowHoroscope1, using fields
    ''' with suffix 2 or _B. It writes the same shared xAdvertiserTitle, xCampaignName, xAdName,
    ''' xMediaType, xTemplate and xLayout fields.
    ''' </summary>
    Private Sub ShowHoroscope2() 'Called from ShowAdB
        AxShockwaveFlash2.Show()

        ' Undocked mode sizes the player to panel B's dimensions, xDisplayPanelB_W by
        ' xDisplayPanelB_H.
        If xDisplayFill = True Then
            AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash2.Dock = DockStyle.None
            AxShockwaveFlash2.Size = New System.Drawing.Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New System.Drawing.Point(0, 0)
        End If

        'Reinitialize Variables
        Dim cnDataBase As SqlConnection
        Dim strConn As String
        Dim strSQL As String
        Dim daDataAdapter As SqlDataAdapter
        Dim ds As DataSet
        Dim intMaxRows As Integer

        'Open Connection
        strConn = My.Settings.ixsaVexConnectionString
        cnDataBase = New SqlConnection(strConn)

        Try 'Create SQL request

            'Create new SQL dataset.
            strSQL = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            daDataAdapter = New SqlDataAdapter(strSQL, cnDataBase)
            ' Looks up the same Campaign table by the same shared xCampaignID as panel A.
            daDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            ds = New DataSet
            daDataAdapter.Fill(ds, "daCampaignView")
            intMaxRows = ds.Tables("daCampaignView").Rows.Count

            ' An empty result leaves every panel B field unchanged from its previous value.
            If intMaxRows > 0 Then

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else : xAdvertiserTitle = ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else : xAdFileName = ds.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else : xCampaignName = ds.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else : xAdName = ds.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else : xMediaType = ds.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else : xTemplate = ds.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else : xLayout = ds.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' Panel B reads its own colour, language, type and audio columns (PanelB_BGColor,
                ' Language2, HoroscopeType2, Audio2), with the same defaults as panel A.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")) Then
                    xPanelB_BGColor = "#000000"
                Else : xPanelB_BGColor = ds.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Language2")) Then
                    xLanguage2 = "EN"
                Else : xLanguage2 = ds.Tables("daCampaignView").Rows(0).Item("Language2")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("HoroscopeType2")) Then
                    xHoroscopeType2 = "Random"
                Else : xHoroscopeType2 = ds.Tables("daCampaignView").Rows(0).Item("HoroscopeType2")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Audio2")) Then
                    xAudio2 = ""
                Else : xAudio2 = ds.Tables("daCampaignView").Rows(0).Item("Audio2")
                End If

                ' Uses the same length test as panel A: only names longer than 3 characters are
                ' expanded to a full path under \Manager\Audio\.
                If Len(xAudio2) > 3 Then xAudio2 = xMapPath & "\Manager\Audio\" & xAudio2

            End If
            cnDataBase.Close()

        Catch ex As Exception
            ' Read errors are logged as DSP_Horoscope2_1, and the method goes on to the display
            ' step.
            cnDataBase.Close()
            Console.WriteLine(ex.Message)
            'TRANSACTION LOG
            xFunctionName = "DSP_Horoscope2_1"
            xValue = "Error: " & ex.Message
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' This branch tests xAdType2, whereas panel A tests xAdType.
        If xAdType2 = "Horoscope" Then
            ' Fills xAries_B … xPisces_B for the two display branches.
            Call GetHoroscope_B()
            'Display the flash
            Try
                ' The movie path is built from xAdFileName2, not from the xAdFileName column read
                ' above.
                Dim xPath As String = xMapPath & "\Manager\Flash\" & xAdFileName2
                AxShockwaveFlash2.BGColor = xPanelB_BGColor

                If xHoroscopeType2 = "Random" Then
                    Dim xHoroscope As String = ""
                    Dim xSignPosition As Integer
                    Dim RanGen As New System.Random
                    ' Draws a sign index from 0 to 11 with a newly seeded Random. Panel B's choice
                    ' is independent of panel A's, although both write xPageTitle.
                    xSignPosition = RanGen.Next(0, 12) '0 - 11
                    If xSignPosition = 0 Then xPageTitle = "Aries" : xStarSign_B = "Aries.png" : xHoroscope = xAries_B
                    If xSignPosition = 1 Then xPageTitle = "Taurus" : xStarSign_B = "Taurus.png" : xHoroscope = xTaurus_B
                    If xSignPosition = 2 Then xPageTitle = "Gemini" : xStarSign_B = "Gemini.png" : xHoroscope = xGemini_B
                    If xSignPosition = 3 Then xPageTitle = "Cancer" : xStarSign_B = "Cancer.png" : xHoroscope = xCancer_B
                    If xSignPosition = 4 Then xPageTitle = "Leo" : xStarSign_B = "Leo.png" : xHoroscope = xLeo_B
                    If xSignPosition = 5 Then xPageTitle = "Virgo" : xStarSign_B = "Virgo.png" : xHoroscope = xVirgo_B
                    If xSignPosition = 6 Then xPageTitle = "Libra" : xStarSign_B = "Libra.png" : xHoroscope = xLibra_B
                    If xSignPosition = 7 Then xPageTitle = "Scorpio" : xStarSign_B = "Scorpio.png" : xHoroscope = xScorpio_B
                    If xSignPosition = 8 Then xPageTitle = "Sagittarius" : xStarSign_B = "Sagittarius.png" : xHoroscope = xSagittarius_B
                    If xSignPosition = 9 Then xPageTitle = "Capricorn" : xStarSign_B = "Capricorn.png" : xHoroscope = xCapricorn_B
                    If xSignPosition = 10 Then xPageTitle = "Aquarius" : xStarSign_B = "Aquarius.png" : xHoroscope = xAquarius_B
                    If xSignPosition = 11 Then xPageTitle = "Pisces" : xStarSign_B = "Pisces.png" : xHoroscope = xPisces_B
                    ' The star sign is stored as a full icon path in xStarSign_B, for example
                    ' xMapPath & "\Manager\WxIcons\Pisces.png" for index 11.
                    xStarSign_B = xMapPath & "\Manager\WxIcons\" & xStarSign_B
                    Dim TodayDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = xPath
                    AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                    AxShockwaveFlash2.SetVariable("TodayDate", TodayDate)
                    AxShockwaveFlash2.SetVariable("Horoscope", xHoroscope)
                    ' Panel B's audio path is passed under the movie variable name Audio1, the
                    ' same name panel A uses.
                    AxShockwaveFlash2.SetVariable("Audio1", xAudio2)
                    AxShockwaveFlash2.Play()

                Else

                    '*** Horoscope Example ***
                    xAdFileName2 = "12_Product_1001_Astrology_Purple_FU.swf"
                    ' Replaces xAdFileName2 with the fixed astrology movie, so later reads of
                    ' xAdFileName2 see this name.
                    xPath = xMapPath & "\Manager\Flash\" & xAdFileName2
                    Dim ForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = xPath
                    AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                    AxShockwaveFlash2.SetVariable("ForDate", ForDate)
                    AxShockwaveFlash2.SetVariable("Line1", xAries_B)
                    AxShockwaveFlash2.SetVariable("Line2", xTaurus_B)
                    AxShockwaveFlash2.SetVariable("Line3", xGemini_B)
                    AxShockwaveFlash2.SetVariable("Line4", xCancer_B)
                    AxShockwaveFlash2.SetVariable("Line5", xLeo_B)
                    AxShockwaveFlash2.SetVariable("Line6", xVirgo_B)
                    AxShockwaveFlash2.SetVariable("Line7", xLibra_B)
                    AxShockwaveFlash2.SetVariable("Line8", xScorpio_B)
                    AxShockwaveFlash2.SetVariable("Line9", xSagittarius_B)
                    AxShockwaveFlash2.SetVariable("Line10", xCapricorn_B)
                    AxShockwaveFlash2.SetVariable("Line11", xAquarius_B)
                    AxShockwaveFlash2.SetVariable("Line12", xPisces_B)
                    ' The same twelve-line layout as panel A, filled from the _B texts with audio
                    ' from xAudio2.
                    AxShockwaveFlash2.SetVariable("Audio1", xAudio2)
                    AxShockwaveFlash2.Play()
                End If

            Catch ex As Exception
                ' Display errors for panel B are logged as DSP_Horoscope2_2.
                Console.WriteLine(ex.Message)
                'TRANSACTION LOG
                xFunctionName = "DSP_Horoscope2_2"
                xValue = "Error: " & ex.Message
                Call Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        'Add entry to Log table.
        Call EnterDisplayLog(xCampaignName, xDuration)
        '*** Set and Start Advertisment Timer ***
        DisplayTimer.Interval = (xDuration + 1) * 1000
        ' The display log and timer both use the shared xCampaignName and xDuration, the same
        ' DisplayTimer that ShowHoroscope1 arms. For example, xDuration = 5 gives a 6000 ms
        ' interval.
        DisplayTimer.Enabled = True

    End Sub

End Class
