' Loads one campaign's settings from the Campaign table and plays a horoscope Flash movie in one
' of two panels, C and D, each handled by its own method with the same structure. Each method
' sizes its Flash control, reads one Campaign row into form fields with defaults for null columns,
' and then acts only when the panel's ad type is "Horoscope". In that case it calls the matching
' GetHoroscope routine and hands the movie either one randomly chosen sign or all twelve sign
' texts through SetVariable. Both methods overwrite the same general fields, such as the
' advertiser, ad name, layout and page title, so the method that runs last leaves its values
' there. Query errors and movie errors are caught in separate blocks and sent to
' Main.UpdateStatusLog; neither stops the method, which ends by recording the campaign name and
' duration with EnterDisplayLog.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

    'General

    'C Panel (Feed 3)

    'Layout

    'Audio

    'Horoscope

    'Flash

    Private Sub ShowHoroscope3()
        'note: this is modeled off of the Rotate display
        'one chief difference is that the DisplayPanel doesn't need to be restored to its original dimensions
        'as the horoscope panel doesn't vary in its display dimensions

        Me.AxShockwaveFlash3.Show()

        ' Locals for the single Campaign query; SQLException3 is also the variable used by the
        ' first Catch, so that Catch takes any Exception, not only SQL errors.
        Dim SQLConnection3 As System.Data.SqlClient.SqlConnection
        Dim SQLConnectionStr3 As String
        Dim SQLDataAdapter3 As SqlClient.SqlDataAdapter
        Dim SQLDataSet3 As DataSet
        Dim SQLCommand3 As String
        Dim SQLRowCount3 As Integer
        Dim SQLException3 As Exception


        Dim FlashFilenameAndPath3 As String
        ' Used only by the Random branch to pick one of the twelve signs.
        Dim MyRandomNum As System.Random

        Dim MyRandomNumber As Integer
        Dim MyHoroscope As String

        ' MyTodayDate feeds the single-sign movie's TodayDate variable and MyForDate the
        ' twelve-sign movie's ForDate variable; both use the same date format.
        Dim MyTodayDate As String
        Dim MyForDate As String
        ' Variable for the second Catch, which covers only the Flash loading step.
        Dim SQLException4i As Exception

        'Template
        'Set the size of the PanelC to fill whatever is available
        If Me.xDisplayFill = True Then
            ' Fill makes the control take all of its container, so the stored panel C width and
            ' height are ignored in this case.
            Me.AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            ' Dock is cleared before Size is set because a docked control has its size imposed by
            ' its container, and the new size would not hold.
            Me.AxShockwaveFlash3.Dock = DockStyle.None
            ' Width and height come from the stored panel C dimensions, and the control is pinned
            ' to the top-left corner of its container.
            Me.AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            Me.AxShockwaveFlash3.Location = New Point(0, 0)
        End If

        ' The connection string comes from the application settings, so each call reads whatever
        ' value is currently configured.
        SQLConnectionStr3 = My.Settings.ixsaVexConnectionString

        SQLConnection3 = New SqlConnection(SQLConnectionStr3)

        ' Only the database read is inside this Try; a failure here is logged and the method
        ' carries on to the display step with the fields as they were.
        Try

            'Get Horoscope information for panel C

            SQLCommand3 = "SELECT * FROM Campaign WHERE CampaignID = '" & xCampaignID & "'"

            ' The adapter opens the closed connection itself for Fill and closes it again
            ' afterwards, so no explicit Open is needed.
            SQLDataAdapter3 = New SqlClient.SqlDataAdapter(SQLCommand3, SQLConnection3)
            SQLDataSet3 = New DataSet()
            ' "daCampaignView" is only the name given to the result table inside this DataSet; the
            ' lookups below use it.
            SQLDataAdapter3.Fill(SQLDataSet3, "daCampaignView")

            SQLRowCount3 = SQLDataSet3.Tables("daCampaignView").Rows.Count

            ' With no matching row none of the fields below are touched, so they keep the values
            ' an earlier call left, and the display step still runs.
            If SQLRowCount3 > 0 Then

                'Load fields
                'General
                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    ' Every column read below follows this pattern: DBNull gives a default,
                    ' usually an empty string, and otherwise the value is assigned with an
                    ' implicit conversion to the field's type.
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = SQLDataSet3.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If
                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = SQLDataSet3.Tables("daCampaignView").Rows(0)("AdFileName")
                End If
                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    ' AdName is read twice: here it fills xCampaignName, which is later passed to
                    ' EnterDisplayLog, and in the Flash group it fills xAdName.
                    xCampaignName = ""
                Else
                    xCampaignName = SQLDataSet3.Tables("daCampaignView").Rows(0)("AdName")
                End If

                'Flash
                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = SQLDataSet3.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = SQLDataSet3.Tables("daCampaignView").Rows(0)("MediaType")
                End If

                'Layout
                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = SQLDataSet3.Tables("daCampaignView").Rows(0)("Template")
                End If


                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = SQLDataSet3.Tables("daCampaignView").Rows(0)("Layout")
                End If
                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("PanelC_BGColor")) = True Then
                    ' A null background colour falls back to the fixed string "#000000", which is
                    ' passed unchanged to the Flash control's BGColor below.
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = SQLDataSet3.Tables("daCampaignView").Rows(0)("PanelC_BGColor")
                End If

                'Language
                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("Language3")) = True Then
                    ' A null language becomes "EN"; xLanguage3 is set here but not used again in
                    ' this method.
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = SQLDataSet3.Tables("daCampaignView").Rows(0)("Language3")
                End If

                'Horoscope
                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("HoroscopeType3")) = True Then
                    ' A null HoroscopeType3 becomes "Random". Any other stored text, not just a
                    ' weekly label, sends the method into the twelve-sign branch below.
                    xHoroscopeType3 = "Random"
                Else
                    xHoroscopeType3 = SQLDataSet3.Tables("daCampaignView").Rows(0)("HoroscopeType3")
                End If

                'Audio
                If IsDBNull(SQLDataSet3.Tables("daCampaignView").Rows(0)("Audio3")) = True Then
                    xAudio3 = ""
                Else
                    xAudio3 = SQLDataSet3.Tables("daCampaignView").Rows(0)("Audio3")
                End If

                ' Only values longer than three characters get the folder prefix; for example,
                ' "a.mp3" becomes xMapPath + "\Manager\Audio\a.mp3", while an empty string from a
                ' null column stays empty and goes to the movie as is.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath + "\Manager\Audio\" + xAudio3

            End If

            ' Closing an already closed SqlConnection does nothing, so this call is harmless after
            ' Fill has closed it.
            SQLConnection3.Close()

        Catch SQLException3

            ' The connection is closed here too so that a failure part-way through does not leave
            ' it open.
            SQLConnection3.Close()
            Console.WriteLine(SQLException3.Message)
            ' The tag "DSP1A_Horoscope3_1" marks query failures for panel C in the status log;
            ' movie failures use "_2".
            xFunctionName = "DSP1A_Horoscope3_1"
            xValue = "Error: " & SQLException3.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' xAdType3 is not set in this method, so it must already hold the panel C ad type; any
        ' value other than "Horoscope" skips straight to the display log.
        If xAdType3 = "Horoscope" Then
            ' GetHoroscope_C runs before any of the twelve _C sign fields are read. It sits
            ' outside the second Try, so an exception from it is not logged here and skips the
            ' rest of the method, including EnterDisplayLog.
            GetHoroscope_C()

            Try
                'Load the panel with a movie for selected product

                FlashFilenameAndPath3 = xMapPath + "\Manager\Flash\" + xAdFileName3
                ' The movie path above uses xAdFileName3, not the xAdFileName just read from the
                ' Campaign row. In the Random branch xAdFileName3 must therefore already be set
                ' when this method is called.
                Me.AxShockwaveFlash3.BGColor = xPanelC_BGColor

                'This is the random generated star sign
                'If the horoscopetype is random, then we should pick up a random horoscope and data to display
                If xHoroscopeType3 = "Random" Then

                    MyHoroscope = ""
                    ' A fresh Random is made on every call, seeded from the system clock.
                    MyRandomNum = New System.Random()
                    ' Next(0, 12) excludes its upper bound and returns 0 to 11, so exactly one of
                    ' the twelve blocks below matches; for example, 4 selects Leo and that sign's
                    ' text.
                    MyRandomNumber = MyRandomNum.Next(0, 12)

                    If MyRandomNumber = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_C = "Aries.png"
                        MyHoroscope = xAries_C
                    End If

                    If MyRandomNumber = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_C = "Taurus.png"
                        MyHoroscope = xTaurus_C
                    End If

                    If MyRandomNumber = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_C = "Gemini.png"
                        MyHoroscope = xGemini_C
                    End If

                    If MyRandomNumber = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_C = "Cancer.png"
                        MyHoroscope = xCancer_C
                    End If

                    If MyRandomNumber = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_C = "Leo.png"
                        MyHoroscope = xLeo_C
                    End If

                    If MyRandomNumber = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_C = "Virgo.png"
                        MyHoroscope = xVirgo_C
                    End If

                    If MyRandomNumber = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_C = "Libra.png"
                        MyHoroscope = xLibra_C
                    End If

                    If MyRandomNumber = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_C = "Scorpio.png"
                        MyHoroscope = xScorpio_C
                    End If

                    If MyRandomNumber = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_C = "Sagittarius.png"
                        MyHoroscope = xSagittarius_C
                    End If

                    If MyRandomNumber = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_C = "Capricorn.png"
                        MyHoroscope = xCapricorn_C
                    End If

                    If MyRandomNumber = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_C = "Aquarius.png"
                        MyHoroscope = xAquarius_C
                    End If

                    If MyRandomNumber = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_C = "Pisces.png"
                        MyHoroscope = xPisces_C
                    End If

                    ' Turns the bare icon name into a full path; for example, "Leo.png" becomes
                    ' xMapPath + "\Manager\WxIcons\Leo.png".
                    xStarSign_C = xMapPath + "\Manager\WxIcons\" + xStarSign_C

                    ' The date text uses the long date pattern of the current culture, so its
                    ' wording follows the machine's regional settings.
                    MyTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)
                    ' The playing movie is stopped before a new one is loaded into the control.
                    Me.AxShockwaveFlash3.Stop()

                    ' The variables are set after Movie is assigned, so they reach the newly
                    ' loaded movie. The names PageTitle, StarSign, TodayDate, Horoscope and Audio1
                    ' must match the names the movie reads.
                    Me.AxShockwaveFlash3.Movie = FlashFilenameAndPath3
                    Me.AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    Me.AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    Me.AxShockwaveFlash3.SetVariable("TodayDate", MyTodayDate)
                    Me.AxShockwaveFlash3.SetVariable("Horoscope", MyHoroscope)
                    ' Audio1 receives either the full audio path built earlier or the short or
                    ' empty value left unchanged.
                    Me.AxShockwaveFlash3.SetVariable("Audio1", xAudio3)

                    ' Play starts only after all the variables are in place.
                    Me.AxShockwaveFlash3.Play()
                    'If the horoscopetype is 'THIS WEEK's PREDICTION', then we should load all 12 star signs with the same data
                Else

                    ' This branch ignores the campaign's file name and always loads the fixed
                    ' twelve-sign movie. It also overwrites xAdFileName3, so a later Random call
                    ' will use this name unless the field is set again.
                    xAdFileName3 = "12_Product_1001_Astrology_Purple_FU.swf"

                    FlashFilenameAndPath3 = xMapPath + "\Manager\Flash\" + xAdFileName3
                    MyForDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    Me.AxShockwaveFlash3.Stop()

                    Me.AxShockwaveFlash3.Movie = FlashFilenameAndPath3

                    ' xPageTitle and xStarSign_C are not assigned in this branch, so they carry
                    ' over whatever an earlier call left. That may already be a full icon path
                    ' from the Random branch.
                    Me.AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle)
                    Me.AxShockwaveFlash3.SetVariable("StarSign", xStarSign_C)
                    Me.AxShockwaveFlash3.SetVariable("ForDate", MyForDate)
                    ' Line1 to Line12 carry the twelve sign texts in zodiac order, Aries first and
                    ' Pisces last, the same order the Random branch numbers 0 to 11.
                    Me.AxShockwaveFlash3.SetVariable("Line1", xAries_C)
                    Me.AxShockwaveFlash3.SetVariable("Line2", xTaurus_C)
                    Me.AxShockwaveFlash3.SetVariable("Line3", xGemini_C)
                    Me.AxShockwaveFlash3.SetVariable("Line4", xCancer_C)
                    Me.AxShockwaveFlash3.SetVariable("Line5", xLeo_C)
                    Me.AxShockwaveFlash3.SetVariable("Line6", xVirgo_C)
                    Me.AxShockwaveFlash3.SetVariable("Line7", xLibra_C)
                    Me.AxShockwaveFlash3.SetVariable("Line8", xScorpio_C)
                    Me.AxShockwaveFlash3.SetVariable("Line9", xSagittarius_C)
                    Me.AxShockwaveFlash3.SetVariable("Line10", xCapricorn_C)
                    Me.AxShockwaveFlash3.SetVariable("Line11", xAquarius_C)
                    Me.AxShockwaveFlash3.SetVariable("Line12", xPisces_C)
                    Me.AxShockwaveFlash3.SetVariable("Audio1", xAudio3)

                    Me.AxShockwaveFlash3.Play()

                End If

            Catch SQLException4i

                ' Any failure while loading or feeding the movie is logged under
                ' "DSP1A_Horoscope3_2", and execution continues to the display log.
                Console.WriteLine(SQLException4i.Message)
                xFunctionName = "DSP1A_Horoscope3_2"
                xValue = "Error: " & SQLException4i.Message
                Main.UpdateStatusLog(xFunctionName, xValue)

            End Try
        End If

        ' This runs when the ad type is not "Horoscope" and after either Catch. If the query found
        ' no row, xCampaignName may still hold an earlier campaign's name. xDuration is converted
        ' to text for the log.
        EnterDisplayLog(xCampaignName, CStr(xDuration))

    End Sub

    ''' <summary>
    ''' Panel D counterpart of ShowHoroscope3, using the _D sign fields, PanelD_BGColor, Language4,
    ''' HoroscopeType4 and Audio4. It writes to the same shared xPageTitle and campaign
    ''' fields.
    ''' </summary>
    Private Sub ShowHoroscope4()
        'note: this is modeled off of the Rotate display
        'one chief difference is that the DisplayPanel doesn't need to be restored to its original dimensions
        'as the horoscope panel doesn't vary in its display dimensions

        Me.AxShockwaveFlash4.Show()

        ' Same local layout as panel C, with a 4 suffix.
        Dim SQLConnection4 As System.Data.SqlClient.SqlConnection
        Dim SQLConnectionStr4 As String
        Dim SQLDataAdapter4 As SqlClient.SqlDataAdapter
        Dim SQLDataSet4 As DataSet
        Dim SQLCommand4 As String
        Dim SQLRowCount4 As Integer
        Dim SQLException4 As Exception


        Dim FlashFilenameAndPath4 As String

        'Horoscopes

        Dim MyRandomNum As System.Random

        Dim MyRandomNumber As Integer
        Dim MyHoroscope As String

        Dim MyTodayDate As String
        Dim MyForDate As String
        Dim SQLException4i As Exception

        'Template
        'Set the size of the PanelD to fill whatever is available
        If Me.xDisplayFill = True Then
            ' As for panel C, Fill ignores the stored panel D size.
            Me.AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            ' Dock is cleared first so that the panel D width and height below take effect.
            Me.AxShockwaveFlash4.Dock = DockStyle.None
            Me.AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            Me.AxShockwaveFlash4.Location = New Point(0, 0)
        End If

        SQLConnectionStr4 = My.Settings.ixsaVexConnectionString

        SQLConnection4 = New SqlConnection(SQLConnectionStr4)

        Try

            'Get Horoscope information for panel D

            SQLCommand4 = "SELECT * FROM Campaign WHERE CampaignID = '" & xCampaignID & "'"

            SQLDataAdapter4 = New SqlClient.SqlDataAdapter(SQLCommand4, SQLConnection4)
            SQLDataSet4 = New DataSet()
            ' A fresh DataSet is filled on each call, so no rows carry over from a previous query
            ' or from the panel C method.
            SQLDataAdapter4.Fill(SQLDataSet4, "daCampaignView")

            SQLRowCount4 = SQLDataSet4.Tables("daCampaignView").Rows.Count

            ' With zero rows, the panel D fields below keep their earlier values, just as for
            ' panel C.
            If SQLRowCount4 > 0 Then

                'Load fields
                'General
                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = SQLDataSet4.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If
                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = SQLDataSet4.Tables("daCampaignView").Rows(0)("AdFileName")
                End If
                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    ' These general fields are the same ones ShowHoroscope3 sets, so the method
                    ' called later decides the values that remain.
                    xCampaignName = ""
                Else
                    xCampaignName = SQLDataSet4.Tables("daCampaignView").Rows(0)("AdName")
                End If

                'Flash
                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = SQLDataSet4.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = SQLDataSet4.Tables("daCampaignView").Rows(0)("MediaType")
                End If

                'Layout
                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = SQLDataSet4.Tables("daCampaignView").Rows(0)("Template")
                End If


                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = SQLDataSet4.Tables("daCampaignView").Rows(0)("Layout")
                End If
                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("PanelD_BGColor")) = True Then
                    ' A null panel D colour gets the same "#000000" fallback as panel C.
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = SQLDataSet4.Tables("daCampaignView").Rows(0)("PanelD_BGColor")
                End If

                'Language
                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("Language4")) = True Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = SQLDataSet4.Tables("daCampaignView").Rows(0)("Language4")
                End If

                'Horoscope
                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("HoroscopeType4")) = True Then
                    ' Any non-null HoroscopeType4 value other than "Random" selects the
                    ' twelve-sign branch.
                    xHoroscopeType4 = "Random"
                Else
                    xHoroscopeType4 = SQLDataSet4.Tables("daCampaignView").Rows(0)("HoroscopeType4")
                End If

                'Audio
                If IsDBNull(SQLDataSet4.Tables("daCampaignView").Rows(0)("Audio4")) = True Then
                    xAudio4 = ""
                Else
                    xAudio4 = SQLDataSet4.Tables("daCampaignView").Rows(0)("Audio4")
                End If

                ' Same rule as panel C: only values longer than three characters are prefixed with
                ' the audio folder.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath + "\Manager\Audio\" + xAudio4

            End If

            SQLConnection4.Close()

        Catch SQLException4

            SQLConnection4.Close()
            Console.WriteLine(SQLException4.Message)
            ' "DSP1A_Horoscope4_1" tags panel D query failures in the status log.
            xFunctionName = "DSP1A_Horoscope4_1"
            xValue = "Error: " & SQLException4.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' xAdType4 must already hold the panel D ad type; other values go straight to the display
        ' log.
        If xAdType4 = "Horoscope" Then
            ' GetHoroscope_D runs before any _D sign field is read and outside the Try, so an
            ' exception from it ends the method without logging here.
            GetHoroscope_D
            Try
                'Load the panel with a movie for selected product

                FlashFilenameAndPath4 = xMapPath + "\Manager\Flash\" + xAdFileName4
                ' The path uses xAdFileName4, which the Random branch expects to be set already.
                Me.AxShockwaveFlash4.BGColor = xPanelD_BGColor

                'This is the random generated star sign
                'If the horoscopetype is random, then we should pick up a random horoscope and data to display
                If xHoroscopeType4 = "Random" Then

                    MyHoroscope = ""
                    MyRandomNum = New System.Random()
                    ' The upper bound of 12 is excluded, so the result is 0 to 11 and exactly one
                    ' block below matches.
                    MyRandomNumber = MyRandomNum.Next(0, 12)

                    If MyRandomNumber = 0 Then
                        xPageTitle = "Aries"
                        xStarSign_D = "Aries.png"
                        MyHoroscope = xAries_D
                    End If

                    If MyRandomNumber = 1 Then
                        xPageTitle = "Taurus"
                        xStarSign_D = "Taurus.png"
                        MyHoroscope = xTaurus_D
                    End If

                    If MyRandomNumber = 2 Then
                        xPageTitle = "Gemini"
                        xStarSign_D = "Gemini.png"
                        MyHoroscope = xGemini_D
                    End If

                    If MyRandomNumber = 3 Then
                        xPageTitle = "Cancer"
                        xStarSign_D = "Cancer.png"
                        MyHoroscope = xCancer_D
                    End If

                    If MyRandomNumber = 4 Then
                        xPageTitle = "Leo"
                        xStarSign_D = "Leo.png"
                        MyHoroscope = xLeo_D
                    End If

                    If MyRandomNumber = 5 Then
                        xPageTitle = "Virgo"
                        xStarSign_D = "Virgo.png"
                        MyHoroscope = xVirgo_D
                    End If

                    If MyRandomNumber = 6 Then
                        xPageTitle = "Libra"
                        xStarSign_D = "Libra.png"
                        MyHoroscope = xLibra_D
                    End If

                    If MyRandomNumber = 7 Then
                        xPageTitle = "Scorpio"
                        xStarSign_D = "Scorpio.png"
                        MyHoroscope = xScorpio_D
                    End If

                    If MyRandomNumber = 8 Then
                        xPageTitle = "Sagittarius"
                        xStarSign_D = "Sagittarius.png"
                        MyHoroscope = xSagittarius_D
                    End If

                    If MyRandomNumber = 9 Then
                        xPageTitle = "Capricorn"
                        xStarSign_D = "Capricorn.png"
                        MyHoroscope = xCapricorn_D
                    End If

                    If MyRandomNumber = 10 Then
                        xPageTitle = "Aquarius"
                        xStarSign_D = "Aquarius.png"
                        MyHoroscope = xAquarius_D
                    End If

                    If MyRandomNumber = 11 Then
                        xPageTitle = "Pisces"
                        xStarSign_D = "Pisces.png"
                        MyHoroscope = xPisces_D
                    End If

                    ' Builds the full icon path for panel D from the bare file name chosen above.
                    xStarSign_D = xMapPath + "\Manager\WxIcons\" + xStarSign_D

                    MyTodayDate = FormatDateTime(Now.Date, DateFormat.LongDate)
                    ' The movie is stopped, reloaded and given its variables before Play, in the
                    ' same order as panel C.
                    Me.AxShockwaveFlash4.Stop()

                    Me.AxShockwaveFlash4.Movie = FlashFilenameAndPath4
                    Me.AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    Me.AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    Me.AxShockwaveFlash4.SetVariable("TodayDate", MyTodayDate)
                    Me.AxShockwaveFlash4.SetVariable("Horoscope", MyHoroscope)
                    Me.AxShockwaveFlash4.SetVariable("Audio1", xAudio4)

                    Me.AxShockwaveFlash4.Play()
                    'If the horoscopetype is 'THIS WEEK's PREDICTION', then we should load all 12 star signs with the same data
                Else

                    ' The fixed twelve-sign movie replaces xAdFileName4 here too, which affects
                    ' later Random calls for panel D.
                    xAdFileName4 = "12_Product_1001_Astrology_Purple_FU.swf"

                    FlashFilenameAndPath4 = xMapPath + "\Manager\Flash\" + xAdFileName4
                    MyForDate = FormatDateTime(Now.Date, DateFormat.LongDate)

                    Me.AxShockwaveFlash4.Stop()

                    Me.AxShockwaveFlash4.Movie = FlashFilenameAndPath4

                    ' xPageTitle and xStarSign_D are not set in this branch; they pass on values
                    ' from an earlier call, possibly one made for panel C in the case of
                    ' xPageTitle.
                    Me.AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle)
                    Me.AxShockwaveFlash4.SetVariable("StarSign", xStarSign_D)
                    Me.AxShockwaveFlash4.SetVariable("ForDate", MyForDate)
                    Me.AxShockwaveFlash4.SetVariable("Line1", xAries_D)
                    Me.AxShockwaveFlash4.SetVariable("Line2", xTaurus_D)
                    Me.AxShockwaveFlash4.SetVariable("Line3", xGemini_D)
                    Me.AxShockwaveFlash4.SetVariable("Line4", xCancer_D)
                    Me.AxShockwaveFlash4.SetVariable("Line5", xLeo_D)
                    Me.AxShockwaveFlash4.SetVariable("Line6", xVirgo_D)
                    Me.AxShockwaveFlash4.SetVariable("Line7", xLibra_D)
                    Me.AxShockwaveFlash4.SetVariable("Line8", xScorpio_D)
                    Me.AxShockwaveFlash4.SetVariable("Line9", xSagittarius_D)
                    Me.AxShockwaveFlash4.SetVariable("Line10", xCapricorn_D)
                    Me.AxShockwaveFlash4.SetVariable("Line11", xAquarius_D)
                    Me.AxShockwaveFlash4.SetVariable("Line12", xPisces_D)

                    ' Audio is passed last, as either the prefixed path or the unchanged short
                    ' value.
                    Me.AxShockwaveFlash4.SetVariable("Audio1", xAudio4)

                    Me.AxShockwaveFlash4.Play()
                End If

            Catch SQLException4i

                Console.WriteLine(SQLException4i.Message)
                ' "DSP1A_Horoscope4_2" tags panel D movie failures; execution still reaches the
                ' display log.
                xFunctionName = "DSP1A_Horoscope4_2"
                xValue = "Error: " & SQLException4i.Message
                Main.UpdateStatusLog(xFunctionName, xValue)

            End Try
        End If

        ' Records the panel D run under whatever xCampaignName holds at this point, which
        ' ShowHoroscope3 may have set if this query found no row.
        EnterDisplayLog(xCampaignName, CStr(xDuration))

    End Sub

End Class
