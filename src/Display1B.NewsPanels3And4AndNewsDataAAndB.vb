' Loads campaign settings and a random news item into shared form fields and plays them in ActiveX
' Shockwave Flash panels. ShowNews3 and ShowNews4 run the same sequence for panels C and D. Each
' sizes the control, reads one Campaign row by xCampaignID and calls GetNews_C or GetNews_D. It
' then picks a movie file variant from the image orientation, pushes text, image and audio into
' the movie as Flash variables, and calls EnterDisplayLog. GetNews_A and GetNews_B pick one random
' NewsData row from the category in xNewsCategory1 or xNewsCategory2 and store it in the _A or _B
' fields. All data passes through form-level fields rather than return values, and an exception
' caught in any Try block is written to Main.UpdateStatusLog while the method carries on.
Imports System.Data.SqlClient
Imports System.Security.Permissions
Imports System.net
Imports System.Char
Imports System.Windows.Forms

Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

    '------------------------------------------------
    '------------------------------------------------

    '-------------------------------------------------------------------------
    Private Sub ShowNews3()

        ' Fills panel C in three stages: campaign fields, then GetNews_C, then movie setup, which
        ' reads both earlier sets of fields, so the stages must keep this order. If the campaign
        ' query fails or finds no row, the x fields keep whatever an earlier call left in them,
        ' and the movie is still loaded with those values.
        Dim connectionString As String
        Dim myConnection As SqlConnection
        Dim sqlText As String


        ' With xDisplayFill set, the control fills its parent. Otherwise it is pinned to the
        ' top-left corner at the panel C width and height held in xDisplayPanelC_W and
        ' xDisplayPanelC_H.
        AxShockwaveFlash3.Show()

        If (xDisplayFill = True) Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New Point(0, 0)

        End If

        '================================================================
        '  Get Campaign Details
        '================================================================
        connectionString = My.Settings.ixsaVexConnectionString
        ' No Open call is made here, because SqlDataAdapter.Fill opens a closed connection itself
        ' and closes it again when done.
        myConnection = New SqlConnection(connectionString)

        Try

            ' CampaignID is sent as a parameter, not spliced into the text. CStr turns the ID into
            ' a string first, so AddWithValue sends a string parameter and the server compares it
            ' with the column under its own conversion rules.
            sqlText = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim daCampaignView As SqlDataAdapter = New SqlDataAdapter(sqlText, myConnection)
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsCampaignView As DataSet = New DataSet

            daCampaignView.Fill(dsCampaignView, "daCampaignView")

            ' Only row 0 is read. If the ID matched several rows, whichever row the server
            ' returned first would be used, and zero rows skips every assignment below.
            Dim countCampaignView As Integer = dsCampaignView.Tables("daCampaignView").Rows.Count

            If countCampaignView > 0 Then

                ' Every column follows the same pattern. A database null becomes a fixed default:
                ' an empty string for most, black for the background colour, EN for the language
                ' and Top Stories for the category. Otherwise the value is assigned with an
                ' implicit conversion to the field's type.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName3")) = True Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName3")
                End If

                ' AdName feeds both xCampaignName and xAdName, and xCampaignName is the one passed
                ' to EnterDisplayLog at the end of the method.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType3")) = True Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType3")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) = True Then
                    ' The default is a hex colour string in the same form that the BGColor
                    ' property of the Flash control receives further down.
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Language3")) = True Then
                    ' EN is the fallback language, and it selects the NEWS heading in the title
                    ' block below.
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Language3")
                End If


                '--------------------------------------------------------------------
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsCategory3")) = True Then
                    xNewsCategory3 = "Top Stories"
                Else
                    xNewsCategory3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsCategory3")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsWithImage3")) = True Then
                    xNewsWithImage3 = ""
                Else
                    xNewsWithImage3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsWithImage3")
                End If
                '----------------------------------------

                ' AUDIO
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio3")) = True Then
                    xAudio3 = ""
                Else
                    xAudio3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If

                ' The prefix is added only to a name longer than three characters. Example:
                ' xMapPath "C:\Site" with Audio3 "a.mp3" gives "C:\Site\Manager\Audio\a.mp3". An
                ' empty value stays empty.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

            End If

            ' This is reached only when Fill and every field read succeed. The catch block repeats
            ' the Close so the connection is released on the failure path too.
            myConnection.Close()

        Catch ex As Exception
            myConnection.Close()
            Console.WriteLine(ex.Message)
            ' The _1 suffix tags failures in the campaign lookup and _2 tags failures while
            ' choosing and starting the movie, so the status log shows which stage failed.
            xFunctionName = "DSP1B_News3_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '================================================================

        GetNews_C()

        '================================================================
        Dim FileC_3 As String

        Try

            ' The movie name is chosen by swapping its orientation suffix. Example: AdFileName3
            ' "Promo_P.swf" with an xImage_C longer than nine characters and xImageType_C "V"
            ' gives "Promo_V.swf". With an image of nine characters or fewer, "Promo_H.swf"
            ' becomes "Promo_P.swf". An image type other than V or H leaves the name unchanged.
            FileC_3 = xAdFileName3

            ' Nine characters is the cut-off for treating the image value as present. The SQL
            ' filter Len(Image) > 9 in GetNews_A and GetNews_B uses the same cut-off.
            If Len(xImage_C) > 9 Then
                ' Two replacements run for each orientation, so a name ending in either of the
                ' other two suffixes is converted. Replace changes every occurrence in the name,
                ' not only the final suffix.
                If xImageType_C = "V" Then
                    FileC_3 = Replace(FileC_3, "P.swf", "V.swf")
                End If
                If xImageType_C = "V" Then
                    FileC_3 = Replace(FileC_3, "H.swf", "V.swf")
                End If

                If xImageType_C = "H" Then
                    FileC_3 = Replace(FileC_3, "P.swf", "H.swf")
                End If
                If xImageType_C = "H" Then
                    FileC_3 = Replace(FileC_3, "V.swf", "H.swf")
                End If
            Else
                ' Without an image over nine characters, both the V and H suffixes fall back to
                ' P.swf.
                FileC_3 = Replace(FileC_3, "V.swf", "P.swf")
                FileC_3 = Replace(FileC_3, "H.swf", "P.swf")
            End If

            ' The chosen variant is written back to the shared field. If the next campaign lookup
            ' fails, the next call starts from this swapped name.
            xAdFileName3 = FileC_3

            ' A language code other than EN, FR or SP matches none of these tests. It leaves
            ' xNewsTitle at whatever value it last held, which may have been set by the other
            ' panel's method.
            If xLanguage3 = "EN" Then
                xNewsTitle = "NEWS"
            End If

            If xLanguage3 = "FR" Then
                xNewsTitle = "NOUVELLES"
            End If

            If xLanguage3 = "SP" Then
                xNewsTitle = "NOTICIAS"
            End If

            Dim xP_FlashMovie3 As String

            ' Example: xMapPath "C:\Site" with "Promo_V.swf" gives
            ' "C:\Site\Manager\Flash\Promo_V.swf".
            xP_FlashMovie3 = xMapPath & "\Manager\Flash\" & xAdFileName3

            ' The background colour is set and playback stopped before the new Movie path is
            ' assigned. The variables are then pushed, and Play is called last.
            AxShockwaveFlash3.BGColor = xPanelC_BGColor
            AxShockwaveFlash3.Stop()

            AxShockwaveFlash3.Movie = xP_FlashMovie3

            ' These strings are Flash variable names, so changing one here changes which variable
            ' in the movie receives the value.
            AxShockwaveFlash3.SetVariable("News", xNewsTitle)
            AxShockwaveFlash3.SetVariable("PageTitle", xHeadline_C)

            AxShockwaveFlash3.SetVariable("NewsBody", xNewsBody_C)
            AxShockwaveFlash3.SetVariable("Image1", xImage_C)

            ' Panel C passes its audio under the name Audio3, while panel D uses Audio4.
            AxShockwaveFlash3.SetVariable("Audio3", xAudio3)

            AxShockwaveFlash3.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1B_News3_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


        '================================================================
        EnterDisplayLog(xCampaignName, xDuration)


    End Sub
    '-------------------------------------------------------------------------
    Private Sub ShowNews4()

        ' Runs the same sequence as ShowNews3 for panel D, using the panel D size, the columns
        ' ending in 4, GetNews_D and the _D news fields. Both methods write the same
        ' xAdvertiserTitle, xCampaignName, xAdName, xTemplate, xLayout and xNewsTitle fields, so
        ' whichever runs last leaves its values there.
        Dim connectionString As String
        Dim myConnection As SqlConnection
        Dim sqlText As String


        AxShockwaveFlash4.Show()

        If (xDisplayFill = True) Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            ' The panel D size comes from xDisplayPanelD_W and xDisplayPanelD_H, and the control
            ' is pinned at the origin of its parent.
            AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New Point(0, 0)

        End If

        '================================================================
        '  Get Campaign Details
        '================================================================
        connectionString = My.Settings.ixsaVexConnectionString
        myConnection = New SqlConnection(connectionString)

        Try

            sqlText = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim daCampaignView As SqlDataAdapter = New SqlDataAdapter(sqlText, myConnection)
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsCampaignView As DataSet = New DataSet

            ' Fill opens and closes the connection itself. A failure here jumps to the catch block
            ' and skips every field update below.
            daCampaignView.Fill(dsCampaignView, "daCampaignView")

            Dim countCampaignView As Integer = dsCampaignView.Tables("daCampaignView").Rows.Count

            If countCampaignView > 0 Then

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName4")) = True Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName4")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType4")) = True Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType4")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' Like panel C, the panel D background falls back to black when the column is
                ' null.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) = True Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")
                End If


                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Language4")) = True Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Language4")
                End If


                '--------------------------------------------------------------------
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsCategory4")) = True Then
                    xNewsCategory4 = "Top Stories"
                Else
                    xNewsCategory4 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsCategory4")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsWithImage4")) = True Then
                    xNewsWithImage4 = ""
                Else
                    xNewsWithImage4 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsWithImage4")
                End If
                '----------------------------------------

                ' AUDIO
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio4")) = True Then
                    xAudio4 = ""
                Else
                    xAudio4 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If


                ' A name of three characters or fewer, such as "a.x", is passed to the movie
                ' without the audio folder prefix. Longer names get xMapPath plus \Manager\Audio\
                ' in front.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4

            End If

            myConnection.Close()

        Catch ex As Exception
            myConnection.Close()
            Console.WriteLine(ex.Message)
            ' The tags DSP1B_News4_1 and DSP1B_News4_2 mark the campaign stage and the movie stage
            ' for panel D in the status log.
            xFunctionName = "DSP1B_News4_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '================================================================

        GetNews_D()

        '================================================================
        Dim FileD_4 As String

        Try

            FileD_4 = xAdFileName4

            ' This is the same orientation choice as panel C. For example, "Promo_H.swf" with an
            ' xImage_D longer than nine characters and xImageType_D "V" becomes "Promo_V.swf".
            If Len(xImage_D) > 9 Then
                If xImageType_D = "V" Then
                    FileD_4 = Replace(FileD_4, "P.swf", "V.swf")
                End If
                If xImageType_D = "V" Then
                    FileD_4 = Replace(FileD_4, "H.swf", "V.swf")
                End If

                If xImageType_D = "H" Then
                    FileD_4 = Replace(FileD_4, "P.swf", "H.swf")
                End If
                If xImageType_D = "H" Then
                    FileD_4 = Replace(FileD_4, "V.swf", "H.swf")
                End If
            Else
                FileD_4 = Replace(FileD_4, "V.swf", "P.swf")
                FileD_4 = Replace(FileD_4, "H.swf", "P.swf")
            End If

            xAdFileName4 = FileD_4

            If xLanguage4 = "EN" Then
                xNewsTitle = "NEWS"
            End If

            If xLanguage4 = "FR" Then
                xNewsTitle = "NOUVELLES"
            End If

            If xLanguage4 = "SP" Then
                xNewsTitle = "NOTICIAS"
            End If

            Dim xP_FlashMovie4 As String

            ' The path is built after the suffix swap, so the variant chosen above is the file
            ' that gets loaded.
            xP_FlashMovie4 = xMapPath & "\Manager\Flash\" & xAdFileName4

            AxShockwaveFlash4.BGColor = xPanelD_BGColor
            AxShockwaveFlash4.Stop()

            AxShockwaveFlash4.Movie = xP_FlashMovie4

            AxShockwaveFlash4.SetVariable("News", xNewsTitle)
            AxShockwaveFlash4.SetVariable("PageTitle", xHeadline_D)

            AxShockwaveFlash4.SetVariable("NewsBody", xNewsBody_D)
            AxShockwaveFlash4.SetVariable("Image1", xImage_D)

            AxShockwaveFlash4.SetVariable("Audio4", xAudio4)

            AxShockwaveFlash4.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1B_News4_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try


        '================================================================
        EnterDisplayLog(xCampaignName, xDuration)

    End Sub
    '-------------------------------------------------------------------------

    Private Sub GetNews_A()

        ' Picks one random news item from the category in xNewsCategory1 and stores it in the _A
        ' fields. The caller must set xNewsCategory1 and xNewsWithImage1 first, since both shape
        ' the query.
        Dim dbConnection As SqlClient.SqlConnection
        Dim dsNews As DataSet
        Dim SqlText As String
        Dim NewNews As Random
        Dim NewsRecord As Integer


        '=======================================================================================
        '   Get News
        '=======================================================================================

        Dim connectionString As String

        connectionString = My.Settings.ixsaVexConnectionString
        dbConnection = New SqlConnection(connectionString)


        ' The fields are cleared before the query, so an empty result or a failure leaves them
        ' empty rather than holding the previous item.
        xHeadline_A = ""
        xNewsBody_A = ""
        xImage_A = ""
        xImageType_A = ""

        Try

            SqlText = ""

            ' When images are required, only rows whose Image value is longer than nine characters
            ' are fetched. This is the same test ShowNews3 and ShowNews4 use to choose an image
            ' variant.
            If xNewsWithImage1 = True Then
                SqlText = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                SqlText = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim dmAdapter As SqlDataAdapter = New SqlDataAdapter(SqlText, dbConnection)
            ' If() substitutes an empty string when xNewsCategory1 is Nothing, so the parameter
            ' always carries a string value.
            dmAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory1, ""))
            dsNews = New DataSet
            ' Every matching row is loaded, and the random choice below is made over that
            ' in-memory table.
            dmAdapter.Fill(dsNews, "daNews")

            Dim CountRecord As Integer = dsNews.Tables("daNews").Rows.Count

            NewsRecord = 0
            NewNews = New Random
            ' Random.Next(0, CountRecord) returns an index from 0 to CountRecord - 1, so with 5
            ' rows it returns 0 to 4. With 0 rows it returns 0, and the guard below keeps that
            ' index from being used.
            NewsRecord = NewNews.Next(0, CountRecord)

            If CountRecord <> 0 Then  ' records exist

                ' Each column is copied with nulls turned into empty strings, so none of the
                ' fields is left holding a database null.
                If IsDBNull(dsNews.Tables("daNews").Rows(NewsRecord).Item("Title")) = True Then
                    xHeadline_A = ""
                Else
                    xHeadline_A = dsNews.Tables("daNews").Rows(NewsRecord).Item("Title")
                End If

                If IsDBNull(dsNews.Tables("daNews").Rows(NewsRecord).Item("Description")) = True Then
                    xNewsBody_A = ""
                Else
                    xNewsBody_A = dsNews.Tables("daNews").Rows(NewsRecord).Item("Description")
                End If

                '---------------------------------------------------------
                If IsDBNull(dsNews.Tables("daNews").Rows(NewsRecord).Item("Image")) = True Then
                    xImage_A = ""
                Else
                    xImage_A = dsNews.Tables("daNews").Rows(NewsRecord).Item("Image")
                End If

                If IsDBNull(dsNews.Tables("daNews").Rows(NewsRecord).Item("ImageType")) = True Then
                    xImageType_A = ""
                Else
                    xImageType_A = dsNews.Tables("daNews").Rows(NewsRecord).Item("ImageType")
                End If
                '---------------------------------------------------------


            End If

            ' Fill has already closed the connection, and the Close here and in the catch block
            ' releases it explicitly on both paths.
            dbConnection.Close()

        Catch ex As Exception
            dbConnection.Close()
            Console.WriteLine(ex.Message)
            ' The tag GetNews_A identifies this method in the status log.
            xFunctionName = "GetNews_A"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '======================================================================================


    End Sub
    '='=====================================================================================
    Private Sub GetNews_B()

        ' Runs the same steps as GetNews_A, driven by xNewsWithImage2 and xNewsCategory2 and
        ' writing the _B fields.
        Dim dbConnection As SqlClient.SqlConnection
        Dim dsNews As DataSet
        Dim SqlText As String
        Dim NewNews As Random
        Dim NewsRecord As Integer


        '=======================================================================================
        '   Get News
        '=======================================================================================

        Dim connectionString As String

        connectionString = My.Settings.ixsaVexConnectionString
        dbConnection = New SqlConnection(connectionString)


        ' Clearing the fields first means a failed or empty lookup leaves panel B with empty
        ' strings.
        xHeadline_B = ""
        xNewsBody_B = ""
        xImage_B = ""
        xImageType_B = ""

        Try

            SqlText = ""

            If xNewsWithImage2 = True Then
                SqlText = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                SqlText = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim dmAdapter As SqlDataAdapter = New SqlDataAdapter(SqlText, dbConnection)
            ' As in GetNews_A, a Nothing category is sent as an empty string.
            dmAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory2, ""))
            dsNews = New DataSet
            dmAdapter.Fill(dsNews, "daNews")

            Dim CountRecord As Integer = dsNews.Tables("daNews").Rows.Count

            NewsRecord = 0
            NewNews = New Random
            ' Example: with 12 matching rows the index falls between 0 and 11. With none, the
            ' guard below skips every read.
            NewsRecord = NewNews.Next(0, CountRecord)

            If CountRecord <> 0 Then  ' records exist

                If IsDBNull(dsNews.Tables("daNews").Rows(NewsRecord).Item("Title")) = True Then
                    xHeadline_B = ""
                Else
                    xHeadline_B = dsNews.Tables("daNews").Rows(NewsRecord).Item("Title")
                End If

                If IsDBNull(dsNews.Tables("daNews").Rows(NewsRecord).Item("Description")) = True Then
                    xNewsBody_B = ""
                Else
                    xNewsBody_B = dsNews.Tables("daNews").Rows(NewsRecord).Item("Description")
                End If

                '---------------------------------------------------------
                If IsDBNull(dsNews.Tables("daNews").Rows(NewsRecord).Item("Image")) = True Then
                    xImage_B = ""
                Else
                    xImage_B = dsNews.Tables("daNews").Rows(NewsRecord).Item("Image")
                End If

                If IsDBNull(dsNews.Tables("daNews").Rows(NewsRecord).Item("ImageType")) = True Then
                    xImageType_B = ""
                Else
                    xImageType_B = dsNews.Tables("daNews").Rows(NewsRecord).Item("ImageType")
                End If
                '---------------------------------------------------------

            End If

            dbConnection.Close()

        Catch ex As Exception
            dbConnection.Close()
            Console.WriteLine(ex.Message)
            ' The tag GetNews_B identifies this method in the status log.
            xFunctionName = "GetNews_B"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '======================================================================================

    End Sub

End Class
