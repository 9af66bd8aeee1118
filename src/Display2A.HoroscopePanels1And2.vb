' Shows horoscope content in two Flash panels of the display form, one method per panel. Each
' method sizes its player, loads the campaign row for xCampaignID into form-level fields, and
' then, if that panel's ad type is "Horoscope", calls GetHoroscope_A or GetHoroscope_B. It then
' passes the movie either one randomly chosen sign or all twelve sign texts through SetVariable.
' Both methods write the same shared fields (xAdvertiserTitle, xAdFileName, xCampaignName,
' xAdName, xMediaType, xTemplate, xLayout, xPageTitle), so whichever runs later leaves its values
' behind. Failures in either stage are written to the console and to Main.UpdateStatusLog with a
' stage tag, and the method carries on. Panel A's method then logs the display, calls
' ResetAdSpread, MoveNext and FadeIn, while panel B's method only logs the display.
Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives panel A from start to finish. It reads xDisplayFill, xDisplayPanelA_W/H, xCampaignID,
    ''' xAdType and xMapPath, and it fills the campaign fields used by the display log at the end,
    ''' so the database step must come before EnterDisplayLog.
    ''' </summary>
    Private Sub ShowHoroscope1()

        AxShockwaveFlash1.Show()

        ' When xDisplayFill is set, the player fills its container. Otherwise it is undocked and
        ' pinned to the top-left corner at panel A's configured width and height.
        If xDisplayFill = True Then
            AxShockwaveFlash1.Dock = Windows.Forms.DockStyle.Fill
        Else
            AxShockwaveFlash1.Dock = Windows.Forms.DockStyle.None
            AxShockwaveFlash1.Size = New System.Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
            AxShockwaveFlash1.Location = New System.Drawing.Point(0, 0)
        End If

        Dim xConnect As String
        ' The connection string comes from the application settings, so both panels query the same
        ' database.
        xConnect = My.Settings.ixsaVexConnectionString
        ' Pass the Connection string to the SqlConnection Object
        Dim sdcAdd As New SqlClient.SqlConnection(xConnect)
        ' Now Connect.. 
        Try
            Dim sCommand_view As String
            ' The campaign ID is sent as a query parameter rather than concatenated into the SQL
            ' text. CStr hands it over as a string.
            sCommand_view = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim sdaAdd As New SqlClient.SqlDataAdapter(sCommand_view, sdcAdd)
            sdaAdd.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim sdsAdd As New DataSet()
            ' SqlDataAdapter.Fill opens a closed connection itself and closes it again afterwards,
            ' so the connection is never opened explicitly here.
            sdaAdd.Fill(sdsAdd, "daCampaignView")

            Dim iRowCount As Integer
            iRowCount = sdsAdd.Tables("daCampaignView").Rows.Count
            ' Only the first returned row is used. If no row matches, none of the fields below are
            ' touched, and they keep whatever an earlier call stored.
            If iRowCount > 0 Then
                ' Each column follows the same rule: a database NULL becomes an empty string or a
                ' fixed default, and any other value is assigned as it stands.
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = sdsAdd.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = sdsAdd.Tables("daCampaignView").Rows(0)("AdFileName")
                End If
                ' AdName is read twice, into both xCampaignName and xAdName. xCampaignName is the
                ' one passed to EnterDisplayLog at the end of the method.
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = sdsAdd.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = sdsAdd.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = sdsAdd.Tables("daCampaignView").Rows(0)("MediaType")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = sdsAdd.Tables("daCampaignView").Rows(0)("Template")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = sdsAdd.Tables("daCampaignView").Rows(0)("Layout")
                End If
                ' A NULL background colour falls back to "#000000", so the player always receives
                ' a colour string.
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("PanelA_BGColor")) = True Then
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = sdsAdd.Tables("daCampaignView").Rows(0)("PanelA_BGColor")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("Language1")) = True Then
                    xLanguage1 = "EN"
                Else
                    xLanguage1 = sdsAdd.Tables("daCampaignView").Rows(0)("Language1")
                End If
                ' A NULL HoroscopeType1 becomes "Random", which sends the method down the
                ' single-sign branch below.
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("HoroscopeType1")) = True Then
                    xHoroscopeType1 = "Random"
                Else
                    xHoroscopeType1 = sdsAdd.Tables("daCampaignView").Rows(0)("HoroscopeType1")
                End If

                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("Audio1")) = True Then
                    xAudio1 = ""
                Else
                    xAudio1 = sdsAdd.Tables("daCampaignView").Rows(0)("Audio1")
                End If
                ' The folder prefix is added only to a name longer than three characters. With
                ' xMapPath "C:\Sign" and Audio1 "a.mp3" this gives "C:\Sign\Manager\Audio\a.mp3";
                ' an empty Audio1 stays empty.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

            End If
            sdcAdd.Close()
        Catch ex As Exception
            sdcAdd.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2A_Horoscope1_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The campaign row is loaded whatever the ad type is. Movie setup runs only when xAdType
        ' is exactly "Horoscope", and any other value skips straight to the display log.
        If xAdType = "Horoscope" Then

            ' This call runs before any of the sign texts xAries_A to xPisces_A are read below.
            GetHoroscope_A()

            Try

                ' The path is built from the AdFileName just read. An empty AdFileName leaves a
                ' path ending in "\Manager\Flash\".
                Dim xFilename As String = xMapPath & "\Manager\Flash\" & xAdFileName
                ' The background colour is set before the branch, so it applies to both the
                ' single-sign and the full-list movie.
                AxShockwaveFlash1.BGColor = xPanelA_BGColor

                ' Only the exact string "Random" selects a single sign. Any other stored value,
                ' including one differing only in case, takes the full-list branch.
                If xHoroscopeType1 = "Random" Then

                    Dim xStarSignText As String = ""
                    Dim xRandomSeek As Random
                    Dim xRandomStarSign As Integer

                    '0	Aries		
                    '1	Taurus		
                    '2	Gemini		
                    '3	Cancer		
                    '4	Leo		
                    '5	Virgo		
                    '6	Libra		
                    '7	Scorpio		
                    '8	Sagittarius		
                    '9	Capricorn		
                    '10	Aquarius		
                    '11	Pisces		


                    xRandomSeek = New Random
                    ' Next(0, 12) includes 0 but excludes 12, giving 0 to 11, so exactly one of
                    ' the twelve If blocks below matches. For example, 4 sets the title "Leo", the
                    ' icon "Leo.png" and the text from xLeo_A.
                    xRandomStarSign = xRandomSeek.Next(0, 12)

                    If xRandomStarSign = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_A = "Aries.png"
                        xStarSignText = xAries_A
                    End If
                    If xRandomStarSign = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_A = "Taurus.png"
                        xStarSignText = xTaurus_A
                    End If
                    If xRandomStarSign = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_A = "Gemini.png"
                        xStarSignText = xGemini_A
                    End If
                    If xRandomStarSign = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_A = "Cancer.png"
                        xStarSignText = xCancer_A
                    End If
                    If xRandomStarSign = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_A = "Leo.png"
                        xStarSignText = xLeo_A
                    End If
                    If xRandomStarSign = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_A = "Virgo.png"
                        xStarSignText = xVirgo_A
                    End If
                    If xRandomStarSign = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_A = "Libra.png"
                        xStarSignText = xLibra_A
                    End If
                    If xRandomStarSign = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_A = "Scorpio.png"
                        xStarSignText = xScorpio_A
                    End If
                    If xRandomStarSign = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_A = "Sagittarius.png"
                        xStarSignText = xSagittarius_A
                    End If
                    If xRandomStarSign = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_A = "Capricorn.png"
                        xStarSignText = xCapricorn_A
                    End If
                    If xRandomStarSign = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_A = "Aquarius.png"
                        xStarSignText = xAquarius_A
                    End If
                    If xRandomStarSign = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_A = "Pisces.png"
                        xStarSignText = xPisces_A
                    End If

                    ' Turns the bare icon name into a full path. With xMapPath "C:\Sign" and sign
                    ' 4 this gives "C:\Sign\Manager\WxIcons\Leo.png".
                    xStarSign_A = xMapPath & "\Manager\WxIcons\" & xStarSign_A

                    ' Only the date part of Now is used, formatted with the current culture's long
                    ' date pattern.
                    Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The running movie is stopped before a new Movie is assigned.
                    AxShockwaveFlash1.Stop()

                    'Use this method if the cource is located locally
                    AxShockwaveFlash1.Movie = xFilename
                    ' The SetVariable calls follow the Movie assignment so that they apply to the
                    ' movie just loaded. This branch names its date variable "TodayDate" and sends
                    ' the single text as "Horoscope".
                    AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                    AxShockwaveFlash1.SetVariable("TodayDate", xForDate)
                    AxShockwaveFlash1.SetVariable("Horoscope", xStarSignText)

                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)

                    AxShockwaveFlash1.Play()

                Else

                    ' This branch ignores the campaign's AdFileName and always loads one fixed
                    ' movie file. Because it overwrites xAdFileName, later readers of that field
                    ' see the fixed name.
                    xAdFileName = "12_Product_1001_Astrology_Purple_FU.swf"

                    xFilename = xMapPath & "\Manager\Flash\" & xAdFileName

                    Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash1.Stop()

                    'Use this method if the cource is located locally
                    AxShockwaveFlash1.Movie = xFilename
                    ' This branch does not assign xPageTitle or xStarSign_A, so they carry
                    ' whatever value was last stored in them. The date goes to "ForDate" here, not
                    ' "TodayDate".
                    AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                    AxShockwaveFlash1.SetVariable("ForDate", xForDate)

                    ' Line1 to Line12 receive the sign texts in the same Aries-to-Pisces order as
                    ' the 0 to 11 index table above.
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
                ' Errors from loading or feeding the movie are tagged "DSP2A_Horoscope1_2". The
                ' display log and the calls after it still run.
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP2A_Horoscope1_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        'Log the display of the banner
        EnterDisplayLog(xCampaignName, xDuration)

        ' ResetAdSpread, MoveNext and FadeIn run on every call, whether or not the database or
        ' movie steps succeeded. They run after the display has been logged under the campaign
        ' name read above.
        ResetAdSpread()

        MoveNext()

        FadeIn()

    End Sub

    ''' <summary>
    ''' Mirrors ShowHoroscope1 for panel B. It uses the _B fields, PanelB_BGColor, Language2,
    ''' HoroscopeType2, Audio2 and xAdType2, and ends after the display log without the reset, move
    ''' and fade steps.
    ''' </summary>
    Private Sub ShowHoroscope2()

        AxShockwaveFlash2.Show()

        ' Same sizing rule as panel A, but using panel B's width and height.
        If xDisplayFill = True Then
            AxShockwaveFlash2.Dock = Windows.Forms.DockStyle.Fill
        Else
            AxShockwaveFlash2.Dock = Windows.Forms.DockStyle.None
            AxShockwaveFlash2.Size = New System.Drawing.Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New System.Drawing.Point(0, 0)
        End If

        Dim xConnect As String
        xConnect = My.Settings.ixsaVexConnectionString
        ' Pass the Connection string to the SqlConnection Object
        Dim sdcAdd As New SqlClient.SqlConnection(xConnect)
        ' Now Connect.. 
        Try
            Dim sCommand_view As String
            ' The query is the same as panel A's, so the campaign row is fetched again for the
            ' same xCampaignID.
            sCommand_view = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim sdaAdd As New SqlClient.SqlDataAdapter(sCommand_view, sdcAdd)
            sdaAdd.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim sdsAdd As New DataSet()
            sdaAdd.Fill(sdsAdd, "daCampaignView")

            Dim iRowCount As Integer
            iRowCount = sdsAdd.Tables("daCampaignView").Rows.Count
            ' Only row 0 is read. With no matching row, every field keeps its previous value,
            ' including values written by panel A's method.
            If iRowCount > 0 Then
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = sdsAdd.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = sdsAdd.Tables("daCampaignView").Rows(0)("AdFileName")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = sdsAdd.Tables("daCampaignView").Rows(0)("AdName")
                End If
                ' As in panel A, AdName fills both xCampaignName, which is logged at the end, and
                ' xAdName.
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = sdsAdd.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = sdsAdd.Tables("daCampaignView").Rows(0)("MediaType")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = sdsAdd.Tables("daCampaignView").Rows(0)("Template")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = sdsAdd.Tables("daCampaignView").Rows(0)("Layout")
                End If
                ' Panel B has its own colour column and falls back to "#000000" when it is NULL.
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("PanelB_BGColor")) = True Then
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = sdsAdd.Tables("daCampaignView").Rows(0)("PanelB_BGColor")
                End If
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("Language2")) = True Then
                    xLanguage2 = "EN"
                Else
                    xLanguage2 = sdsAdd.Tables("daCampaignView").Rows(0)("Language2")
                End If
                ' A NULL HoroscopeType2 defaults to "Random", the single-sign branch.
                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("HoroscopeType2")) = True Then
                    xHoroscopeType2 = "Random"
                Else
                    xHoroscopeType2 = sdsAdd.Tables("daCampaignView").Rows(0)("HoroscopeType2")
                End If

                If IsDBNull(sdsAdd.Tables("daCampaignView").Rows(0)("Audio2")) = True Then
                    xAudio2 = ""
                Else
                    xAudio2 = sdsAdd.Tables("daCampaignView").Rows(0)("Audio2")
                End If
                If Len(xAudio2) > 3 Then xAudio2 = xMapPath & "\Manager\Audio\" & xAudio2


            End If
            sdcAdd.Close()
        Catch ex As Exception
            ' Failures in the row load are tagged "DSP2A_Horoscope2_1". Fields assigned before the
            ' failing column keep their new values.
            sdcAdd.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2A_Horoscope2_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Panel B decides on xAdType2, not xAdType, so the two panels can show different ad types.
        If xAdType2 = "Horoscope" Then

            ' This call runs before any of xAries_B to xPisces_B are read.
            GetHoroscope_B()

            Try

                Dim xFilename As String = xMapPath & "\Manager\Flash\" & xAdFileName2

                ' The colour is applied ahead of the branch, so both movie variants get it.
                AxShockwaveFlash2.BGColor = xPanelB_BGColor

                ' Only the exact string "Random" gives a single sign. Anything else sends all
                ' twelve lines.
                If xHoroscopeType2 = "Random" Then

                    Dim xStarSignText As String = ""
                    Dim xRandomSeek As Random
                    Dim xRandomStarSign As Integer

                    '0	Aries		
                    '1	Taurus		
                    '2	Gemini		
                    '3	Cancer		
                    '4	Leo		
                    '5	Virgo		
                    '6	Libra		
                    '7	Scorpio		
                    '8	Sagittarius		
                    '9	Capricorn		
                    '10	Aquarius		
                    '11	Pisces		

                    xRandomSeek = New Random
                    ' The range is 0 to 11 inclusive, matching the twelve blocks below. For
                    ' example, 11 gives the title "Pisces", the icon "Pisces.png" and the text
                    ' from xPisces_B.
                    xRandomStarSign = xRandomSeek.Next(0, 12)

                    If xRandomStarSign = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_B = "Aries.png"
                        xStarSignText = xAries_B
                    End If
                    If xRandomStarSign = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_B = "Taurus.png"
                        xStarSignText = xTaurus_B
                    End If
                    If xRandomStarSign = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_B = "Gemini.png"
                        xStarSignText = xGemini_B
                    End If
                    If xRandomStarSign = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_B = "Cancer.png"
                        xStarSignText = xCancer_B
                    End If
                    If xRandomStarSign = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_B = "Leo.png"
                        xStarSignText = xLeo_B
                    End If
                    If xRandomStarSign = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_B = "Virgo.png"
                        xStarSignText = xVirgo_B
                    End If
                    If xRandomStarSign = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_B = "Libra.png"
                        xStarSignText = xLibra_B
                    End If
                    If xRandomStarSign = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_B = "Scorpio.png"
                        xStarSignText = xScorpio_B
                    End If
                    If xRandomStarSign = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_B = "Sagittarius.png"
                        xStarSignText = xSagittarius_B
                    End If
                    If xRandomStarSign = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_B = "Capricorn.png"
                        xStarSignText = xCapricorn_B
                    End If
                    If xRandomStarSign = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_B = "Aquarius.png"
                        xStarSignText = xAquarius_B
                    End If
                    If xRandomStarSign = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_B = "Pisces.png"
                        xStarSignText = xPisces_B
                    End If

                    ' Builds the full icon path under "\Manager\WxIcons\" in the same way as panel
                    ' A.
                    xStarSign_B = xMapPath & "\Manager\WxIcons\" & xStarSign_B

                    Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The player is stopped before the Movie is reassigned, and the variables are
                    ' set after it.
                    AxShockwaveFlash2.Stop()

                    'Use this method if the cource is located locally
                    AxShockwaveFlash2.Movie = xFilename
                    AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                    AxShockwaveFlash2.SetVariable("TodayDate", xForDate)
                    AxShockwaveFlash2.SetVariable("Horoscope", xStarSignText)

                    ' The movie variable is named "Audio1" for both panels. Here it carries
                    ' xAudio2.
                    AxShockwaveFlash2.SetVariable("Audio1", xAudio2)

                    AxShockwaveFlash2.Play()

                Else

                    ' The fixed file name goes into xAdFileName2, and the path is rebuilt from it.
                    xAdFileName2 = "12_Product_1001_Astrology_Purple_FU.swf"

                    xFilename = xMapPath & "\Manager\Flash\" & xAdFileName2

                    Dim xForDate As String = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash2.Stop()

                    'Use this method if the source is located locally
                    AxShockwaveFlash2.Movie = xFilename
                    ' xPageTitle and xStarSign_B are not assigned in this branch and keep their
                    ' last stored values. The date variable here is "ForDate".
                    AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                    AxShockwaveFlash2.SetVariable("ForDate", xForDate)

                    ' The twelve panel B texts go out as Line1 to Line12 in Aries-to-Pisces order.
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

                    AxShockwaveFlash2.SetVariable("Audio1", xAudio2)

                    AxShockwaveFlash2.Play()

                End If


            Catch ex As Exception
                ' Movie errors are tagged "DSP2A_Horoscope2_2", and the display is still logged
                ' afterwards.
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP2A_Horoscope2_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        'Log the display of the banner
        EnterDisplayLog(xCampaignName, xDuration)

    End Sub


End Class
