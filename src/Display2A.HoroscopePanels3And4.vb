' Two routines fill Flash panels C and D with horoscope content for the current campaign. Each one
' sizes its ActiveX Flash control and reads the Campaign row for xCampaignID into form-level
' fields. When that panel's ad type is "Horoscope", it loads the horoscope texts and then passes
' either one random sign or all twelve sign texts into the movie through SetVariable before
' playing it. Both routines share fields such as xAdvertiserTitle, xCampaignName and xPageTitle,
' so the last routine to run sets their values. Failures are written through Main.UpdateStatusLog
' under separate codes, and the display log entry is still written afterwards.
Imports System.Data.SqlClient
Imports Dart.PowerTCP.Ftp
Imports System.Drawing.Imaging
Imports System.Math
Imports EACompression
Imports System.Management

Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

#Region " Variables "


#End Region

#Region "ShowHoroscope 3 Routine"
    ''' <summary>
    ''' Shows panel C. It runs in three stages: layout, then campaign lookup, then the Flash feed. A
    ''' failure in the lookup is logged and does not stop the later stages.
    ''' </summary>
    Private Sub ShowHoroscope3()
        ' Assigned only inside the two horoscope branches, so it holds a value only when the ad
        ' type is "Horoscope".
        Dim xTodayDate As String

        AxShockwaveFlash3.Show()

        ' With xDisplayFill set, the control docks to fill its parent. Otherwise it is undocked
        ' and given panel C's configured width and height at the top-left corner.
        If xDisplayFill Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New System.Drawing.Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New System.Drawing.Point(0, 0)
        End If

        ' A new connection is built on each call. SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when it finishes.
        Dim xConnStr As String = My.Settings.ixsaVexConnectionString
        Dim xConn As New SqlConnection(xConnStr)

        'get teh customer info
        Try
            Dim xQuery As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim da As New SqlDataAdapter(xQuery, xConn)
            ' The ID is sent as a string parameter, so the server converts it when it compares it
            ' with the CampaignID column.
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds As New DataSet()
            da.Fill(ds, "daCampaignView")
            Dim rowCount As Integer = ds.Tables("daCampaignView").Rows.Count
            ' With no matching row, none of the campaign fields below change, and they keep the
            ' values from an earlier call.
            If rowCount > 0 Then

                ' Each column follows the same pattern: DBNull becomes a default, and any other
                ' value is assigned with an implicit conversion to the field's type.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = ds.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If


                ' AdName feeds both xCampaignName and xAdName. xCampaignName is the value passed
                ' to EnterDisplayLog at the end.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = ds.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = ds.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = ds.Tables("daCampaignView").Rows(0).Item("Template")
                End If


                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = ds.Tables("daCampaignView").Rows(0).Item("Layout")
                End If


                ' A null colour falls back to black, "#000000", which is later applied as the
                ' Flash control's BGColor.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = ds.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If


                ' A null language defaults to "EN". No code in this file reads xLanguage3.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Language3")) Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = ds.Tables("daCampaignView").Rows(0).Item("Language3")
                End If


                ' A null type defaults to "Random". Any other text, for example "Daily", sends the
                ' display into the twelve-sign branch below.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("HoroscopeType3")) Then
                    xHoroscopeType3 = "Random"
                Else
                    xHoroscopeType3 = ds.Tables("daCampaignView").Rows(0).Item("HoroscopeType3")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = ds.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If

                ' Audio3 is turned into a full path under Manager\Audio when it names a file; an
                ' empty value stays empty.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

            End If

            ' Reached only when the query succeeds. The Catch block closes the connection on the
            ' failure path.
            xConn.Close()

        Catch ex As Exception
            ' If the exception happens partway through the row, the fields assigned before it keep
            ' their new values and the rest keep their old ones.
            xConn.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2A_Horoscope3_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try


        ' xAdType3 is not set in this routine. For any other ad type, only the layout and the
        ' lookup happen before the log entry.
        If xAdType3 = "Horoscope" Then
            GetHoroscope_C()

            Try

                ' The path uses xAdFileName3, not the AdFileName column, which goes into
                ' xAdFileName. This routine assigns xAdFileName3 only in the twelve-sign branch.
                Dim xFullPathFileName As String = xMapPath & "\Manager\Flash\" & xAdFileName3
                ' The colour comes from the lookup, or from its "#000000" default, or from the
                ' value kept from an earlier call if the lookup failed.
                AxShockwaveFlash3.BGColor = xPanelC_BGColor

                If xHoroscopeType3 = "Random" Then

                    Dim xHoroscope_Rnd As String = ""
                    Dim rnd As New Random()
                    ' Next(0, 12) returns 0 through 11, so exactly one of the twelve If lines
                    ' matches. For example, 4 gives "Leo", "Leo.png" and the text in xLeo_C.
                    Dim xNumber As Integer = rnd.Next(0, 12)

                    If xNumber = 0 Then xPageTitle = "Aries" : xStarSign_C = "Aries.png" : xHoroscope_Rnd = xAries_C
                    If xNumber = 1 Then xPageTitle = "Taurus" : xStarSign_C = "Taurus.png" : xHoroscope_Rnd = xTaurus_C
                    If xNumber = 2 Then xPageTitle = "Gemini" : xStarSign_C = "Gemini.png" : xHoroscope_Rnd = xGemini_C
                    If xNumber = 3 Then xPageTitle = "Cancer" : xStarSign_C = "Cancer.png" : xHoroscope_Rnd = xCancer_C
                    If xNumber = 4 Then xPageTitle = "Leo" : xStarSign_C = "Leo.png" : xHoroscope_Rnd = xLeo_C
                    If xNumber = 5 Then xPageTitle = "Virgo" : xStarSign_C = "Virgo.png" : xHoroscope_Rnd = xVirgo_C
                    If xNumber = 6 Then xPageTitle = "Libra" : xStarSign_C = "Libra.png" : xHoroscope_Rnd = xLibra_C
                    If xNumber = 7 Then xPageTitle = "Scorpio" : xStarSign_C = "Scorpio.png" : xHoroscope_Rnd = xScorpio_C
                    If xNumber = 8 Then xPageTitle = "Sagittarius" : xStarSign_C = "Sagittarius.png" : xHoroscope_Rnd = xSagittarius_C
                    If xNumber = 9 Then xPageTitle = "Capricorn" : xStarSign_C = "Capricorn.png" : xHoroscope_Rnd = xCapricorn_C
                    If xNumber = 10 Then xPageTitle = "Aquarius" : xStarSign_C = "Aquarius.png" : xHoroscope_Rnd = xAquarius_C
                    If xNumber = 11 Then xPageTitle = "Pisces" : xStarSign_C = "Pisces.png" : xHoroscope_Rnd = xPisces_C

                    ' The bare file name becomes a full path, so "Leo.png" turns into xMapPath
                    ' followed by "\Manager\WxIcons\Leo.png".
                    xStarSign_C = xMapPath & "\Manager\WxIcons\" & xStarSign_C
                    ' The long date is formatted using the current system culture.
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The movie is stopped and swapped before any variable is set, so the values
                    ' go to the new movie. Play is called only after all of them are in place.
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = xFullPathFileName

                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    AxShockwaveFlash3.SetVariable("TodayDate", xTodayDate)
                    AxShockwaveFlash3.SetVariable("Horoscope", xHoroscope_Rnd)
                    ' An empty xAudio3, meaning the column was null or too short, is passed as an
                    ' empty string.
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)


                    AxShockwaveFlash3.Play()

                Else

                    'for the 12 Panel
                    xAdFileName3 = "12_Product_1001_Astrology_Purple_FU.swf"

                    ' Because the field is overwritten, the fixed twelve-sign movie stays in
                    ' xAdFileName3. A later Random display on this panel then builds its path from
                    ' that same file name.
                    xFullPathFileName = xMapPath & "\Manager\Flash\" & xAdFileName3
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = xFullPathFileName

                    ' This branch does not assign xPageTitle or xStarSign_C. They carry whatever
                    ' an earlier random display left, and xPageTitle may have been left by panel
                    ' D.
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    ' This movie reads the date from "ForDate", while the random movie reads it
                    ' from "TodayDate".
                    AxShockwaveFlash3.SetVariable("ForDate", xTodayDate)
                    ' Line1 to Line12 follow zodiac order from Aries to Pisces, the same order as
                    ' random indices 0 to 11.
                    AxShockwaveFlash3.SetVariable("Line1", xAries_C)
                    AxShockwaveFlash3.SetVariable("Line2", xTaurus_C)
                    AxShockwaveFlash3.SetVariable("Line3", xGemini_C)
                    AxShockwaveFlash3.SetVariable("Line4", xCancer_C)
                    AxShockwaveFlash3.SetVariable("Line5", xLeo_C)
                    AxShockwaveFlash3.SetVariable("Line6", xVirgo_C)
                    AxShockwaveFlash3.SetVariable("Line7", xLibra_C)
                    AxShockwaveFlash3.SetVariable("Line8", xScorpio_C)
                    AxShockwaveFlash3.SetVariable("Line9", xSagittarius_C)
                    AxShockwaveFlash3.SetVariable("Line10", xCapricorn_C)
                    AxShockwaveFlash3.SetVariable("Line11", xAquarius_C)
                    AxShockwaveFlash3.SetVariable("Line12", xPisces_C)
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)


                    AxShockwaveFlash3.Play()
                End If

            Catch ex As Exception
                ' Code DSP2A_Horoscope3_2 marks a failure while feeding or playing the movie,
                ' while _1 marks the campaign lookup.
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP2A_Horoscope3_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If
        ' Runs for every ad type and after either kind of failure. If the lookup failed or found
        ' no row, xCampaignName still holds the earlier campaign's name.
        EnterDisplayLog(xCampaignName, CStr(xDuration))
    End Sub
