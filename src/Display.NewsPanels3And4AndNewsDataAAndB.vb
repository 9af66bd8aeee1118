' Two on-screen news panels are driven here, plus news picking for two more panels, all through
' fields shared across the Display form. ShowNews3 and ShowNews4 each sit a Flash control over
' their panel and read the current campaign row into panel-specific fields. They then call the
' matching news fetcher, pick a portrait, vertical or horizontal movie from whether the fetched
' story has an image, and push title, headline, body, image and audio into the movie. Each then
' logs the showing and arms DisplayTimer. GetNews_A and GetNews_B pick one random story of a
' category and leave its parts in their own fields.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports AxWMPLib
Imports WMPLib
Imports System.Security.Cryptography
Imports System.Threading
Imports System.IO.Ports
Imports System.Windows.Forms

Partial Public Class Display
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the panel C news movie for the campaign in xCampaignID and schedules the next display
    ''' step through DisplayTimer. Each stage has its own Try, so a failed campaign read still lets
    ''' the movie stage run with whatever field values were left from earlier calls.
    ''' </summary>
    Private Sub ShowNews3()
        AxShockwaveFlash3.Show()

        ' Fill mode lets the control stretch with its container; otherwise it gets the fixed panel
        ' C size, anchored at the top-left corner.
        If xDisplayFill = True Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New System.Drawing.Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New Point(0, 0)
        End If

        Dim objConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)

        Try
            Dim strSelect As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            Dim daCampaignView As SqlDataAdapter = New SqlDataAdapter(strSelect, objConnection)
            ' The ID is sent as a string parameter, so SQL Server converts it when comparing with
            ' CampaignID.
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsCampaignView As DataSet = New DataSet()

            daCampaignView.Fill(dsCampaignView, "daCampaignView")
            Dim intCountCampaign As Integer = dsCampaignView.Tables("daCampaignView").Rows.Count

            ' With no matching row every campaign field keeps its previous value, including values
            ' from another campaign.
            If intCountCampaign > 0 Then
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("AdvertiserTitle"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("AdFileName3")) Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("AdFileName3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("AdName"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("AdName"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("MediaType3")) Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("MediaType3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Template"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Layout"))
                End If
                ' Missing panel settings fall back to a black background, English, the "Top
                ' Stories" category and no image requirement, so later steps always have a usable
                ' value.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("PanelC_BGColor"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Language3")) Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Language3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("NewsCategory3")) Then
                    xNewsCategory3 = "Top Stories"
                Else
                    xNewsCategory3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("NewsCategory3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("NewsWithImage3")) Then
                    xNewsWithImage3 = False
                Else
                    xNewsWithImage3 = CBool(dsCampaignView.Tables("daCampaignView").Rows(0)("NewsWithImage3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Audio3"))
                End If
                ' Only names longer than three characters are treated as a file and turned into a
                ' full path, for example "a.mp3" becomes xMapPath & "\Manager\Audio\a.mp3";
                ' shorter values reach the movie as they are.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath + "\Manager\Audio\" & xAudio3
            End If
            objConnection.Close()
        Catch exError As Exception
            ' The connection is closed here too, because an exception skips the Close at the end
            ' of the Try block.
            objConnection.Close()
            Console.WriteLine(exError.Message)
            xFunctionName = "DSP_News3_1"
            xValue = "Error: " + exError.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


        ' The movie choice and the variables below read xImage_C, xImageType_C, xHeadline_C and
        ' xNewsBody_C, so those must be current once this call returns.
        GetNews_C()

        Try
            Dim strFlashMovie3 As String = xAdFileName3
            ' An image value longer than nine characters counts as a real image, matching the
            ' Len(Image) > 9 filter in the news queries. Example: "Promo_P.swf" with image type
            ' "V" becomes "Promo_V.swf", and with "H" it becomes "Promo_H.swf". Any other type
            ' leaves the name unchanged.
            If Len(xImage_C) > 9 Then
                If xImageType_C = "V" Then
                    strFlashMovie3 = Replace(strFlashMovie3, "P.swf", "V.swf")
                End If
                If xImageType_C = "V" Then
                    strFlashMovie3 = Replace(strFlashMovie3, "H.swf", "V.swf")
                End If
                If xImageType_C = "H" Then
                    strFlashMovie3 = Replace(strFlashMovie3, "P.swf", "H.swf")
                End If
                If xImageType_C = "H" Then
                    strFlashMovie3 = Replace(strFlashMovie3, "V.swf", "H.swf")
                End If
            Else
                ' Without an image, any orientation suffix is turned back into the portrait
                ' variant, so "Promo_H.swf" becomes "Promo_P.swf". Replace acts on every
                ' occurrence anywhere in the name.
                strFlashMovie3 = Replace(strFlashMovie3, "V.swf", "P.swf")
                strFlashMovie3 = Replace(strFlashMovie3, "H.swf", "P.swf")
            End If
            ' The adjusted name is stored back, so the next call starts from the variant chosen
            ' here rather than from the database value.
            xAdFileName3 = strFlashMovie3

            ' Only EN, FR and SP are mapped. Any other language code leaves xNewsTitle as set by
            ' the last panel that ran.
            If xLanguage3 = "EN" Then
                xNewsTitle = "NEWS"
            End If
            If xLanguage3 = "FR" Then
                xNewsTitle = "NOUVELLES"
            End If
            If xLanguage3 = "SP" Then
                xNewsTitle = "NOTICIAS"
            End If


            ' Flash movies are loaded from the Manager\Flash folder under xMapPath, using the
            ' suffix-adjusted file name.
            Dim myPathName3 As String = xMapPath + "\Manager\Flash\" & xAdFileName3
            AxShockwaveFlash3.BGColor = xPanelC_BGColor
            ' The running movie is stopped before the new Movie path is assigned. The variables
            ' are set before Play, so the movie can read them.
            AxShockwaveFlash3.Stop()
            AxShockwaveFlash3.Movie = myPathName3
            AxShockwaveFlash3.SetVariable("News", xNewsTitle)
            AxShockwaveFlash3.SetVariable("PageTitle", xHeadline_C)
            AxShockwaveFlash3.SetVariable("NewsBody", xNewsBody_C)
            AxShockwaveFlash3.SetVariable("Image1", xImage_C)
            AxShockwaveFlash3.SetVariable("Audio3", xAudio3)
            AxShockwaveFlash3.Play()

        Catch exError As Exception
            Console.WriteLine(exError.Message)
            xFunctionName = "DSP_News3_2"
            xValue = "Error: " + exError.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The showing is logged under the campaign name with the planned duration, even if loading
        ' the movie failed.
        EnterDisplayLog(xCampaignName, CStr(xDuration))

        ' One second is added to the configured seconds, so a duration of 10 gives an Interval of
        ' 11000 ms.
        DisplayTimer.Interval = (xDuration + 1) * 1000
        DisplayTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Panel D counterpart of ShowNews3: same stages and fallbacks, but using the D panel size, the
    ''' columns ending in 4, GetNews_D and AxShockwaveFlash4.
    ''' </summary>
    Private Sub ShowNews4()
        AxShockwaveFlash4.Show()

        If xDisplayFill = True Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            AxShockwaveFlash4.Size = New System.Drawing.Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New Point(0, 0)
        End If

        Dim objConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)

        Try
            Dim strSelect As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            Dim daCampaignView As SqlDataAdapter = New SqlDataAdapter(strSelect, objConnection)
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsCampaignView As DataSet = New DataSet()

            daCampaignView.Fill(dsCampaignView, "daCampaignView")
            Dim intCountCampaign As Integer = dsCampaignView.Tables("daCampaignView").Rows.Count

            If intCountCampaign > 0 Then
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("AdvertiserTitle"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("AdFileName4")) Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("AdFileName4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("AdName"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("AdName"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("MediaType4")) Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("MediaType4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Template"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Layout"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("PanelD_BGColor")) Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("PanelD_BGColor"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Language4")) Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Language4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("NewsCategory4")) Then
                    xNewsCategory4 = "Top Stories"
                Else
                    xNewsCategory4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("NewsCategory4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("NewsWithImage4")) Then
                    xNewsWithImage4 = False
                Else
                    xNewsWithImage4 = CBool(dsCampaignView.Tables("daCampaignView").Rows(0)("NewsWithImage4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Audio4"))
                End If
                ' Audio names longer than three characters become full paths under Manager\Audio,
                ' as for panel C.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath + "\Manager\Audio\" & xAudio4
            End If
            objConnection.Close()
        Catch exError As Exception
            objConnection.Close()
            Console.WriteLine(exError.Message)
            xFunctionName = "DSP_News4_1"
            xValue = "Error: " + exError.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The _D news fields read below must be current once this call returns.
        GetNews_D()

        Try
            Dim strFlashMovie4 As String = xAdFileName4
            ' The same nine-character image test and P/V/H suffix swapping as panel C decide which
            ' movie variant is loaded.
            If Len(xImage_D) > 9 Then
                If xImageType_D = "V" Then
                    strFlashMovie4 = Replace(strFlashMovie4, "P.swf", "V.swf")
                End If
                If xImageType_D = "V" Then
                    strFlashMovie4 = Replace(strFlashMovie4, "H.swf", "V.swf")
                End If
                If xImageType_D = "H" Then
                    strFlashMovie4 = Replace(strFlashMovie4, "P.swf", "H.swf")
                End If
                If xImageType_D = "H" Then
                    strFlashMovie4 = Replace(strFlashMovie4, "V.swf", "H.swf")
                End If
            Else
                strFlashMovie4 = Replace(strFlashMovie4, "V.swf", "P.swf")
                strFlashMovie4 = Replace(strFlashMovie4, "H.swf", "P.swf")
            End If
            xAdFileName4 = strFlashMovie4

            ' Codes other than EN, FR and SP leave the shared xNewsTitle as set by the last panel
            ' that ran.
            If xLanguage4 = "EN" Then
                xNewsTitle = "NEWS"
            End If
            If xLanguage4 = "FR" Then
                xNewsTitle = "NOUVELLES"
            End If
            If xLanguage4 = "SP" Then
                xNewsTitle = "NOTICIAS"
            End If

            Dim myPathName4 As String = xMapPath + "\Manager\Flash\" & xAdFileName4
            AxShockwaveFlash4.BGColor = xPanelD_BGColor
            AxShockwaveFlash4.Stop()
            AxShockwaveFlash4.Movie = myPathName4
            AxShockwaveFlash4.SetVariable("News", xNewsTitle)
            AxShockwaveFlash4.SetVariable("PageTitle", xHeadline_D)
            AxShockwaveFlash4.SetVariable("NewsBody", xNewsBody_D)
            AxShockwaveFlash4.SetVariable("Image1", xImage_D)
            ' This panel passes its audio under the variable name "Audio4", not "Audio3".
            AxShockwaveFlash4.SetVariable("Audio4", xAudio4)
            AxShockwaveFlash4.Play()
        Catch exError As Exception
            Console.WriteLine(exError.Message)
            xFunctionName = "DSP_News4_2"
            xValue = "Error: " + exError.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        EnterDisplayLog(xCampaignName, CStr(xDuration))

        ' Interval is (xDuration + 1) seconds in milliseconds, as for panel C.
        DisplayTimer.Interval = (xDuration + 1) * 1000
        DisplayTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Picks one random story for news slot A. The choice depends on xNewsCategory1 and
    ''' xNewsWithImage1, so those must be set before this call.
    ''' </summary>
    Private Sub GetNews_A()
        Dim objConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)

        ' The outputs are cleared first, so an empty result or a failed query leaves empty strings
        ' instead of the previous story.
        xHeadline_A = ""
        xNewsBody_A = ""
        xImage_A = ""
        xImageType_A = ""

        Try
            Dim strSelect As String = ""
            ' When an image is required, SQL Server's LEN filters out short image values using the
            ' same nine-character threshold the panels use to choose a movie variant.
            If xNewsWithImage1 Then
                strSelect = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                strSelect = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim daNews As SqlDataAdapter = New SqlDataAdapter(strSelect, objConnection)
            ' A category of Nothing is sent as an empty string rather than a null parameter.
            daNews.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory1, ""))
            Dim dsNews As DataSet = New DataSet()

            daNews.Fill(dsNews, "daNews")
            Dim intCountNews As Integer = dsNews.Tables("daNews").Rows.Count
            Dim intNewsCount As Integer = 0

            ' Next(0, n) returns an index from 0 to n - 1. With no rows it returns 0, and the
            ' guard below then skips the read.
            Dim objRandom As New Random
            intNewsCount = objRandom.Next(0, intCountNews)

            ' Each NULL column becomes an empty string, so callers can always take Len of the
            ' results.
            If intCountNews <> 0 Then
                If IsDBNull(dsNews.Tables("daNews").Rows(intNewsCount)("Title")) Then
                    xHeadline_A = ""
                Else
                    xHeadline_A = CStr(dsNews.Tables("daNews").Rows(intNewsCount)("Title"))
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(intNewsCount)("Description")) Then
                    xNewsBody_A = ""
                Else
                    xNewsBody_A = CStr(dsNews.Tables("daNews").Rows(intNewsCount)("Description"))
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(intNewsCount)("Image")) Then
                    xImage_A = ""
                Else
                    xImage_A = CStr(dsNews.Tables("daNews").Rows(intNewsCount)("Image"))
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(intNewsCount)("ImageType")) Then
                    xImageType_A = ""
                Else
                    xImageType_A = CStr(dsNews.Tables("daNews").Rows(intNewsCount)("ImageType"))
                End If
            End If
            ' The Catch also closes the connection, because an exception skips this line.
            objConnection.Close()
        Catch exError As Exception
            objConnection.Close()
            Console.WriteLine(exError.Message)
            xFunctionName = "GetNews_A"
            xValue = "Error: " + exError.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Same selection as GetNews_A for news slot B, driven by xNewsCategory2 and xNewsWithImage2
    ''' and writing the _B fields.
    ''' </summary>
    Private Sub GetNews_B()
        Dim objConnection As New SqlConnection(My.Settings.ixsaVexConnectionString)

        xHeadline_B = ""
        xNewsBody_B = ""
        xImage_B = ""
        xImageType_B = ""

        Try
            Dim strSelect As String = ""
            ' Requiring an image limits the pool to rows whose Image is longer than nine
            ' characters.
            If xNewsWithImage2 Then
                strSelect = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                strSelect = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim daNews As SqlDataAdapter = New SqlDataAdapter(strSelect, objConnection)
            daNews.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory2, ""))
            Dim dsNews As DataSet = New DataSet()

            daNews.Fill(dsNews, "daNews")
            Dim intCountNews As Integer = dsNews.Tables("daNews").Rows.Count
            Dim intNewsCount As Integer = 0

            Dim objRandom As New Random
            intNewsCount = objRandom.Next(0, intCountNews)

            If intCountNews <> 0 Then
                If IsDBNull(dsNews.Tables("daNews").Rows(intNewsCount)("Title")) Then
                    xHeadline_B = ""
                Else
                    xHeadline_B = CStr(dsNews.Tables("daNews").Rows(intNewsCount)("Title"))
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(intNewsCount)("Description")) Then
                    xNewsBody_B = ""
                Else
                    xNewsBody_B = CStr(dsNews.Tables("daNews").Rows(intNewsCount)("Description"))
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(intNewsCount)("Image")) Then
                    xImage_B = ""
                Else
                    xImage_B = CStr(dsNews.Tables("daNews").Rows(intNewsCount)("Image"))
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(intNewsCount)("ImageType")) Then
                    xImageType_B = ""
                Else
                    xImageType_B = CStr(dsNews.Tables("daNews").Rows(intNewsCount)("ImageType"))
                End If
            End If
            objConnection.Close()
        Catch exError As Exception
            objConnection.Close()
            Console.WriteLine(exError.Message)
            xFunctionName = "GetNews_B"
            xValue = "Error: " + exError.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
