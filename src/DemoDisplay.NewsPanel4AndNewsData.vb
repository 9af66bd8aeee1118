' Partial form code that fills the fourth display panel, the Flash control AxShockwaveFlash4, with
' a news item picked at random. ShowNews4 first sizes the control. It then loads one Campaign row
' into shared form fields, and calls GetNews_D to pick a NewsData row for the campaign's category.
' Finally it chooses a portrait, vertical or horizontal movie and passes the story to the Flash
' movie as variables. GetNews_A to GetNews_D use the same query pattern, one per panel, and each
' writes its own set of _A to _D fields. Both steps log errors through Main.UpdateStatusLog
' instead of throwing, so the panel still shows whatever the fields hold.
Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

#Region " Create News4 "
    ''' <summary>
    ''' Builds panel D in a fixed order: campaign settings, then news data, then the movie. The
    ''' order matters because each step reads fields that the step before it fills.
    ''' </summary>
    Private Sub ShowNews4()

        AxShockwaveFlash4.Show()
        '------ Set Panel Dimensions ------
        If xDisplayFill = True Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            AxShockwaveFlash4.Size = New System.Drawing.Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New System.Drawing.Point(0, 0)
        End If

        '------ Get Campaign settings -----
        Dim xConnString As String = My.Settings.ixsaVexConnectionString
        Dim xConn As New System.Data.SqlClient.SqlConnection(xConnString)
        Try
            Dim xSQL As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim xDataAdapter As New System.Data.SqlClient.SqlDataAdapter(xSQL, xConn)
            ' The campaign ID is sent as a string parameter, so the ID value is never spliced into
            ' the SQL text.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim xDS As New DataSet()
            ' SqlDataAdapter.Fill opens the closed connection itself and closes it again, so the
            ' Close calls below only make sure it ends closed.
            xDataAdapter.Fill(xDS, "daCampaignView")
            Dim xRowCount As Integer = xDS.Tables("daCampaignView").Rows.Count
            ' If no row matches, every campaign field keeps the value it had before this call,
            ' including values left by an earlier campaign.
            If xRowCount > 0 Then
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then xAdvertiserTitle = "" Else xAdvertiserTitle = CType(xDS.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle"), String)
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdFileName4")) Then xAdFileName4 = "" Else xAdFileName4 = CType(xDS.Tables("daCampaignView").Rows(0).Item("AdFileName4"), String)
                ' Both xCampaignName and xAdName are taken from the same AdName column.
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdName")) Then xCampaignName = "" Else xCampaignName = CType(xDS.Tables("daCampaignView").Rows(0).Item("AdName"), String)
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdName")) Then xAdName = "" Else xAdName = CType(xDS.Tables("daCampaignView").Rows(0).Item("AdName"), String)
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("MediaType4")) Then xMediaType4 = "" Else xMediaType4 = CType(xDS.Tables("daCampaignView").Rows(0).Item("MediaType4"), String)
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Template")) Then xTemplate = "" Else xTemplate = CType(xDS.Tables("daCampaignView").Rows(0).Item("Template"), String)
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Layout")) Then xLayout = "" Else xLayout = CType(xDS.Tables("daCampaignView").Rows(0).Item("Layout"), String)
                ' A missing background colour falls back to black, and a missing language falls
                ' back to EN, which the title selection below relies on.
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) Then xPanelD_BGColor = "#000000" Else xPanelD_BGColor = CType(xDS.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor"), String)
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Language4")) Then xLanguage4 = "EN" Else xLanguage4 = CType(xDS.Tables("daCampaignView").Rows(0).Item("Language4"), String)
                'Panel D Template NEWS
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("NewsCategory4")) Then xNewsCategory4 = "Top Stories" Else xNewsCategory4 = CType(xDS.Tables("daCampaignView").Rows(0).Item("NewsCategory4"), String)
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("NewsWithImage4")) Then xNewsWithImage4 = False Else xNewsWithImage4 = CType(xDS.Tables("daCampaignView").Rows(0).Item("NewsWithImage4"), Boolean)
                'News Audio
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Audio4")) Then xAudio4 = "" Else xAudio4 = CType(xDS.Tables("daCampaignView").Rows(0).Item("Audio4"), String)
                ' Only names longer than 3 characters become a full path under Manager\Audio. An
                ' empty name stays empty and is passed to the movie as is.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4
            End If
            xConn.Close()
        Catch objException As System.Exception
            ' A failed campaign load is only logged under DSP_News4_1. The method carries on with
            ' whatever values the campaign fields held before.
            xConn.Close()
            Console.WriteLine(objException.Message)
            xFunctionName = "DSP_News4_1"
            xValue = "Error: " & objException.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        '------ Get News data
        GetNews_D()
        '------ Swf File
        Try
            Dim xMovie As String = xAdFileName4
            ' The length test of more than 9 characters matches the Len(Image) > 9 filter in
            ' GetNews_D. For example, "NewsP.swf" with image type "V" becomes "NewsV.swf", and
            ' "NewsV.swf" with no image becomes "NewsP.swf". Replace is case-sensitive here and
            ' changes every match. An image type other than V or H leaves the name as it is.
            If Len(xImage_D) > 9 Then
                If xImageType_D = "V" Then xMovie = Replace(xMovie, "P.swf", "V.swf")
                If xImageType_D = "V" Then xMovie = Replace(xMovie, "H.swf", "V.swf")
                If xImageType_D = "H" Then xMovie = Replace(xMovie, "P.swf", "H.swf")
                If xImageType_D = "H" Then xMovie = Replace(xMovie, "V.swf", "H.swf")
            Else
                xMovie = Replace(xMovie, "V.swf", "P.swf")
                xMovie = Replace(xMovie, "H.swf", "P.swf")
            End If
            ' The rewritten name is stored back into the shared field, so a later call starts from
            ' this variant, not from the campaign value.
            xAdFileName4 = xMovie
            ' A language code other than EN, FR or SP leaves xNewsTitle at its previous value.
            If xLanguage4 = "EN" Then xNewsTitle = "NEWS"
            If xLanguage4 = "FR" Then xNewsTitle = "NOUVELLES"
            If xLanguage4 = "SP" Then xNewsTitle = "NOTICIAS"

            Dim xPath As String
            xPath = xMapPath & "\Manager\Flash\" & xAdFileName4
            AxShockwaveFlash4.BGColor = xPanelD_BGColor
            ' The control is stopped before the new movie is set, and the variables are set after
            ' loading and before Play, so the movie starts with this story's text.
            AxShockwaveFlash4.Stop()
            AxShockwaveFlash4.Movie = xPath
            AxShockwaveFlash4.SetVariable("News", xNewsTitle)
            AxShockwaveFlash4.SetVariable("PageTitle", xHeadline_D)
            AxShockwaveFlash4.SetVariable("NewsBody", xNewsBody_D)
            ' xImage_D goes to the movie unchanged, and it is empty when the story has no image.
            AxShockwaveFlash4.SetVariable("Image1", xImage_D)
            AxShockwaveFlash4.SetVariable("Audio4", xAudio4)

            AxShockwaveFlash4.Play()

        Catch objException As System.Exception
            ' Errors in loading or driving the movie are logged under DSP_News4_2, apart from the
            ' campaign errors logged above.
            Console.WriteLine(objException.Message)
            xFunctionName = "DSP_News4_2"
            xValue = "Error: " & objException.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


    End Sub
