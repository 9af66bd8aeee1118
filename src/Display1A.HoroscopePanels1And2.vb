' Shows horoscope content in two Flash players on the display form, one for each panel.
' ShowHoroscope1 drives AxShockwaveFlash1 from panel A settings, and ShowHoroscope2 drives
' AxShockwaveFlash2 from panel B settings. Both follow the same steps: size the player, read the
' campaign row for xCampaignID into shared fields, call GetHoroscope_A or GetHoroscope_B, then
' load a movie and pass it variables. The fields they write are declared outside these methods, so
' the values persist between calls and each method overwrites what the other set. A failure in the
' database step or in the display step is logged through Main.UpdateStatusLog and does not stop
' the remaining steps.
Imports ThemedWizard
Imports System.Management
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form


#Region "Horoscope"
    ''' <summary>
    ''' Shows a horoscope in the first player for the campaign in xCampaignID, using the Language1,
    ''' HoroscopeType1 and Audio1 columns and the _A horoscope fields. After logging the display it
    ''' also calls ResetAdSpread, MoveNext and FadeIn, which ShowHoroscope2 does not.
    ''' </summary>
    Private Sub ShowHoroscope1()
        ' STEP 1 ----------------------------------------------------------------------------------
        AxShockwaveFlash1.Show()
        ' With xDisplayFill the player stretches to fill its container. Otherwise it is pinned at
        ' the top-left corner at panel A's fixed size; for example, xDisplayPanelA_W 800 and
        ' xDisplayPanelA_H 600 give an 800 by 600 player at (0,0).
        If xDisplayFill = True Then
            AxShockwaveFlash1.Dock = DockStyle.Fill
        Else
            ' Dock is cleared first because a Fill dock would override the explicit Size and
            ' Location set on the next two lines.
            AxShockwaveFlash1.Dock = DockStyle.None
            AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
            AxShockwaveFlash1.Location = New Point(0, 0)
        End If

        ' STEP 2 ----------------------------------------------------------------------------------
        Dim xConnect As SqlConnection
        Dim xConnectionString As String
        xConnectionString = My.Settings.ixsaVexConnectionString
        ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again afterwards, so the Close calls below only matter if the
        ' connection is left open.
        xConnect = New SqlConnection(xConnectionString)
        Try
            Dim xAdapter1 As SqlDataAdapter
            Dim xSQLstring1 As String
            Dim xDataSet1 As DataSet
            Dim xRowCount1 As Integer
            xSQLstring1 = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            xAdapter1 = New SqlDataAdapter(xSQLstring1, xConnect)
            ' The campaign ID is passed through CStr, so AddWithValue infers a string parameter
            ' type from that value.
            xAdapter1.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            xDataSet1 = New DataSet()
            ' Every read below fetches the first row of the table stored in the DataSet under the
            ' name daCampaignView.
            xAdapter1.Fill(xDataSet1, "daCampaignView")
            xRowCount1 = xDataSet1.Tables("daCampaignView").Rows.Count

            ' When no row matches, all the fields below keep the values they held from an earlier
            ' call, and step 3 still runs with them. Each NULL column is replaced by a default so
            ' that later concatenation and SetVariable calls never receive DBNull.
            If xRowCount1 > 0 Then
                ' ZONE
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If
                ' The AdName column fills both xCampaignName and xAdName. Only xCampaignName is
                ' passed to EnterDisplayLog at the end.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = xDataSet1.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = xDataSet1.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = xDataSet1.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' A NULL background falls back to "#000000", which is applied to the player's
                ' BGColor in step 3.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) Then
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = xDataSet1.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
                End If

                ' LANGUAGE
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Language1")) Then
                    xLanguage1 = "EN"
                Else
                    xLanguage1 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Language1")
                End If

                ' HOROSCOPE
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("HoroscopeType1")) Then
                    ' A NULL HoroscopeType1 becomes "Random", which selects the single random sign
                    ' branch. Any other value selects the twelve-line list movie.
                    xHoroscopeType1 = "Random"
                Else
                    xHoroscopeType1 = xDataSet1.Tables("daCampaignView").Rows(0).Item("HoroscopeType1")
                End If

                ' AUDIO
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Audio1")) Then
                    xAudio1 = ""
                Else
                    xAudio1 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Audio1")
                End If
                ' The prefix is added only after the row is read. For example, xMapPath "C:\App"
                ' and Audio1 "leo.mp3" give "C:\App\Manager\Audio\leo.mp3". An empty Audio1 stays
                ' empty.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

            End If
            ' Close is repeated in the catch block so the connection is released on both the
            ' success path and the failure path.
            xConnect.Close()
        Catch myerror As Exception
            xConnect.Close()
            Console.WriteLine(myerror.Message)
            ' The suffix _1 marks a failure while reading the campaign row, and _2 marks a failure
            ' while loading the player. The error is not rethrown, so step 3 still runs on
            ' whatever values the fields currently hold.
            xFunctionName = "DSP1A_Horoscope1_1"
            xValue = "Error: " & myerror.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' STEP 3 ----------------------------------------------------------------------------------
        If xAdType = "Horoscope" Then
            ' Step 3 depends on xAdType, which is not read from the campaign row and so must be
            ' set before this method runs. The twelve fields from xAries_A to xPisces_A are read
            ' only after this call returns.
            GetHoroscope_A()

            Try
                Dim xFileName1 As String
                ' The movie path is built from the AdFileName column; for example, xMapPath
                ' "C:\App" and "h.swf" give "C:\App\Manager\Flash\h.swf". The list branch replaces
                ' this path with a fixed file.
                xFileName1 = xMapPath & "\Manager\Flash\" & xAdFileName
                ' The background colour is set before the branch, so both movies use it.
                AxShockwaveFlash1.BGColor = xPanelA_BGColor
                If xHoroscopeType1 = "Random" Then
                    '-----------------------------------------------------------------------------
                    ' Display a Random Horoscope
                    '------------------------------------------------------------------Show Horoscope
                    Dim xHoroscope_A As String
                    xHoroscope_A = ""

                    Dim rnd As Random
                    ' A new Random is created on each call, and each of the twelve signs is
                    ' equally likely.
                    rnd = New Random
                    Dim randomNumber As Integer

                    randomNumber = rnd.Next(0, 12) 'randomNumber will be between 0 and 11
                    ' Each value from 0 to 11 maps to one sign in zodiac order and sets the title,
                    ' the icon file name and the text. For example, 4 gives "Leo", "Leo.png" and
                    ' xLeo_A.
                    If randomNumber = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_A = "Aries.png"
                        xHoroscope_A = xAries_A
                    End If
                    If randomNumber = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_A = "Taurus.png"
                        xHoroscope_A = xTaurus_A
                    End If
                    If randomNumber = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_A = "Gemini.png"
                        xHoroscope_A = xGemini_A
                    End If
                    If randomNumber = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_A = "Cancer.png"
                        xHoroscope_A = xCancer_A
                    End If
                    If randomNumber = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_A = "Leo.png"
                        xHoroscope_A = xLeo_A
                    End If
                    If randomNumber = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_A = "Virgo.png"
                        xHoroscope_A = xVirgo_A
                    End If
                    If randomNumber = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_A = "Libra.png"
                        xHoroscope_A = xLibra_A
                    End If
                    If randomNumber = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_A = "Scorpio.png"
                        xHoroscope_A = xScorpio_A
                    End If
                    If randomNumber = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_A = "Sagittarius.png"
                        xHoroscope_A = xSagittarius_A
                    End If
                    If randomNumber = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_A = "Capricorn.png"
                        xHoroscope_A = xCapricorn_A
                    End If
                    If randomNumber = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_A = "Aquarius.png"
                        xHoroscope_A = xAquarius_A
                    End If
                    If randomNumber = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_A = "Pisces.png"
                        xHoroscope_A = xPisces_A
                    End If
                    ' The icon name becomes a full path; for example, "Leo.png" with xMapPath
                    ' "C:\App" becomes "C:\App\Manager\WxIcons\Leo.png". Because randomNumber is
                    ' always between 0 and 11, one sign is always chosen before this line.
                    xStarSign_A = xMapPath & "\Manager\WxIcons\" & xStarSign_A

                    Dim xDate1 As String
                    ' Today's date is formatted in the current culture's long date pattern and
                    ' sent to the movie as TodayDate.
                    xDate1 = FormatDateTime(Now.Date, DateFormat.LongDate)

                    ' The player is stopped before the movie is changed. The variables are set
                    ' after Movie is assigned so they go to the newly loaded file, and Play starts
                    ' it last.
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xFileName1
                    AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                    AxShockwaveFlash1.SetVariable("TodayDate", xDate1)
                    AxShockwaveFlash1.SetVariable("Horoscope", xHoroscope_A)
                    ' Audio1 is either empty or the full path built in step 2.
                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
                    AxShockwaveFlash1.Play()
                Else
                    ' The list branch ignores the AdFileName column and loads this fixed movie. It
                    ' also overwrites xAdFileName, so any later reader of that field sees the
                    ' fixed name.
                    xAdFileName = "12_Product_1001_Astrology_Purple_FU.swf"
                    xFileName1 = xMapPath & "\Manager\Flash\" & xAdFileName
                    Dim xDate1 As String
                    xDate1 = FormatDateTime(Now.Date, DateFormat.LongDate)
                    AxShockwaveFlash1.Stop()
                    AxShockwaveFlash1.Movie = xFileName1
                    ' This branch does not set xPageTitle or xStarSign_A, so the movie receives
                    ' whatever those fields held from an earlier call.
                    AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash1.SetVariable("StarSign", xStarSign_A)
                    ' This movie receives the date as ForDate rather than TodayDate, and one text
                    ' per sign from Line1 (Aries) through Line12 (Pisces).
                    AxShockwaveFlash1.SetVariable("ForDate", xDate1)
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
            Catch myerror As Exception
                ' A failure here leaves the player in whatever state it had reached. The display
                ' is still logged afterwards.
                Console.WriteLine(myerror.Message)
                xFunctionName = "DSP1A_Horoscope1_2"
                xValue = "Error: " & myerror.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        ' STEP 4 & 5 ------------------------------------------------------------------------------
        EnterDisplayLog(xCampaignName, xDuration)
        ' The display is logged whether step 3 ran, was skipped or failed, and these three calls
        ' follow in every case.
        ResetAdSpread()
        MoveNext()
        FadeIn()
    End Sub

    ''' <summary>
    ''' Shows a horoscope in the second player, mirroring ShowHoroscope1 but using panel B's size
    ''' and colour, the Language2, HoroscopeType2 and Audio2 columns of the same campaign row, and
    ''' the _B horoscope fields. It ends after EnterDisplayLog, with no ResetAdSpread, MoveNext or
    ''' FadeIn.
    ''' </summary>
    Private Sub ShowHoroscope2()
        ' STEP 1 ----------------------------------------------------------------------------------
        AxShockwaveFlash2.Show()
        If xDisplayFill = True Then
            AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash2.Dock = DockStyle.None
            ' Without fill, the player takes panel B's own width and height, pinned at (0,0).
            AxShockwaveFlash2.Size = New Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New Point(0, 0)
        End If

        ' STEP 2 ----------------------------------------------------------------------------------
        Dim xConnect As SqlConnection
        Dim xConnectionString As String
        xConnectionString = My.Settings.ixsaVexConnectionString
        xConnect = New SqlConnection(xConnectionString)
        Try
            Dim xAdapter1 As SqlDataAdapter
            Dim xSQLstring1 As String
            Dim xDataSet1 As DataSet
            Dim xRowCount1 As Integer
            ' This re-reads the same Campaign row as panel A. Shared fields such as xAdFileName,
            ' xCampaignName and xAdName are written again from it.
            xSQLstring1 = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            xAdapter1 = New SqlDataAdapter(xSQLstring1, xConnect)
            xAdapter1.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            xDataSet1 = New DataSet()
            xAdapter1.Fill(xDataSet1, "daCampaignView")
            xRowCount1 = xDataSet1.Tables("daCampaignView").Rows.Count

            If xRowCount1 > 0 Then
                ' ZONE
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                ' As in panel A, AdName fills both xCampaignName and xAdName.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = xDataSet1.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = xDataSet1.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = xDataSet1.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' Panel B takes its background from its own column, with the same "#000000"
                ' fallback as panel A.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")) Then
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = xDataSet1.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")
                End If

                ' LANGUAGE
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Language2")) Then
                    xLanguage2 = "EN"
                Else
                    xLanguage2 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Language2")
                End If

                ' HOROSCOPE
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("HoroscopeType2")) Then
                    ' A NULL HoroscopeType2 selects the random branch. Any other value selects the
                    ' twelve-line list movie for this panel.
                    xHoroscopeType2 = "Random"
                Else
                    xHoroscopeType2 = xDataSet1.Tables("daCampaignView").Rows(0).Item("HoroscopeType2")
                End If

                ' AUDIO
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Audio2")) Then
                    xAudio2 = ""
                Else
                    xAudio2 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Audio2")
                End If
                ' Values of three characters or fewer, including an empty value, are passed to the
                ' movie unchanged.
                If Len(xAudio2) > 3 Then
                    xAudio2 = xMapPath & "\Manager\Audio\" & xAudio2
                End If

            End If
            xConnect.Close()
        Catch myerror As Exception
            xConnect.Close()
            Console.WriteLine(myerror.Message)
            ' The Horoscope2 tags let log readers tell panel B failures apart from panel A
            ' failures.
            xFunctionName = "DSP1A_Horoscope2_1"
            xValue = "Error: " & myerror.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' STEP 3 ----------------------------------------------------------------------------------
        If xAdType2 = "Horoscope" Then
            ' Step 3 for this panel depends on xAdType2, which is separate from panel A's xAdType
            ' and also not read from the row. The fields from xAries_B to xPisces_B are read only
            ' after this call.
            GetHoroscope_B()

            Try
                Dim xFileName1 As String
                ' The path uses xAdFileName2, not the xAdFileName just read from the row, so panel
                ' B's file name must already be set when this method runs.
                xFileName1 = xMapPath & "\Manager\Flash\" & xAdFileName2
                AxShockwaveFlash2.BGColor = xPanelB_BGColor
                If xHoroscopeType2 = "Random" Then
                    '-----------------------------------------------------------------------------
                    ' Display a Random Horoscope
                    '------------------------------------------------------------------Show Horoscope
                    Dim xHoroscope_B As String
                    xHoroscope_B = ""

                    Dim rnd As Random
                    rnd = New Random
                    Dim randomNumber As Integer

                    ' xPageTitle is the same field that panel A writes, so whichever panel ran
                    ' last decides its value.
                    randomNumber = rnd.Next(0, 12) 'randomNumber will be between 0 and 11
                    ' The mapping is the same as for panel A; for example, 9 gives "Capricorn",
                    ' "Capricorn.png" and xCapricorn_B.
                    If randomNumber = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_B = "Aries.png"
                        xHoroscope_B = xAries_B
                    End If
                    If randomNumber = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_B = "Taurus.png"
                        xHoroscope_B = xTaurus_B
                    End If
                    If randomNumber = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_B = "Gemini.png"
                        xHoroscope_B = xGemini_B
                    End If
                    If randomNumber = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_B = "Cancer.png"
                        xHoroscope_B = xCancer_B
                    End If
                    If randomNumber = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_B = "Leo.png"
                        xHoroscope_B = xLeo_B
                    End If
                    If randomNumber = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_B = "Virgo.png"
                        xHoroscope_B = xVirgo_B
                    End If
                    If randomNumber = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_B = "Libra.png"
                        xHoroscope_B = xLibra_B
                    End If
                    If randomNumber = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_B = "Scorpio.png"
                        xHoroscope_B = xScorpio_B
                    End If
                    If randomNumber = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_B = "Sagittarius.png"
                        xHoroscope_B = xSagittarius_B
                    End If
                    If randomNumber = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_B = "Capricorn.png"
                        xHoroscope_B = xCapricorn_B
                    End If
                    If randomNumber = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_B = "Aquarius.png"
                        xHoroscope_B = xAquarius_B
                    End If
                    If randomNumber = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_B = "Pisces.png"
                        xHoroscope_B = xPisces_B
                    End If
                    ' The icon file name gets the same WxIcons folder prefix as in panel A.
                    xStarSign_B = xMapPath & "\Manager\WxIcons\" & xStarSign_B

                    Dim xDate1 As String
                    xDate1 = FormatDateTime(Now.Date, DateFormat.LongDate)

                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = xFileName1
                    AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                    AxShockwaveFlash2.SetVariable("TodayDate", xDate1)
                    AxShockwaveFlash2.SetVariable("Horoscope", xHoroscope_B)
                    ' Panel B's audio is still sent under the variable name Audio1, the same name
                    ' that panel A uses.
                    AxShockwaveFlash2.SetVariable("Audio1", xAudio2)
                    AxShockwaveFlash2.Play()
                Else
                    ' This branch loads the same fixed list movie as panel A and overwrites
                    ' xAdFileName2 with its name.
                    xAdFileName2 = "12_Product_1001_Astrology_Purple_FU.swf"
                    xFileName1 = xMapPath & "\Manager\Flash\" & xAdFileName2
                    Dim xDate1 As String
                    xDate1 = FormatDateTime(Now.Date, DateFormat.LongDate)
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = xFileName1
                    ' As in panel A's list branch, xPageTitle and xStarSign_B are not set here and
                    ' carry their earlier values.
                    AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash2.SetVariable("StarSign", xStarSign_B)
                    AxShockwaveFlash2.SetVariable("ForDate", xDate1)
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
            Catch myerror As Exception
                Console.WriteLine(myerror.Message)
                ' The _2 suffix marks a failure while loading or feeding the second player. The
                ' display is still logged below.
                xFunctionName = "DSP1A_Horoscope2_2"
                xValue = "Error: " & myerror.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If

        ' STEP 4 & 5 ------------------------------------------------------------------------------
        EnterDisplayLog(xCampaignName, xDuration)
    End Sub


#End Region

End Class
