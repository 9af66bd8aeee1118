' Two parallel routines fill Flash panels one and two with a horoscope display driven by the
' current campaign record. Each routine sizes and shows its control, then reads the Campaign row
' for xCampaignID into form-level fields. It stops there unless that panel's ad type is
' "Horoscope". Otherwise it calls the matching GetHoroscope loader and either plays a fixed movie
' carrying all twelve sign texts, or picks one sign at random and plays the campaign's own movie
' with just that text. The panels share xPageTitle and the campaign fields but keep separate
' colour, audio, sign-icon and per-sign text fields suffixed A and B.
Imports System.Data.SqlClient
Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives panel one in this order: layout, campaign load, ad-type gate, horoscope load, then
    ''' playback; each later stage reads fields that an earlier stage wrote.
    ''' </summary>
    Private Sub ShowHoroscope1()

        AxShockwaveFlash1.Show()

        ' With fill on, the control docks to its parent and the stored panel size is ignored;
        ' otherwise docking is cleared first so the explicit Size and top-left Location take
        ' effect.
        If xDisplayFill = True Then
            Me.AxShockwaveFlash1.Dock = DockStyle.Fill
        Else
            Me.AxShockwaveFlash1.Dock = DockStyle.None
            AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
            AxShockwaveFlash1.Location = New Point(0, 0)
        End If

        ' The connection is never opened here; SqlDataAdapter.Fill opens it for the query and
        ' returns it to its prior closed state, so the Close calls below only make sure it ends
        ' closed.
        Dim sConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim connection As New SqlClient.SqlConnection(sConnectionString)
        Dim taView As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim mySqlView As String
        Dim myRowCount As Integer

        Try

            'Get main Content View Details
            mySqlView = "SELECT * FROM Campaign WHERE CampaignID = '" & xCampaignID & "'"
            ' The query text is built inline from xCampaignID, so the filter matches whatever
            ' string that field holds when this runs.
            taView = New SqlClient.SqlDataAdapter(mySqlView, connection)
            ds = New DataSet()
            taView.Fill(ds, "daCampaignView")

            ' If no row matches, every campaign field keeps its value from an earlier call; if
            ' several rows match, only the first is read.
            myRowCount = ds.Tables("daCampaignView").Rows.Count

            If myRowCount > 0 Then

                ' Each column follows the same pattern, where DBNull becomes a default and
                ' anything else is assigned to the field; text fields default to empty, colour to
                ' "#000000", language to "EN" and horoscope type to "Random".
                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle"))) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdFileName"))) Then
                    xAdFileName = ""
                Else
                    xAdFileName = ds.Tables("daCampaignView").Rows(0)("AdFileName")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName"))) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daCampaignView").Rows(0)("AdName")
                End If

                ' xCampaignName and xAdName are both taken from the AdName column, so they end up
                ' equal after a successful load.
                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName"))) Then
                    xAdName = ""
                Else
                    xAdName = ds.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("MediaType"))) Then
                    xMediaType = ""
                Else
                    xMediaType = ds.Tables("daCampaignView").Rows(0)("MediaType")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("Template"))) Then
                    xTemplate = ""
                Else
                    xTemplate = ds.Tables("daCampaignView").Rows(0)("Template")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("Layout"))) Then
                    xLayout = ""
                Else
                    xLayout = ds.Tables("daCampaignView").Rows(0)("Layout")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("PanelA_BGColor"))) Then
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = ds.Tables("daCampaignView").Rows(0)("PanelA_BGColor")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("Language1"))) Then
                    xLanguage1 = "EN"
                Else
                    xLanguage1 = ds.Tables("daCampaignView").Rows(0)("Language1")
                End If

                ' This value picks the playback branch further down: only the exact string
                ' "Random" gives a single random sign, and any other value gives the fixed
                ' twelve-line movie.
                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("HoroscopeType1"))) Then
                    xHoroscopeType1 = "Random"
                Else
                    xHoroscopeType1 = ds.Tables("daCampaignView").Rows(0)("HoroscopeType1")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("Audio1"))) Then
                    xAudio1 = ""
                Else
                    xAudio1 = ds.Tables("daCampaignView").Rows(0)("Audio1")
                End If

                ' xAudio1 is reassigned from the row just above, so the folder prefix is added
                ' once per load. An empty Audio1 stays empty.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

            End If

            ' Reached only when the load succeeded; the Catch below closes the connection on the
            ' failure path.
            connection.Close()

        Catch ex As Exception
            ' A failed load is logged and swallowed, so execution continues to the ad-type check
            ' with whatever campaign fields were set before the failure.
            connection.Close()
            Console.WriteLine(ex.Message)

            xFunctionName = "DSP_Horoscope1_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Any xAdType other than "Horoscope" ends the routine here, after the control has already
        ' been shown and sized and the campaign fields loaded.
        If xAdType = "Horoscope" Then
        Else
            Exit Sub
        End If

        ' Must precede both playback branches, which read the twelve per-sign _A text fields that
        ' this method does not assign itself.
        Call GetHoroscope_A()

        Try
            Dim Flash_MovieName As String

            ' Path is the map root plus the Flash folder plus the campaign's AdFileName; this is
            ' the movie the random branch plays, while the fixed branch replaces it.
            Flash_MovieName = xMapPath & "\Manager\Flash\" & xAdFileName
            ' Set before the movie loads; a null PanelA_BGColor column gives "#000000" here.
            AxShockwaveFlash1.BGColor = xPanelA_BGColor

            If xHoroscopeType1 = "Random" Then
            Else

                ' The fixed branch ignores the campaign's AdFileName and always loads this named
                ' movie from the same Flash folder; it also overwrites xAdFileName, which keeps
                ' this name until the next campaign load.
                xAdFileName = "12_Product_1001_Astrology_Purple_FU.swf"
                Flash_MovieName = xMapPath & "\Manager\Flash\" & xAdFileName

                Dim ForDate As String

                ' The fixed movie receives the date as ForDate, while the random branch uses the
                ' name TodayDate; both are today's date in long format with no time.
                ForDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                ' The movie is stopped before Movie is reassigned and the variables are set after
                ' it, so the newly loaded movie receives them; the Exit Sub below keeps the random
                ' code from running for this type.
                AxShockwaveFlash1.Stop()
                AxShockwaveFlash1.Movie = Flash_MovieName
                ' This branch assigns neither xPageTitle nor xStarSign_A, so it sends the values
                ' these fields already hold from earlier code.
                AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                AxShockwaveFlash1.SetVariable("ForDate", ForDate)

                ' Line1 to Line12 follow zodiac order from Aries to Pisces, with one sign text per
                ' variable.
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
                Exit Sub

            End If

            Dim Horoscope As String = ""
            Dim rand As Random = New Random()
            ' Random.Next(0, 12) excludes its upper bound, so iRand runs from 0 to 11 and exactly
            ' one of the twelve blocks below matches.
            Dim iRand As Integer = rand.Next(0, 12)
            Dim TodayDate As String

            ' Each block sets the title, the icon file name and the sign text for one value; for
            ' example, iRand 4 gives "Leo", "Leo.png" and xLeo_A.
            If iRand = 0 Then
                xPageTitle = "Aries"
                xStarSign_A = "Aries.png"
                Horoscope = xAries_A
            End If

            If iRand = 1 Then
                xPageTitle = "Taurus"
                xStarSign_A = "Taurus.png"
                Horoscope = xTaurus_A
            End If

            If iRand = 2 Then
                xPageTitle = "Gemini"
                xStarSign_A = "Gemini.png"
                Horoscope = xGemini_A
            End If

            If iRand = 3 Then
                xPageTitle = "Cancer"
                xStarSign_A = "Cancer.png"
                Horoscope = xCancer_A
            End If

            If iRand = 4 Then
                xPageTitle = "Leo"
                xStarSign_A = "Leo.png"
                Horoscope = xLeo_A
            End If

            If iRand = 5 Then
                xPageTitle = "Virgo"
                xStarSign_A = "Virgo.png"
                Horoscope = xVirgo_A
            End If

            If iRand = 6 Then
                xPageTitle = "Libra"
                xStarSign_A = "Libra.png"
                Horoscope = xLibra_A
            End If

            If iRand = 7 Then
                xPageTitle = "Scorpio"
                xStarSign_A = "Scorpio.png"
                Horoscope = xScorpio_A
            End If

            If iRand = 8 Then
                xPageTitle = "Sagittarius"
                xStarSign_A = "Sagittarius.png"
                Horoscope = xSagittarius_A
            End If

            If iRand = 9 Then
                xPageTitle = "Capricorn"
                xStarSign_A = "Capricorn.png"
                Horoscope = xCapricorn_A
            End If

            If iRand = 10 Then
                xPageTitle = "Aquarius"
                xStarSign_A = "Aquarius.png"
                Horoscope = xAquarius_A
            End If

            If iRand = 11 Then
                xPageTitle = "Pisces"
                xStarSign_A = "Pisces.png"
                Horoscope = xPisces_A
            End If

            ' The bare icon name becomes a full path under WxIcons, so "Leo.png" becomes xMapPath
            ' & "\Manager\WxIcons\Leo.png"; the prefix is added only once per call because a block
            ' above has just reset the field to a bare name.
            xStarSign_A = xMapPath & "\Manager\WxIcons\" & xStarSign_A
            TodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)

            AxShockwaveFlash1.Stop()
            AxShockwaveFlash1.Movie = Flash_MovieName
            AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
            AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
            AxShockwaveFlash1.SetVariable("TodayDate", TodayDate)
            AxShockwaveFlash1.SetVariable("Horoscope", Horoscope)
            ' Audio1 carries the prefixed path from the load step, or an empty string when the
            ' column was null or empty.
            AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
            AxShockwaveFlash1.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)

            ' Playback errors are tagged DSP_Horoscope1_2, apart from the DSP_Horoscope1_1 tag
            ' used for the campaign load.
            xFunctionName = "DSP_Horoscope1_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of ShowHoroscope1 for panel two, using the B-suffixed size, colour, language,
    ''' horoscope type, audio, icon and sign fields, with xAdType2 for the gate and GetHoroscope_B
    ''' for the sign texts.
    ''' </summary>
    Private Sub ShowHoroscope2()

        AxShockwaveFlash2.Show()

        If xDisplayFill = True Then
            Me.AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            Me.AxShockwaveFlash2.Dock = DockStyle.None
            AxShockwaveFlash2.Size = New Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New Point(0, 0)
        End If

        Dim sConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim connection As New SqlClient.SqlConnection(sConnectionString)
        Dim taView As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim mySqlView As String
        Dim myRowCount As Integer

        Try

            'Get main Content View Details
            mySqlView = "SELECT * FROM Campaign WHERE CampaignID = '" & xCampaignID & "'"
            taView = New SqlClient.SqlDataAdapter(mySqlView, connection)
            ds = New DataSet()
            taView.Fill(ds, "daCampaignView")

            myRowCount = ds.Tables("daCampaignView").Rows.Count

            If myRowCount > 0 Then

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle"))) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdFileName"))) Then
                    xAdFileName = ""
                Else
                    xAdFileName = ds.Tables("daCampaignView").Rows(0)("AdFileName")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName"))) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName"))) Then
                    xAdName = ""
                Else
                    xAdName = ds.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("MediaType"))) Then
                    xMediaType = ""
                Else
                    xMediaType = ds.Tables("daCampaignView").Rows(0)("MediaType")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("Template"))) Then
                    xTemplate = ""
                Else
                    xTemplate = ds.Tables("daCampaignView").Rows(0)("Template")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("Layout"))) Then
                    xLayout = ""
                Else
                    xLayout = ds.Tables("daCampaignView").Rows(0)("Layout")
                End If

                ' Panel two reads its own PanelB_BGColor, Language2, HoroscopeType2 and Audio2
                ' columns from the same Campaign row, but still writes the shared campaign fields
                ' above.
                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("PanelB_BGColor"))) Then
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = ds.Tables("daCampaignView").Rows(0)("PanelB_BGColor")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("Language2"))) Then
                    xLanguage2 = "EN"
                Else
                    xLanguage2 = ds.Tables("daCampaignView").Rows(0)("Language2")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("HoroscopeType2"))) Then
                    xHoroscopeType2 = "Random"
                Else
                    xHoroscopeType2 = ds.Tables("daCampaignView").Rows(0)("HoroscopeType2")
                End If

                If (IsDBNull(ds.Tables("daCampaignView").Rows(0)("Audio2"))) Then
                    xAudio2 = ""
                Else
                    xAudio2 = ds.Tables("daCampaignView").Rows(0)("Audio2")
                End If

                ' Only values longer than three characters get the audio folder prefix: "x.mp3"
                ' (five characters) becomes xMapPath & "\Manager\Audio\x.mp3", while an empty or
                ' three-character value is passed on unchanged.
                If Len(xAudio2) > 3 Then xAudio2 = xMapPath & "\Manager\Audio\" & xAudio2

            End If

            connection.Close()

        Catch ex As Exception
            connection.Close()
            Console.WriteLine(ex.Message)

            ' Load errors for this panel are tagged DSP_Horoscope2_1, so the log tells them apart
            ' from panel one.
            xFunctionName = "DSP_Horoscope2_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Gated on xAdType2 rather than xAdType, so each panel decides separately whether to show
        ' a horoscope.
        If xAdType2 = "Horoscope" Then
        Else
            Exit Sub
        End If

        Call GetHoroscope_B()

        Try
            Dim Flash_MovieName As String

            ' Unlike panel one, the movie name comes from xAdFileName2, not from the xAdFileName
            ' the query above just set.
            Flash_MovieName = xMapPath & "\Manager\Flash\" & xAdFileName2
            AxShockwaveFlash2.BGColor = xPanelB_BGColor

            If xHoroscopeType2 = "Random" Then
            Else
                ' This replaces xAdFileName2 itself, so the field still holds the fixed movie name
                ' after this call.
                xAdFileName2 = "12_Product_1001_Astrology_Purple_FU.swf"
                Flash_MovieName = xMapPath & "\Manager\Flash\" & xAdFileName2

                Dim ForDate As String

                ForDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                AxShockwaveFlash2.Stop()
                AxShockwaveFlash2.Movie = Flash_MovieName
                ' xPageTitle is the field shared with panel one, so the title sent here is
                ' whichever value either panel last assigned.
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
                ' Panel two's audio is sent under the variable name Audio1, the same name the
                ' panel one movie receives.
                AxShockwaveFlash2.SetVariable("Audio1", xAudio2)

                AxShockwaveFlash2.Play()
                Exit Sub
            End If

            Dim Horoscope As String = ""
            Dim rand As Random = New Random()
            ' Same 0 to 11 draw as panel one, selecting exactly one of the twelve blocks below.
            Dim iRand As Integer = rand.Next(0, 12)
            Dim TodayDate As String

            If iRand = 0 Then
                xPageTitle = "Aries"
                xStarSign_B = "Aries.png"
                Horoscope = xAries_B
            End If

            If iRand = 1 Then
                xPageTitle = "Taurus"
                xStarSign_B = "Taurus.png"
                Horoscope = xTaurus_B
            End If

            If iRand = 2 Then
                xPageTitle = "Gemini"
                xStarSign_B = "Gemini.png"
                Horoscope = xGemini_B
            End If

            If iRand = 3 Then
                xPageTitle = "Cancer"
                xStarSign_B = "Cancer.png"
                Horoscope = xCancer_B
            End If

            If iRand = 4 Then
                xPageTitle = "Leo"
                xStarSign_B = "Leo.png"
                Horoscope = xLeo_B
            End If

            If iRand = 5 Then
                xPageTitle = "Virgo"
                xStarSign_B = "Virgo.png"
                Horoscope = xVirgo_B
            End If

            If iRand = 6 Then
                xPageTitle = "Libra"
                xStarSign_B = "Libra.png"
                Horoscope = xLibra_B
            End If

            If iRand = 7 Then
                xPageTitle = "Scorpio"
                xStarSign_B = "Scorpio.png"
                Horoscope = xScorpio_B
            End If

            If iRand = 8 Then
                xPageTitle = "Sagittarius"
                xStarSign_B = "Sagittarius.png"
                Horoscope = xSagittarius_B
            End If

            If iRand = 9 Then
                xPageTitle = "Capricorn"
                xStarSign_B = "Capricorn.png"
                Horoscope = xCapricorn_B
            End If

            If iRand = 10 Then
                xPageTitle = "Aquarius"
                xStarSign_B = "Aquarius.png"
                Horoscope = xAquarius_B
            End If

            If iRand = 11 Then
                xPageTitle = "Pisces"
                xStarSign_B = "Pisces.png"
                Horoscope = xPisces_B
            End If

            ' Same WxIcons prefix as panel one, applied to xStarSign_B.
            xStarSign_B = xMapPath & "\Manager\WxIcons\" & xStarSign_B
            TodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)

            AxShockwaveFlash2.Stop()
            AxShockwaveFlash2.Movie = Flash_MovieName
            AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
            AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
            AxShockwaveFlash2.SetVariable("TodayDate", TodayDate)
            AxShockwaveFlash2.SetVariable("Horoscope", Horoscope)
            AxShockwaveFlash2.SetVariable("Audio1", xAudio2)
            AxShockwaveFlash2.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)

            ' Playback errors for panel two are tagged DSP_Horoscope2_2.
            xFunctionName = "DSP_Horoscope2_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
End Class