#End Region

#Region "ShowHoroscope 4 Routine"
    ''' <summary>
    ''' Shows panel D using the same three stages as ShowHoroscope3. The differences are the panel D
    ''' size and colour, the Language4, HoroscopeType4 and Audio4 columns, the _D sign texts, and
    ''' the DSP2A_Horoscope4 log codes.
    ''' </summary>
    Private Sub ShowHoroscope4()
        Dim xTodayDate As String

        AxShockwaveFlash4.Show()

        ' Panel D uses its own width and height fields when it is not filling its parent.
        If xDisplayFill Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            AxShockwaveFlash4.Size = New System.Drawing.Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New System.Drawing.Point(0, 0)
        End If

        Dim xConnStr As String = My.Settings.ixsaVexConnectionString
        Dim xConn As New SqlConnection(xConnStr)

        'get teh customer info
        Try
            ' Runs the same Campaign query again instead of reusing panel C's result, so each
            ' panel reflects the row as it stands when that panel is shown.
            Dim xQuery As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim da As New SqlDataAdapter(xQuery, xConn)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds As New DataSet()
            da.Fill(ds, "daCampaignView")
            Dim rowCount As Integer = ds.Tables("daCampaignView").Rows.Count
            ' As with panel C, an empty result leaves every field below unchanged.
            If rowCount > 0 Then

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = ds.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If


                ' These assignments overwrite the same xCampaignName and xAdName that
                ' ShowHoroscope3 sets.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = ds.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = ds.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = ds.Tables("daCampaignView").Rows(0).Item("Template")
                End If


                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = ds.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' Panel D has its own colour column and falls back to black when it is null.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = ds.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")
                End If


                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Language4")) Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = ds.Tables("daCampaignView").Rows(0).Item("Language4")
                End If


                ' Null means "Random", and any other value selects the twelve-sign movie.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("HoroscopeType4")) Then
                    xHoroscopeType4 = "Random"
                Else
                    xHoroscopeType4 = ds.Tables("daCampaignView").Rows(0).Item("HoroscopeType4")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = ds.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If

                ' Only values longer than three characters are turned into a path under
                ' Manager\Audio. Shorter non-empty values are passed to the movie unchanged.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4

            End If

            xConn.Close()

        Catch ex As Exception
            ' The lookup failure is logged under DSP2A_Horoscope4_1, and the routine continues to
            ' the ad type check.
            xConn.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2A_Horoscope4_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try


        ' Reads xAdType4, which is not set in this routine. GetHoroscope_D runs before any of the
        ' _D sign texts are read.
        If xAdType4 = "Horoscope" Then
            GetHoroscope_D()

            Try

                ' Built from xAdFileName4, which this routine assigns only in the twelve-sign
                ' branch below.
                Dim xFullPathFileName As String = xMapPath & "\Manager\Flash\" & xAdFileName4
                AxShockwaveFlash4.BGColor = xPanelD_BGColor

                If xHoroscopeType4 = "Random" Then

                    Dim xHoroscope_Rnd As String = ""
                    Dim rnd As New Random()
                    ' Panel D makes an independent draw, so panels C and D can show different
                    ' signs.
                    Dim xNumber As Integer = rnd.Next(0, 12)

                    ' Sets xPageTitle as well, which is shared with panel C, and sets panel D's
                    ' own xStarSign_D.
                    If xNumber = 0 Then xPageTitle = "Aries" : xStarSign_D = "Aries.png" : xHoroscope_Rnd = xAries_D
                    If xNumber = 1 Then xPageTitle = "Taurus" : xStarSign_D = "Taurus.png" : xHoroscope_Rnd = xTaurus_D
                    If xNumber = 2 Then xPageTitle = "Gemini" : xStarSign_D = "Gemini.png" : xHoroscope_Rnd = xGemini_D
                    If xNumber = 3 Then xPageTitle = "Cancer" : xStarSign_D = "Cancer.png" : xHoroscope_Rnd = xCancer_D
                    If xNumber = 4 Then xPageTitle = "Leo" : xStarSign_D = "Leo.png" : xHoroscope_Rnd = xLeo_D
                    If xNumber = 5 Then xPageTitle = "Virgo" : xStarSign_D = "Virgo.png" : xHoroscope_Rnd = xVirgo_D
                    If xNumber = 6 Then xPageTitle = "Libra" : xStarSign_D = "Libra.png" : xHoroscope_Rnd = xLibra_D
                    If xNumber = 7 Then xPageTitle = "Scorpio" : xStarSign_D = "Scorpio.png" : xHoroscope_Rnd = xScorpio_D
                    If xNumber = 8 Then xPageTitle = "Sagittarius" : xStarSign_D = "Sagittarius.png" : xHoroscope_Rnd = xSagittarius_D
                    If xNumber = 9 Then xPageTitle = "Capricorn" : xStarSign_D = "Capricorn.png" : xHoroscope_Rnd = xCapricorn_D
                    If xNumber = 10 Then xPageTitle = "Aquarius" : xStarSign_D = "Aquarius.png" : xHoroscope_Rnd = xAquarius_D
                    If xNumber = 11 Then xPageTitle = "Pisces" : xStarSign_D = "Pisces.png" : xHoroscope_Rnd = xPisces_D

                    ' Turns the image name into a full path under Manager\WxIcons, as panel C
                    ' does.
                    xStarSign_D = xMapPath & "\Manager\WxIcons\" & xStarSign_D
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The same order as panel C: stop, load the movie, set the variables, then
                    ' play.
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xFullPathFileName

                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("TodayDate", xTodayDate)
                    AxShockwaveFlash4.SetVariable("Horoscope", xHoroscope_Rnd)
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)

                    AxShockwaveFlash4.Play()

                Else

                    'for the 12 Panel
                    xAdFileName4 = "12_Product_1001_Astrology_Purple_FU.swf"

                    ' Overwrites xAdFileName4 with the fixed twelve-sign movie, and later Random
                    ' displays on panel D keep using it.
                    xFullPathFileName = xMapPath & "\Manager\Flash\" & xAdFileName4
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xFullPathFileName

                    ' xPageTitle and xStarSign_D are not assigned in this branch, so they are left
                    ' over from earlier random displays.
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("ForDate", xTodayDate)
                    ' The same Line1 to Line12 zodiac order as panel C, filled from the _D texts.
                    AxShockwaveFlash4.SetVariable("Line1", xAries_D)
                    AxShockwaveFlash4.SetVariable("Line2", xTaurus_D)
                    AxShockwaveFlash4.SetVariable("Line3", xGemini_D)
                    AxShockwaveFlash4.SetVariable("Line4", xCancer_D)
                    AxShockwaveFlash4.SetVariable("Line5", xLeo_D)
                    AxShockwaveFlash4.SetVariable("Line6", xVirgo_D)
                    AxShockwaveFlash4.SetVariable("Line7", xLibra_D)
                    AxShockwaveFlash4.SetVariable("Line8", xScorpio_D)
                    AxShockwaveFlash4.SetVariable("Line9", xSagittarius_D)
                    AxShockwaveFlash4.SetVariable("Line10", xCapricorn_D)
                    AxShockwaveFlash4.SetVariable("Line11", xAquarius_D)
                    AxShockwaveFlash4.SetVariable("Line12", xPisces_D)
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)


                    AxShockwaveFlash4.Play()
                End If

            Catch ex As Exception
                ' DSP2A_Horoscope4_2 separates playback failures from the lookup failure code _1.
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP2A_Horoscope4_2"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If
        ' Always logs the display, using whatever xCampaignName holds after the lookup, including
        ' a value kept from an earlier call.
        EnterDisplayLog(xCampaignName, CStr(xDuration))
    End Sub
#End Region

End Class
