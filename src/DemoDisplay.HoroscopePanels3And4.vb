' Shows horoscope content in two Shockwave Flash panels on the display form: panel C through
' AxShockwaveFlash3 and panel D through AxShockwaveFlash4. Each routine sizes its panel and reads
' the current campaign row from the Campaign table into class fields. Then, when that panel's ad
' type is "Horoscope", it refreshes the sign texts and loads a Flash movie with variables for
' either one random sign or all twelve. Both routines write the same shared campaign fields, so
' the values left behind depend on which ran last. Errors in either stage are logged through
' Main.UpdateStatusLog and do not stop the routine.
Imports System.Management
Imports Dart.PowerTCP
Imports Dart.PowerTCP.Ftp
Imports System.Data.SqlClient
Imports System.IO
Imports EACompression.JollyTools
Imports EACompression.Checksums
Imports WMPLib
Imports System.Media
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

#Region "Horoscope 3"
    ''' <summary>
    ''' Lays out panel C, loads the campaign settings and plays the horoscope movie. The query stage
    ''' and the display stage have separate Try blocks, so a failed or empty query still lets the
    ''' display run with whatever field values earlier calls left behind.
    ''' </summary>
    Private Sub ShowHoroscope3()
        ' The control is shown even when xAdType3 is not "Horoscope"; in that case no movie is
        ' loaded below and the panel keeps whatever it last played.
        AxShockwaveFlash3.Show()

        ' With xDisplayFill the movie fills its container. Otherwise it gets the fixed panel C
        ' size, anchored at the container's top-left corner; for example, with xDisplayPanelC_W =
        ' 640 and xDisplayPanelC_H = 480 it covers 640 by 480 pixels starting at (0, 0).
        If (xDisplayFill = True) Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New Point(0, 0)
        End If

        ' Begin by loading an Ad.

        Dim xConnString3 As String = My.Settings.ixsaVexConnectionString
        ' The connection is not opened here because SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when done. The Close calls below therefore leave it closed on
        ' both the success and the error path.
        Dim xConnect3 As New SqlConnection(xConnString3)

        Try
            ' Load the Campaign table.
            Dim xSelect As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim dataAdapter3 As New SqlDataAdapter(xSelect, xConnect3)
            ' The ID goes in as a parameter instead of being joined into the SQL text. CStr makes
            ' it a string parameter, which SQL Server converts when comparing it with CampaignID.
            dataAdapter3.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dataSet4 As New DataSet
            dataAdapter3.Fill(dataSet4, "daCampaignView")
            ' Only the first row is read. If no row matches, none of the fields below is touched
            ' and they keep their earlier values.
            Dim xCount As Integer = dataSet4.Tables("daCampaignView").Rows.Count

            If xCount > 0 Then

                ' Each column is checked with IsDBNull because assigning DBNull.Value to a String
                ' field throws. A null column becomes an empty string or the default shown in its
                ' branch.
                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dataSet4.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = dataSet4.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                ' Both xCampaignName and xAdName are filled from the same AdName column.
                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = dataSet4.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = dataSet4.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = dataSet4.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = dataSet4.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = dataSet4.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' A null background colour falls back to "#000000", which the display stage below
                ' passes to BGColor.
                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) = True Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = dataSet4.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("Language3")) = True Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = dataSet4.Tables("daCampaignView").Rows(0).Item("Language3")
                End If

                ' A null column defaults to "Random". Any other stored value selects the all-signs
                ' layout further down.
                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("HoroscopeType3")) = True Then
                    xHoroscopeType3 = "Random"
                Else
                    xHoroscopeType3 = dataSet4.Tables("daCampaignView").Rows(0).Item("HoroscopeType3")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("Audio3")) = True Then
                    xAudio3 = ""
                Else
                    xAudio3 = dataSet4.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If

                ' Audio names longer than three characters become full paths under the
                ' Manager\Audio folder. Shorter values, including the empty default, reach the
                ' movie unchanged. For example, "chime.mp3" becomes xMapPath &
                ' "\Manager\Audio\chime.mp3".
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

            End If

            xConnect3.Close()

        Catch SqlException As Exception
            xConnect3.Close()
            Console.WriteLine(SqlException.Message)
            xFunctionName = "DSP_Horoscope3_1"
            xValue = "Error: " & SqlException.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' xAdType3 comes from outside this method; the query above does not change it.
        If xAdType3 = "Horoscope" Then

            ' GetHoroscope_C runs before any sign text is read, so both layouts below receive the
            ' texts present after it returns.
            GetHoroscope_C()

            ' Errors raised while loading or driving the Flash control are logged under
            ' "DSP_Horoscope3_2". The panel is then left in whatever state it had reached.
            Try

                ' generate path to Flash Movie
                Dim xMovieC As String = xMapPath & "\Manager\Flash\" & xAdFileName3

                ' pass in color...
                AxShockwaveFlash3.BGColor = xPanelC_BGColor

                ' Only the exact string "Random" picks a single sign; every other value shows the
                ' all-signs movie.
                If xHoroscopeType3 = "Random" Then

                    ' Starts empty but is always replaced, since every value Next(0, 12) can
                    ' return matches one branch below.
                    Dim xAllHoroscope As String = ""

                    ' Randomly choose Horoscope...
                    Dim xRandom As New Random
                    ' Next(0, 12) returns 0 through 11 because the upper bound is exclusive, so
                    ' exactly one of the twelve branches runs. For example, 4 picks Leo, the icon
                    ' Leo.png and the text held in xLeo_C.
                    Dim xRandomNumber As Integer = xRandom.Next(0, 12)

                    If xRandomNumber = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_C = "Aries.png"
                        xAllHoroscope = xAries_C
                    End If
                    If xRandomNumber = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_C = "Taurus.png"
                        xAllHoroscope = xTaurus_C
                    End If
                    If xRandomNumber = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_C = "Gemini.png"
                        xAllHoroscope = xGemini_C
                    End If
                    If xRandomNumber = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_C = "Cancer.png"
                        xAllHoroscope = xCancer_C
                    End If
                    If xRandomNumber = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_C = "Leo.png"
                        xAllHoroscope = xLeo_C
                    End If
                    If xRandomNumber = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_C = "Virgo.png"
                        xAllHoroscope = xVirgo_C
                    End If
                    If xRandomNumber = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_C = "Libra.png"
                        xAllHoroscope = xLibra_C
                    End If
                    If xRandomNumber = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_C = "Scorpio.png"
                        xAllHoroscope = xScorpio_C
                    End If
                    If xRandomNumber = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_C = "Sagittarius.png"
                        xAllHoroscope = xSagittarius_C
                    End If
                    If xRandomNumber = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_C = "Capricorn.png"
                        xAllHoroscope = xCapricorn_C
                    End If
                    If xRandomNumber = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_C = "Aquarius.png"
                        xAllHoroscope = xAquarius_C
                    End If
                    If xRandomNumber = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_C = "Pisces.png"
                        xAllHoroscope = xPisces_C
                    End If

                    ' The icon name becomes a full path under Manager\WxIcons; "Leo.png" turns
                    ' into xMapPath & "\Manager\WxIcons\Leo.png". xStarSign_C keeps that full path
                    ' after the call.
                    xStarSign_C = xMapPath & "\Manager\WxIcons\" & xStarSign_C

                    Dim xTodayDate As String
                    ' LongDate follows the machine's regional long-date pattern, so the date text
                    ' the movie shows depends on system settings.
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The running movie is stopped before Movie is replaced. The variables are set
                    ' after the new movie is assigned so that they target it, and Play then starts
                    ' it.
                    AxShockwaveFlash3.Stop()

                    ' setup variables to be passed in/used on Flash Movie
                    AxShockwaveFlash3.Movie = xMovieC
                    ' These variable names must match the ones the random-sign movie reads. The
                    ' all-signs movie below uses ForDate instead of TodayDate and has no Horoscope
                    ' variable.
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    AxShockwaveFlash3.SetVariable("TodayDate", xTodayDate)
                    AxShockwaveFlash3.SetVariable("Horoscope", xAllHoroscope)
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)

                    AxShockwaveFlash3.Play()

                Else

                    ' The all-signs layout always uses this fixed movie file. It also overwrites
                    ' the shared xAdFileName3 field before rebuilding xMovieC from it.
                    xAdFileName3 = "12_Product_1001_Astrology_Purple_FU.swf"

                    ' generate path to Flash Movie
                    xMovieC = xMapPath & "\Manager\Flash\" & xAdFileName3

                    Dim xTodayDate As String
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash3.Stop()

                    ' setup variables to be passed in/used on Flash Movie
                    AxShockwaveFlash3.Movie = xMovieC
                    ' PageTitle and StarSign are not chosen in this branch. They carry whatever
                    ' xPageTitle and xStarSign_C already hold, which can be the full icon path
                    ' from an earlier random run.
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    AxShockwaveFlash3.SetVariable("ForDate", xTodayDate)
                    ' Line1 through Line12 take the twelve sign texts in zodiac order from Aries
                    ' to Pisces, the same order as values 0 to 11 in the random branch.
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

            Catch SqlException As Exception
                Console.WriteLine(SqlException.Message)
                xFunctionName = "DSP_Horoscope3_2"
                xValue = "Error: " & SqlException.Message
                Main.UpdateStatusLog(xFunctionName, xValue)

            End Try

        End If

    End Sub
#End Region

#Region "Horoscope 4"
    ''' <summary>
    ''' This mirrors ShowHoroscope3 for panel D, using the D fields, Language4, HoroscopeType4 and
    ''' Audio4. The panels share xPageTitle and the campaign fields, so whichever panel
    ''' runs last sets them.
    ''' </summary>
    Private Sub ShowHoroscope4()
        ' As with panel C, the control is shown even when xAdType4 is not "Horoscope", and then it
        ' keeps its previous movie.
        AxShockwaveFlash4.Show()

        If (xDisplayFill = True) Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            ' Panel D uses its own dimensions, xDisplayPanelD_W and xDisplayPanelD_H, placed at
            ' the container's top-left corner.
            AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New Point(0, 0)
        End If

        ' Begin by loading an Ad.

        Dim xConnString4 As String = My.Settings.ixsaVexConnectionString
        Dim xConnect4 As New SqlConnection(xConnString4)

        Try
            ' Load the Campaign table.
            Dim xSelect As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim dataAdapter4 As New SqlDataAdapter(xSelect, xConnect4)
            ' This is the same single-row lookup by the shared xCampaignID as for panel C, so both
            ' panels read the same campaign row.
            dataAdapter4.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dataSet4 As New DataSet
            dataAdapter4.Fill(dataSet4, "daCampaignView")
            Dim xCount As Integer = dataSet4.Tables("daCampaignView").Rows.Count

            ' With no matching row, both the shared fields and the panel D fields keep their
            ' previous values.
            If xCount > 0 Then

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dataSet4.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = dataSet4.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = dataSet4.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = dataSet4.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = dataSet4.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = dataSet4.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = dataSet4.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' A null value falls back to black, "#000000", which AxShockwaveFlash4.BGColor
                ' receives below.
                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) = True Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = dataSet4.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("Language4")) = True Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = dataSet4.Tables("daCampaignView").Rows(0).Item("Language4")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("HoroscopeType4")) = True Then
                    xHoroscopeType4 = "Random"
                Else
                    xHoroscopeType4 = dataSet4.Tables("daCampaignView").Rows(0).Item("HoroscopeType4")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("Audio4")) = True Then
                    xAudio4 = ""
                Else
                    xAudio4 = dataSet4.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If

                ' Values longer than three characters gain the Manager\Audio prefix; an empty
                ' value stays empty.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4

            End If

            xConnect4.Close()

        Catch SqlException As Exception
            ' Logged as "DSP_Horoscope4_1". Execution then continues into the display stage with
            ' the field values as they stand.
            xConnect4.Close()
            Console.WriteLine(SqlException.Message)
            xFunctionName = "DSP_Horoscope4_1"
            xValue = "Error: " & SqlException.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' xAdType4 is read here but not set by the query above.
        If xAdType4 = "Horoscope" Then

            ' GetHoroscope_D runs before any of the D sign fields is read by either layout.
            GetHoroscope_D()

            Try

                ' generate path to Flash Movie
                Dim xMovieD As String = xMapPath & "\Manager\Flash\" & xAdFileName4

                ' pass in color...
                AxShockwaveFlash4.BGColor = xPanelD_BGColor

                ' Only "Random" shows one sign; any other stored HoroscopeType4 value shows all
                ' twelve.
                If xHoroscopeType4 = "Random" Then

                    Dim xAllHoroscope As String = ""

                    ' Randomly choose Horoscope...
                    Dim xRandom As New Random
                    ' Values 0 to 11 map to the twelve signs in zodiac order; for example, 11
                    ' picks Pisces, Pisces.png and the text in xPisces_D.
                    Dim xRandomNumber As Integer = xRandom.Next(0, 12)

                    If xRandomNumber = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_D = "Aries.png"
                        xAllHoroscope = xAries_D
                    End If
                    If xRandomNumber = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_D = "Taurus.png"
                        xAllHoroscope = xTaurus_D
                    End If
                    If xRandomNumber = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_D = "Gemini.png"
                        xAllHoroscope = xGemini_D
                    End If
                    If xRandomNumber = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_D = "Cancer.png"
                        xAllHoroscope = xCancer_D
                    End If
                    If xRandomNumber = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_D = "Leo.png"
                        xAllHoroscope = xLeo_D
                    End If
                    If xRandomNumber = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_D = "Virgo.png"
                        xAllHoroscope = xVirgo_D
                    End If
                    If xRandomNumber = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_D = "Libra.png"
                        xAllHoroscope = xLibra_D
                    End If
                    If xRandomNumber = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_D = "Scorpio.png"
                        xAllHoroscope = xScorpio_D
                    End If
                    If xRandomNumber = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_D = "Sagittarius.png"
                        xAllHoroscope = xSagittarius_D
                    End If
                    If xRandomNumber = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_D = "Capricorn.png"
                        xAllHoroscope = xCapricorn_D
                    End If
                    If xRandomNumber = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_D = "Aquarius.png"
                        xAllHoroscope = xAquarius_D
                    End If
                    If xRandomNumber = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_D = "Pisces.png"
                        xAllHoroscope = xPisces_D
                    End If

                    ' The icon name becomes a full path under Manager\WxIcons, and xStarSign_D
                    ' keeps that path after the call.
                    xStarSign_D = xMapPath & "\Manager\WxIcons\" & xStarSign_D

                    Dim xTodayDate As String
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The movie is stopped, replaced, given its variables and only then played.
                    ' Setting variables before Movie is assigned would aim them at the old movie.
                    AxShockwaveFlash4.Stop()

                    ' setup variables to be passed in/used on Flash Movie
                    AxShockwaveFlash4.Movie = xMovieD
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("TodayDate", xTodayDate)
                    AxShockwaveFlash4.SetVariable("Horoscope", xAllHoroscope)
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)

                    AxShockwaveFlash4.Play()

                Else

                    ' The all-signs layout always loads this fixed file and overwrites the shared
                    ' xAdFileName4 field.
                    xAdFileName4 = "12_Product_1001_Astrology_Purple_FU.swf"

                    ' generate path to Flash Movie
                    xMovieD = xMapPath & "\Manager\Flash\" & xAdFileName4

                    Dim xTodayDate As String
                    xTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash4.Stop()

                    ' setup variables to be passed in/used on Flash Movie
                    AxShockwaveFlash4.Movie = xMovieD
                    ' xStarSign_D is not set in this branch, so StarSign receives whatever value
                    ' it already held.
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    AxShockwaveFlash4.SetVariable("ForDate", xTodayDate)
                    ' Line1 through Line12 carry the panel D sign texts from Aries to Pisces.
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

            Catch SqlException As Exception
                ' Any exception from the Flash control is caught here and logged as
                ' "DSP_Horoscope4_2", so the caller continues normally.
                Console.WriteLine(SqlException.Message)
                xFunctionName = "DSP_Horoscope4_2"
                xValue = "Error: " & SqlException.Message
                Main.UpdateStatusLog(xFunctionName, xValue)

            End Try

        End If

    End Sub
#End Region

End Class