#End Region

#Region " Get News "
    ''' <summary>
    ''' Picks a random news story for panel A using xNewsCategory1 and xNewsWithImage1, and stores
    ''' it in the _A fields.
    ''' </summary>
    Private Sub GetNews_A()
        Dim xConnString As String = My.Settings.ixsaVexConnectionString
        Dim xConn As New System.Data.SqlClient.SqlConnection(xConnString)

        ' The fields are cleared first, so an empty result or a query error leaves empty strings
        ' rather than the previous story.
        xHeadline_A = ""
        xNewsBody_A = ""
        xImage_A = ""
        xImageType_A = ""
        Try
            Dim xSQL As String = ""
            ' With the image flag set, only rows whose Image value is longer than 9 characters are
            ' candidates.
            If xNewsWithImage1 = True Then
                xSQL = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                xSQL = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            Dim xDataAdapter As New System.Data.SqlClient.SqlDataAdapter(xSQL, xConn)
            ' A Nothing category is sent as an empty string, which usually matches no rows and
            ' leaves the fields empty.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory1, ""))
            Dim xDS As New DataSet()
            xDataAdapter.Fill(xDS, "daNews")
            Dim xRowCount As Integer = xDS.Tables("daNews").Rows.Count
            Dim xRecord As Integer = 0
            Dim xRandom As New Random
            ' Random.Next(0, n) returns an index from 0 to n-1, for example 0 to 4 for five rows.
            ' With zero rows it returns 0, so the row count check below is what prevents reading a
            ' row that does not exist.
            xRecord = xRandom.Next(0, xRowCount)
            If xRowCount <> 0 Then
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Title")) Then xHeadline_A = "" Else xHeadline_A = CType(xDS.Tables("daNews").Rows(xRecord).Item("Title"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Description")) Then xNewsBody_A = "" Else xNewsBody_A = CType(xDS.Tables("daNews").Rows(xRecord).Item("Description"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Image")) Then xImage_A = "" Else xImage_A = CType(xDS.Tables("daNews").Rows(xRecord).Item("Image"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("ImageType")) Then xImageType_A = "" Else xImageType_A = CType(xDS.Tables("daNews").Rows(xRecord).Item("ImageType"), String)
            End If
            xConn.Close()
        Catch objException As System.Exception
            xConn.Close()
            Console.WriteLine(objException.Message)
            ' Errors are logged with the method's name as the function code and then swallowed.
            xFunctionName = "GetNews_A"
            xValue = "Error: " & objException.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as GetNews_A for panel B, using xNewsCategory2 and xNewsWithImage2 and filling
    ''' the _B fields.
    ''' </summary>
    Private Sub GetNews_B()
        Dim xConnString As String = My.Settings.ixsaVexConnectionString
        Dim xConn As New System.Data.SqlClient.SqlConnection(xConnString)

        xHeadline_B = ""
        xNewsBody_B = ""
        xImage_B = ""
        xImageType_B = ""
        Try
            Dim xSQL As String = ""
            If xNewsWithImage2 = True Then
                xSQL = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                xSQL = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            Dim xDataAdapter As New System.Data.SqlClient.SqlDataAdapter(xSQL, xConn)
            ' A Nothing xNewsCategory2 is sent as an empty string.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory2, ""))
            Dim xDS As New DataSet()
            xDataAdapter.Fill(xDS, "daNews")
            Dim xRowCount As Integer = xDS.Tables("daNews").Rows.Count
            Dim xRecord As Integer = 0
            Dim xRandom As New Random
            ' The index ranges from 0 to one less than the row count and is used only when at
            ' least one row was returned.
            xRecord = xRandom.Next(0, xRowCount)
            If xRowCount <> 0 Then
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Title")) Then xHeadline_B = "" Else xHeadline_B = CType(xDS.Tables("daNews").Rows(xRecord).Item("Title"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Description")) Then xNewsBody_B = "" Else xNewsBody_B = CType(xDS.Tables("daNews").Rows(xRecord).Item("Description"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Image")) Then xImage_B = "" Else xImage_B = CType(xDS.Tables("daNews").Rows(xRecord).Item("Image"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("ImageType")) Then xImageType_B = "" Else xImageType_B = CType(xDS.Tables("daNews").Rows(xRecord).Item("ImageType"), String)
            End If
            xConn.Close()
        Catch objException As System.Exception
            xConn.Close()
            Console.WriteLine(objException.Message)
            xFunctionName = "GetNews_B"
            xValue = "Error: " & objException.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as GetNews_A for panel C, using xNewsCategory3 and xNewsWithImage3 and filling
    ''' the _C fields.
    ''' </summary>
    Private Sub GetNews_C()
        Dim xConnString As String = My.Settings.ixsaVexConnectionString
        Dim xConn As New System.Data.SqlClient.SqlConnection(xConnString)

        xHeadline_C = ""
        xNewsBody_C = ""
        xImage_C = ""
        xImageType_C = ""
        Try
            Dim xSQL As String = ""
            If xNewsWithImage3 = True Then
                xSQL = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                xSQL = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            Dim xDataAdapter As New System.Data.SqlClient.SqlDataAdapter(xSQL, xConn)
            ' A Nothing xNewsCategory3 is sent as an empty string.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory3, ""))
            Dim xDS As New DataSet()
            xDataAdapter.Fill(xDS, "daNews")
            Dim xRowCount As Integer = xDS.Tables("daNews").Rows.Count
            Dim xRecord As Integer = 0
            Dim xRandom As New Random
            ' The index is 0 when no rows came back, and the guard below skips reading it.
            xRecord = xRandom.Next(0, xRowCount)
            If xRowCount <> 0 Then
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Title")) Then xHeadline_C = "" Else xHeadline_C = CType(xDS.Tables("daNews").Rows(xRecord).Item("Title"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Description")) Then xNewsBody_C = "" Else xNewsBody_C = CType(xDS.Tables("daNews").Rows(xRecord).Item("Description"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Image")) Then xImage_C = "" Else xImage_C = CType(xDS.Tables("daNews").Rows(xRecord).Item("Image"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("ImageType")) Then xImageType_C = "" Else xImageType_C = CType(xDS.Tables("daNews").Rows(xRecord).Item("ImageType"), String)
            End If
            xConn.Close()
        Catch objException As System.Exception
            xConn.Close()
            Console.WriteLine(objException.Message)
            xFunctionName = "GetNews_C"
            xValue = "Error: " & objException.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    ''' <summary>
    ''' Panel D version that ShowNews4 calls after loading the campaign. Its xImage_D and
    ''' xImageType_D values pick the movie variant there.
    ''' </summary>
    Private Sub GetNews_D()
        Dim xConnString As String = My.Settings.ixsaVexConnectionString
        Dim xConn As New System.Data.SqlClient.SqlConnection(xConnString)

        ' Clearing these fields makes ShowNews4 choose the portrait movie when no story is found.
        xHeadline_D = ""
        xNewsBody_D = ""
        xImage_D = ""
        xImageType_D = ""
        Try
            Dim xSQL As String = ""
            ' With the image flag set, every candidate row has an Image longer than 9 characters,
            ' so ShowNews4 always takes the V/H branch when a row is found.
            If xNewsWithImage4 = True Then
                xSQL = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                xSQL = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            Dim xDataAdapter As New System.Data.SqlClient.SqlDataAdapter(xSQL, xConn)
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory4, ""))
            Dim xDS As New DataSet()
            xDataAdapter.Fill(xDS, "daNews")
            Dim xRowCount As Integer = xDS.Tables("daNews").Rows.Count
            Dim xRecord As Integer = 0
            Dim xRandom As New Random
            ' Each call creates a new Random, and the pick is uniform over the rows returned by
            ' this query.
            xRecord = xRandom.Next(0, xRowCount)
            If xRowCount <> 0 Then
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Title")) Then xHeadline_D = "" Else xHeadline_D = CType(xDS.Tables("daNews").Rows(xRecord).Item("Title"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Description")) Then xNewsBody_D = "" Else xNewsBody_D = CType(xDS.Tables("daNews").Rows(xRecord).Item("Description"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("Image")) Then xImage_D = "" Else xImage_D = CType(xDS.Tables("daNews").Rows(xRecord).Item("Image"), String)
                If IsDBNull(xDS.Tables("daNews").Rows(xRecord).Item("ImageType")) Then xImageType_D = "" Else xImageType_D = CType(xDS.Tables("daNews").Rows(xRecord).Item("ImageType"), String)
            End If
            xConn.Close()
        Catch objException As System.Exception
            xConn.Close()
            Console.WriteLine(objException.Message)
            ' Logged under this method's name. ShowNews4 then shows empty text and the portrait
            ' movie.
            xFunctionName = "GetNews_D"
            xValue = "Error: " & objException.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

#End Region

End Class
