' Loads one Campaign row and plays a horoscope Flash movie on one of two panels: ShowHoroscope1
' drives AxShockwaveFlash1 (panel A) and ShowHoroscope2 drives AxShockwaveFlash2 (panel B). Each
' method sizes its control, copies the row for xCampaignID into form-level fields (null columns
' get defaults), and then, only when the ad type is "Horoscope", fetches sign texts through
' GetHoroscope_A or GetHoroscope_B. It passes them to the movie either as one randomly chosen sign
' or as all twelve at once. Data moves only through shared fields, so values from an earlier call
' remain in place when the query finds no row or fails. ShowHoroscope1 then logs the display and
' calls ResetAdSpread, MoveNext and FadeIn in that order, while ShowHoroscope2 only writes the
' display log.
Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Panel A path: layout, then the campaign lookup, then playback, then the follow-up calls.
    ''' Playback reads the fields that the lookup fills, so the lookup has to run first. If the
    ''' lookup fails it is logged, and playback still runs with whatever the fields already hold.
    ''' </summary>
    Private Sub ShowHoroscope1()

        '// show the flash panel ...
        Me.AxShockwaveFlash1.Show()

        '// check if the video is full-screen or regular screen ...
        If (xDisplayFill = True) Then
            ' With Fill the control follows the form's client area, and any Size or Location set
            ' earlier is ignored.
            AxShockwaveFlash1.Dock = DockStyle.Fill
        Else
            ' The dock is cleared before sizing because a docked control ignores Size and
            ' Location. Otherwise the control is pinned at the top-left corner with panel A's
            ' configured width and height.
            AxShockwaveFlash1.Dock = DockStyle.None

            Me.AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
            Me.AxShockwaveFlash1.Location = New Point(0, 0)
        End If

        '// first set the current AdName ...
        Dim xDataSource As String = My.Settings.ixsaVexConnectionString

        '// create the connection ...
        Dim xConnect As SqlClient.SqlConnection
        ' Fill opens the connection itself and leaves it closed again afterwards.
        xConnect = New SqlClient.SqlConnection(xDataSource)

        ' This Try covers only the database read. The second Try further down guards playback
        ' separately, so a lookup failure does not stop the movie from being loaded.
        Try

            '// lookup ad information ...
            Dim xSQL As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim xDataAdapter As New SqlClient.SqlDataAdapter(xSQL, xConnect)
            ' The ID is sent as a string parameter, so 42 goes to the server as "42" and SQL
            ' Server converts it to the column's type in the comparison.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim xDataSet As New DataSet()
            ' The table name "daCampaignView" is only a label inside the DataSet, and every lookup
            ' below must use that same name.
            xDataAdapter.Fill(xDataSet, "daCampaignView")

            Dim xCount As Integer = xDataSet.Tables("daCampaignView").Rows.Count

            ' Only row 0 is read. When no row matches, none of the fields below is assigned, and
            ' each keeps the value it had from a previous call.
            If (xCount > 0) Then

                '// get the advertiser title ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = xDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                '// get the adfile name ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = xDataSet.Tables("daCampaignView").Rows(0)("AdFileName")
                End If

                '// get the ad name ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("AdName")) Then
                    ' Both xCampaignName and xAdName are taken from the AdName column.
                    ' xCampaignName is the one later handed to EnterDisplayLog.
                    xCampaignName = ""
                Else
                    xCampaignName = xDataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If

                '// get the adnname ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = xDataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If

                '// set the media type ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = xDataSet.Tables("daCampaignView").Rows(0)("MediaType")
                End If

                '// set the template ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = xDataSet.Tables("daCampaignView").Rows(0)("Template")
                End If

                '// set the layout type ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = xDataSet.Tables("daCampaignView").Rows(0)("Layout")
                End If

                '// get the ad background color ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("PanelA_BGColor")) Then
                    ' A null colour falls back to black, so the BGColor assignment below always
                    ' gets a colour string after a successful read.
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = xDataSet.Tables("daCampaignView").Rows(0)("PanelA_BGColor")
                End If


                '// set the language ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("Language1")) Then
                    ' A null language defaults to "EN".
                    xLanguage1 = "EN"
                Else
                    xLanguage1 = xDataSet.Tables("daCampaignView").Rows(0)("Language1")
                End If
                '// set the type of horoscope ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("HoroscopeType1")) Then
                    ' A null HoroscopeType1 becomes "Random", which sends playback into the
                    ' single-random-sign branch.
                    xHoroscopeType1 = "Random"
                Else
                    xHoroscopeType1 = xDataSet.Tables("daCampaignView").Rows(0)("HoroscopeType1")
                End If
                '// set the audio file ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("Audio1")) Then
                    xAudio1 = ""
                Else
                    ' The stored value is a bare file name. Just below, it is prefixed with
                    ' xMapPath + "\Manager\Audio\" only when it is longer than three characters.
                    ' For example, "intro.mp3" becomes a full path, while "" (the null default)
                    ' stays empty.
                    xAudio1 = xDataSet.Tables("daCampaignView").Rows(0)("Audio1")
                End If
                '// check if no audio ...
                '// set the audio file ...
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath + "\Manager\Audio\" + xAudio1

            End If
            ' SqlConnection.Close can be called on a connection that is already closed without
            ' raising an error.
            xConnect.Close()

        Catch ex As Exception
            ' The catch closes the connection too, so both exits of the Try leave it closed.
            xConnect.Close()
            Console.WriteLine(ex.Message)
            '// update the execution status ...        
            xFunctionName = "DSP1B_Horoscope1_1"
            xValue = "Error: " & ex.Message
            ' The tag "DSP1B_Horoscope1_1" marks a lookup failure on panel A. After logging,
            ' execution continues to the horoscope check.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Any other ad type skips playback entirely and goes straight to the display log and
        ' follow-up calls.
        If (xAdType = "Horoscope") Then

            '// get the horoscope information ...
            GetHoroscope_A()

            '// play the horoscope ad ...
            Try

                '// set the ad panel to show ....
                Dim xAdFile As String = xMapPath + "\Manager\Flash\" + xAdFileName

                ' The colour comes from the row or from the "#000000" default, or from an earlier
                ' call if the lookup found nothing.
                Me.AxShockwaveFlash1.BGColor = xPanelA_BGColor

                '// show the ads based on "Random" scopes ...
                If (xHoroscopeType1 = "Random") Then

                    '// select a rasnom ad ....
                    Dim xHoroscope As String = ""
                    Dim xRandom As New Random
                    ' Next(0, 12) excludes its upper bound, so xRndValue is 0 through 11, one
                    ' value per sign. A new Random is created on every call.
                    Dim xRndValue As Integer = xRandom.Next(0, 12)

                    ' Exactly one of these twelve blocks matches. For example, 4 sets the title
                    ' "Leo", the icon "Leo.png" and the text from xLeo_A.
                    If (xRndValue = 0) Then
                        xPageTitle = "Aries"
                        xStarSign_A = "Aries.png"
                        xHoroscope = xAries_A
                    End If
                    If (xRndValue = 1) Then
                        xPageTitle = "Taurus"
                        xStarSign_A = "Taurus.png"
                        xHoroscope = xTaurus_A
                    End If
                    If (xRndValue = 2) Then
                        xPageTitle = "Gemini"
                        xStarSign_A = "Gemini.png"
                        xHoroscope = xGemini_A
                    End If
                    If (xRndValue = 3) Then
                        xPageTitle = "Cancer"
                        xStarSign_A = "Cancer.png"
                        xHoroscope = xCancer_A
                    End If
                    If (xRndValue = 4) Then
                        xPageTitle = "Leo"
                        xStarSign_A = "Leo.png"
                        xHoroscope = xLeo_A
                    End If
                    If (xRndValue = 5) Then
                        xPageTitle = "Virgo"
                        xStarSign_A = "Virgo.png"
                        xHoroscope = xVirgo_A
                    End If
                    If (xRndValue = 6) Then
                        xPageTitle = "Libra"
                        xStarSign_A = "Libra.png"
                        xHoroscope = xLibra_A
                    End If
                    If (xRndValue = 7) Then
                        xPageTitle = "Scorpio"
                        xStarSign_A = "Scorpio.png"
                        xHoroscope = xScorpio_A
                    End If
                    If (xRndValue = 8) Then
                        xPageTitle = "Sagittarius"
                        xStarSign_A = "Sagittarius.png"
                        xHoroscope = xSagittarius_A
                    End If
                    If (xRndValue = 9) Then
                        xPageTitle = "Capricorn"
                        xStarSign_A = "Capricorn.png"
                        xHoroscope = xCapricorn_A
                    End If
                    If (xRndValue = 10) Then
                        xPageTitle = "Aquarius"
                        xStarSign_A = "Aquarius.png"
                        xHoroscope = xAquarius_A
                    End If
                    If (xRndValue = 11) Then
                        xPageTitle = "Pisces"
                        xStarSign_A = "Pisces.png"
                        xHoroscope = xPisces_A
                    End If

                    ' The bare icon name becomes a full path, for example xMapPath +
                    ' "\Manager\WxIcons\Leo.png".
                    xStarSign_A = xMapPath + "\Manager\WxIcons\" + xStarSign_A

                    ' LongDate formatting follows the machine's current regional settings, so the
                    ' text the movie shows varies by locale.
                    Dim xTodayDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The old movie is stopped and the new file assigned before any SetVariable
                    ' call, so the variables go to the newly loaded movie; Play comes last.
                    Me.AxShockwaveFlash1.Stop()
                    Me.AxShockwaveFlash1.Movie = xAdFile
                    Me.AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    Me.AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                    Me.AxShockwaveFlash1.SetVariable("TodayDate", xTodayDate)
                    Me.AxShockwaveFlash1.SetVariable("Horoscope", xHoroscope)
                    ' The audio value is either a full path or the short or empty value that the
                    ' length check left unprefixed.
                    Me.AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
                    Me.AxShockwaveFlash1.Play()

                Else
                    '// show specific adcontent ...
                    '// display the correct content and the correct scope ...
                    xAdFileName = "12_Product_1001_Astrology_Purple_FU.swf"
                    ' This branch always uses the same fixed movie file and overwrites the
                    ' xAdFileName field, ignoring the value read from the row.
                    xAdFile = xMapPath + "\Manager\Flash\" + xAdFileName

                    Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)


                    Me.AxShockwaveFlash1.Stop()
                    Me.AxShockwaveFlash1.Movie = xAdFile
                    ' Neither xPageTitle nor xStarSign_A is assigned in this branch, so the movie
                    ' receives whatever those fields last held. This movie also expects "ForDate"
                    ' rather than "TodayDate".
                    Me.AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    Me.AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                    Me.AxShockwaveFlash1.SetVariable("ForDate", xForDate)
                    ' The twelve texts go out in zodiac order, Line1 = Aries through Line12 =
                    ' Pisces, matching the 0–11 order of the random branch.
                    Me.AxShockwaveFlash1.SetVariable("Line1", xAries_A)
                    Me.AxShockwaveFlash1.SetVariable("Line2", xTaurus_A)
                    Me.AxShockwaveFlash1.SetVariable("Line3", xGemini_A)
                    Me.AxShockwaveFlash1.SetVariable("Line4", xCancer_A)
                    Me.AxShockwaveFlash1.SetVariable("Line5", xLeo_A)
                    Me.AxShockwaveFlash1.SetVariable("Line6", xVirgo_A)
                    Me.AxShockwaveFlash1.SetVariable("Line7", xLibra_A)
                    Me.AxShockwaveFlash1.SetVariable("Line8", xScorpio_A)
                    Me.AxShockwaveFlash1.SetVariable("Line9", xSagittarius_A)
                    Me.AxShockwaveFlash1.SetVariable("Line10", xCapricorn_A)
                    Me.AxShockwaveFlash1.SetVariable("Line11", xAquarius_A)
                    Me.AxShockwaveFlash1.SetVariable("Line12", xPisces_A)
                    Me.AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
                    Me.AxShockwaveFlash1.Play()

                End If

            Catch ex As Exception
                ' The tag "DSP1B_Horoscope1_2" separates playback errors on panel A from lookup
                ' errors.
                Console.WriteLine(ex.Message)
                '// update the execution status ...        
                xFunctionName = "DSP1B_Horoscope1_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        End If

        '// update the display log ...
        EnterDisplayLog(xCampaignName, xDuration)

        '// reset the video ad columns ...
        ResetAdSpread()

        '// load the next video ...
        MoveNext()

        '// fade in ...
        FadeIn()

    End Sub

    ''' <summary>
    ''' Panel B counterpart of ShowHoroscope1. It reads the PanelB, Language2, HoroscopeType2 and
    ''' Audio2 columns, checks xAdType2, calls GetHoroscope_B and drives AxShockwaveFlash2. It ends
    ''' after the display log and does not call ResetAdSpread, MoveNext or FadeIn.
    ''' </summary>
    Private Sub ShowHoroscope2()

        '// show the flash panel ...
        Me.AxShockwaveFlash2.Show()

        '// check if the video is full-screen or regular screen ...
        If (xDisplayFill = True) Then
            AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash2.Dock = DockStyle.None

            ' As on panel A, the control is undocked and pinned at the top-left, here sized from
            ' the panel B dimensions.
            Me.AxShockwaveFlash2.Size = New Size(xDisplayPanelB_W, xDisplayPanelB_H)
            Me.AxShockwaveFlash2.Location = New Point(0, 0)
        End If

        '// first set the current AdName ...
        Dim xDataSource As String = My.Settings.ixsaVexConnectionString

        '// create the connection ...
        Dim xConnect As SqlClient.SqlConnection
        xConnect = New SqlClient.SqlConnection(xDataSource)

        Try

            '// lookup ad information ...
            Dim xSQL As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim xDataAdapter As New SqlClient.SqlDataAdapter(xSQL, xConnect)
            ' The lookup uses the same xCampaignID as panel A, so both panels read the same
            ' Campaign row.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim xDataSet As New DataSet()
            xDataAdapter.Fill(xDataSet, "daCampaignView")

            Dim xCount As Integer = xDataSet.Tables("daCampaignView").Rows.Count

            ' With zero rows, all the panel B fields keep their previous values.
            If (xCount > 0) Then

                '// get the advertiser title ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = xDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                '// get the adfile name ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = xDataSet.Tables("daCampaignView").Rows(0)("AdFileName")
                End If

                '// get the ad name ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = xDataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If

                '// get the adnname ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = xDataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If

                '// set the media type ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = xDataSet.Tables("daCampaignView").Rows(0)("MediaType")
                End If

                '// set the template ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = xDataSet.Tables("daCampaignView").Rows(0)("Template")
                End If

                '// set the layout type ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = xDataSet.Tables("daCampaignView").Rows(0)("Layout")
                End If

                '// get the ad background color ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("PanelB_BGColor")) Then
                    ' A null PanelB_BGColor falls back to black.
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = xDataSet.Tables("daCampaignView").Rows(0)("PanelB_BGColor")
                End If

                '// set the language ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("Language2")) Then
                    xLanguage2 = "EN"
                Else
                    xLanguage2 = xDataSet.Tables("daCampaignView").Rows(0)("Language2")
                End If
                '// set the type of horoscope ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("HoroscopeType2")) Then
                    ' A null HoroscopeType2 means "Random" for panel B.
                    xHoroscopeType2 = "Random"
                Else
                    xHoroscopeType2 = xDataSet.Tables("daCampaignView").Rows(0)("HoroscopeType2")
                End If
                '// set the audio file ...
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0)("Audio2")) Then
                    xAudio2 = ""
                Else
                    xAudio2 = xDataSet.Tables("daCampaignView").Rows(0)("Audio2")
                End If
                '// check if no audio ...
                If Len(xAudio2) > 3 Then
                    ' The same rule as panel A applies: only names longer than three characters
                    ' get the Audio folder path, so "" stays "".
                    xAudio2 = xMapPath + "\Manager\Audio\" + xAudio2
                End If

            End If
            xConnect.Close()

        Catch ex As Exception
            ' The connection is closed, and the failure is logged under "DSP1B_Horoscope2_1".
            ' Execution then falls through to the ad type check.
            xConnect.Close()
            Console.WriteLine(ex.Message)
            '// update the execution status ...        
            xFunctionName = "DSP1B_Horoscope2_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The gate reads xAdType2, not xAdType, so each panel can skip playback on its own.
        If (xAdType2 = "Horoscope") Then

            '// get the horoscope information ...
            GetHoroscope_B()

            '// play the horoscope ad ...
            Try

                '// set the ad panel to show ....
                Dim xAdFile As String = xMapPath + "\Manager\Flash\" + xAdFileName2

                ' The colour uses the panel B field filled above or its black default.
                Me.AxShockwaveFlash2.BGColor = xPanelB_BGColor

                '// show the ads based on "Random" scopes ...
                If (xHoroscopeType2 = "Random") Then

                    '// select a rasnom ad ....
                    Dim xHoroscope As String = ""
                    Dim xRandom As New Random
                    ' The value is in 0–11, the same mapping as panel A.
                    Dim xRndValue As Integer = xRandom.Next(0, 12)

                    If (xRndValue = 0) Then
                        ' xPageTitle is the same field panel A writes, while the icon goes to
                        ' xStarSign_B and the text comes from the _B fields.
                        xPageTitle = "Aries"
                        xStarSign_B = "Aries.png"
                        xHoroscope = xAries_B
                    End If
                    If (xRndValue = 1) Then
                        xPageTitle = "Taurus"
                        xStarSign_B = "Taurus.png"
                        xHoroscope = xTaurus_B
                    End If
                    If (xRndValue = 2) Then
                        xPageTitle = "Gemini"
                        xStarSign_B = "Gemini.png"
                        xHoroscope = xGemini_B
                    End If
                    If (xRndValue = 3) Then
                        xPageTitle = "Cancer"
                        xStarSign_B = "Cancer.png"
                        xHoroscope = xCancer_B
                    End If
                    If (xRndValue = 4) Then
                        xPageTitle = "Leo"
                        xStarSign_B = "Leo.png"
                        xHoroscope = xLeo_B
                    End If
                    If (xRndValue = 5) Then
                        xPageTitle = "Virgo"
                        xStarSign_B = "Virgo.png"
                        xHoroscope = xVirgo_B
                    End If
                    If (xRndValue = 6) Then
                        xPageTitle = "Libra"
                        xStarSign_B = "Libra.png"
                        xHoroscope = xLibra_B
                    End If
                    If (xRndValue = 7) Then
                        xPageTitle = "Scorpio"
                        xStarSign_B = "Scorpio.png"
                        xHoroscope = xScorpio_B
                    End If
                    If (xRndValue = 8) Then
                        xPageTitle = "Sagittarius"
                        xStarSign_B = "Sagittarius.png"
                        xHoroscope = xSagittarius_B
                    End If
                    If (xRndValue = 9) Then
                        xPageTitle = "Capricorn"
                        xStarSign_B = "Capricorn.png"
                        xHoroscope = xCapricorn_B
                    End If
                    If (xRndValue = 10) Then
                        xPageTitle = "Aquarius"
                        xStarSign_B = "Aquarius.png"
                        xHoroscope = xAquarius_B
                    End If
                    If (xRndValue = 11) Then
                        xPageTitle = "Pisces"
                        xStarSign_B = "Pisces.png"
                        xHoroscope = xPisces_B
                    End If

                    ' The result is a full icon path, for example xMapPath +
                    ' "\Manager\WxIcons\Pisces.png" for value 11.
                    xStarSign_B = xMapPath + "\Manager\WxIcons\" + xStarSign_B

                    Dim xTodayDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The order is stop, assign the movie, set variables, then play, as on panel
                    ' A.
                    Me.AxShockwaveFlash2.Stop()
                    Me.AxShockwaveFlash2.Movie = xAdFile
                    Me.AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                    Me.AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                    Me.AxShockwaveFlash2.SetVariable("TodayDate", xTodayDate)
                    Me.AxShockwaveFlash2.SetVariable("Horoscope", xHoroscope)
                    ' Panel B's audio is passed under the variable name "Audio1", the same name
                    ' panel A uses.
                    Me.AxShockwaveFlash2.SetVariable("Audio1", xAudio2)
                    Me.AxShockwaveFlash2.Play()

                Else
                    '// show specific adcontent ...
                    '// display the correct content and the correct scope ...
                    xAdFileName2 = "12_Product_1001_Astrology_Purple_FU.swf"
                    ' The fixed file name replaces xAdFileName2, so any later build of the movie
                    ' path from that field sees this name.
                    xAdFile = xMapPath + "\Manager\Flash\" + xAdFileName2

                    Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)


                    Me.AxShockwaveFlash2.Stop()
                    Me.AxShockwaveFlash2.Movie = xAdFile
                    ' In this branch the title and icon are not assigned and carry whatever values
                    ' the fields already hold.
                    Me.AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                    Me.AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                    Me.AxShockwaveFlash2.SetVariable("ForDate", xForDate)
                    ' Line1 to Line12 carry the _B texts from Aries to Pisces in zodiac order.
                    Me.AxShockwaveFlash2.SetVariable("Line1", xAries_B)
                    Me.AxShockwaveFlash2.SetVariable("Line2", xTaurus_B)
                    Me.AxShockwaveFlash2.SetVariable("Line3", xGemini_B)
                    Me.AxShockwaveFlash2.SetVariable("Line4", xCancer_B)
                    Me.AxShockwaveFlash2.SetVariable("Line5", xLeo_B)
                    Me.AxShockwaveFlash2.SetVariable("Line6", xVirgo_B)
                    Me.AxShockwaveFlash2.SetVariable("Line7", xLibra_B)
                    Me.AxShockwaveFlash2.SetVariable("Line8", xScorpio_B)
                    Me.AxShockwaveFlash2.SetVariable("Line9", xSagittarius_B)
                    Me.AxShockwaveFlash2.SetVariable("Line10", xCapricorn_B)
                    Me.AxShockwaveFlash2.SetVariable("Line11", xAquarius_B)
                    Me.AxShockwaveFlash2.SetVariable("Line12", xPisces_B)
                    Me.AxShockwaveFlash2.SetVariable("Audio1", xAudio2)
                    Me.AxShockwaveFlash2.Play()

                End If

            Catch ex As Exception
                ' The tag "DSP1B_Horoscope2_2" marks playback errors on panel B.
                Console.WriteLine(ex.Message)
                '// update the execution status ...        
                xFunctionName = "DSP1B_Horoscope2_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        End If

        '// update the display log ...
        EnterDisplayLog(xCampaignName, xDuration)

    End Sub

End Class
