' Shows news on two panels of the display form and picks random news items for two others.
' ShowNews3 and ShowNews4 each load one Campaign row by xCampaignID into shared form fields and
' call their panel's headline loader. They then choose a Flash movie variant by image presence and
' orientation, load it into their Flash control, pass the news values as Flash variables and write
' a display log entry. GetNews_A and GetNews_B clear their panel's four news fields and refill
' them from one random NewsData row in the panel's category. Fields such as xCampaignName,
' xAdName, xTemplate and xNewsTitle are written by both ShowNews methods, so the last call's
' values remain.
Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in three stages: size the control and read the campaign, then GetNews_C, then load and
    ''' play the movie. A failure in the first or third stage is logged through Main.UpdateStatusLog
    ''' under DSP2B_News3_1 or DSP2B_News3_2. The failure does not stop the later stages or the
    ''' EnterDisplayLog call at the end.
    ''' </summary>
    Private Sub ShowNews3()

        AxShockwaveFlash3.Show()

        ' With fill the control follows the form's size. Otherwise it is placed at the top-left
        ' corner with the panel C width and height held in xDisplayPanelC_W and xDisplayPanelC_H.
        If xDisplayFill = True Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New Point(0, 0)
        End If

        Dim connection3 As SqlConnection
        Dim connectionString3 As String = My.Settings.ixsaVexConnectionString
        connection3 = New SqlConnection(connectionString3)
        Try
            ' The campaign ID is placed in the query as a quoted string literal, and only row 0 of
            ' the result is read below.
            Dim sql3 As String = "SELECT * FROM Campaign WHERE CampaignID = '" & xCampaignID & "'"
            Dim dataAdapter3 As SqlDataAdapter = New SqlDataAdapter(sql3, connection3)
            Dim dataSet3 As DataSet = New DataSet
            ' Fill opens the connection when it is closed and closes it again afterwards, so the
            ' connection ends closed on both the success and the error path.
            dataAdapter3.Fill(dataSet3, "daCampaignView")
            Dim Xcount3 As Integer = dataSet3.Tables("daCampaignView").Rows.Count

            ' With no matching row, none of the fields below are assigned, so each keeps whatever
            ' an earlier call left in it.
            If Xcount3 > 0 Then

                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dataSet3.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("AdFileName3")) = True Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = dataSet3.Tables("daCampaignView").Rows(0).Item("AdFileName3")
                End If

                ' The AdName column feeds both xCampaignName, which is what EnterDisplayLog
                ' records, and xAdName.
                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = dataSet3.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = dataSet3.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("MediaType3")) = True Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = dataSet3.Tables("daCampaignView").Rows(0).Item("MediaType3")
                End If

                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = dataSet3.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = dataSet3.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' A null background falls back to black, which is handed to the control's BGColor
                ' below.
                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) = True Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = dataSet3.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If

                ' A null language becomes "EN", so the title chosen below is "NEWS" unless the
                ' column says otherwise.
                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("Language3")) = True Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = dataSet3.Tables("daCampaignView").Rows(0).Item("Language3")
                End If

                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("NewsCategory3")) = True Then
                    xNewsCategory3 = "Top Stories"
                Else
                    xNewsCategory3 = dataSet3.Tables("daCampaignView").Rows(0).Item("NewsCategory3")
                End If

                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("NewsWithImage3")) = True Then
                    xNewsWithImage3 = False
                Else
                    ' The Item value is an Object, and assigning it to the field relies on VB's
                    ' implicit conversion. A value that cannot convert throws, and the catch below
                    ' handles it, leaving the fields after that point unchanged.
                    xNewsWithImage3 = dataSet3.Tables("daCampaignView").Rows(0).Item("NewsWithImage3")
                End If

                If IsDBNull(dataSet3.Tables("daCampaignView").Rows(0).Item("Audio3")) = True Then
                    xAudio3 = ""
                Else
                    xAudio3 = dataSet3.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If

                ' The audio folder is prefixed only to a name longer than three characters. For
                ' example, "C:\Sign" and "a.mp3" give "C:\Sign\Manager\Audio\a.mp3", while an empty
                ' name stays empty.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath + "\Manager\Audio\" & xAudio3

            End If
            connection3.Close()

        Catch ex As Exception
            ' Fields assigned before the failing line keep their new values, and the rest keep
            ' values from earlier calls.
            connection3.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2B_News3_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ''''''''''''''''''''''''''''''
        ' Get News Headline
        '''''''''''''''''''''''''''''''
        GetNews_C()

        Try

            ' The adjustment works on a copy that is written back to xAdFileName3. If the next
            ' call's query fails, that call therefore starts from this adjusted name rather than
            ' the column value.
            Dim xTempAdFileName As String
            xTempAdFileName = xAdFileName3

            ' An image value longer than nine characters picks the variant named by xImageType_C,
            ' and a shorter one picks the P variant. For example, "Promo_P.swf" with type "V"
            ' becomes "Promo_V.swf", and "Promo_H.swf" with a short image becomes "Promo_P.swf". A
            ' type other than V or H leaves the name unchanged. Replace changes every occurrence
            ' in the name, not only a trailing one.
            If Len(xImage_C) > 9 Then
                If xImageType_C = "V" Then
                    xTempAdFileName = Replace(xTempAdFileName, "P.swf", "V.swf")
                End If
                If xImageType_C = "V" Then
                    xTempAdFileName = Replace(xTempAdFileName, "H.swf", "V.swf")
                End If

                If xImageType_C = "H" Then
                    xTempAdFileName = Replace(xTempAdFileName, "P.swf", "H.swf")
                End If
                If xImageType_C = "H" Then
                    xTempAdFileName = Replace(xTempAdFileName, "V.swf", "H.swf")
                End If
            Else
                xTempAdFileName = Replace(xTempAdFileName, "V.swf", "P.swf")
                xTempAdFileName = Replace(xTempAdFileName, "H.swf", "P.swf")
            End If

            xAdFileName3 = xTempAdFileName

            ' A language code other than these three leaves xNewsTitle at its previous value,
            ' which may come from the other panel.
            If xLanguage3 = "EN" Then xNewsTitle = "NEWS"
            If xLanguage3 = "FR" Then xNewsTitle = "NOUVELLES"
            If xLanguage3 = "SP" Then xNewsTitle = "NOTICIAS"

            Dim xFilePath As String
            ' The movie is resolved under the Flash folder beneath xMapPath. An empty xAdFileName3
            ' gives just the folder path.
            xFilePath = xMapPath + "\Manager\Flash\" & xAdFileName3

            AxShockwaveFlash3.BGColor = xPanelC_BGColor
            ' The control is stopped before its movie is replaced, and all variables are set
            ' before Play restarts it.
            AxShockwaveFlash3.Stop()
            AxShockwaveFlash3.Movie = xFilePath
            AxShockwaveFlash3.SetVariable("News", xNewsTitle)
            ' Headline, body and image come from the xHeadline_C, xNewsBody_C and xImage_C fields
            ' as they stand after the GetNews_C call.
            AxShockwaveFlash3.SetVariable("PageTitle", xHeadline_C)
            AxShockwaveFlash3.SetVariable("NewsBody", xNewsBody_C)
            AxShockwaveFlash3.SetVariable("Image1", xImage_C)
            ' The audio variable name differs by panel: Audio3 here and Audio4 in ShowNews4. It
            ' carries either the folder-prefixed path or the short value unchanged.
            AxShockwaveFlash3.SetVariable("Audio3", xAudio3)
            AxShockwaveFlash3.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2B_News3_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Reached whether or not either stage failed. After a failed or empty campaign query, it
        ' logs the campaign name left by an earlier call.
        EnterDisplayLog(xCampaignName, xDuration)

    End Sub

    ''' <summary>
    ''' Follows the same three stages as ShowNews3 for panel D. It uses the panel D size, the
    ''' PanelD_BGColor column and the columns ending in 4, calls GetNews_D, and logs errors under
    ''' DSP2B_News4_1 and DSP2B_News4_2.
    ''' </summary>
    Private Sub ShowNews4()

        AxShockwaveFlash4.Show()

        ' Sizing mirrors panel C but uses xDisplayPanelD_W and xDisplayPanelD_H.
        If xDisplayFill = True Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New Point(0, 0)
        End If

        Dim connection4 As SqlConnection
        Dim connectionString4 As String = My.Settings.ixsaVexConnectionString
        connection4 = New SqlConnection(connectionString4)
        Try
            ' This is the same query as panel C. When both panels run for one campaign, the row is
            ' read twice, and the shared fields such as xTemplate and xLayout end with identical
            ' values.
            Dim sql4 As String = "SELECT * FROM Campaign WHERE CampaignID = '" & xCampaignID & "'"
            Dim dataAdapter4 As SqlDataAdapter = New SqlDataAdapter(sql4, connection4)
            Dim dataSet4 As DataSet = New DataSet
            dataAdapter4.Fill(dataSet4, "daCampaignView")
            Dim Xcount4 As Integer = dataSet4.Tables("daCampaignView").Rows.Count

            ' No matching row leaves every field below as an earlier call left it.
            If Xcount4 > 0 Then

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dataSet4.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("AdFileName4")) = True Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = dataSet4.Tables("daCampaignView").Rows(0).Item("AdFileName4")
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

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("MediaType4")) = True Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = dataSet4.Tables("daCampaignView").Rows(0).Item("MediaType4")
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

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("NewsCategory4")) = True Then
                    xNewsCategory4 = "Top Stories"
                Else
                    xNewsCategory4 = dataSet4.Tables("daCampaignView").Rows(0).Item("NewsCategory4")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("NewsWithImage4")) = True Then
                    xNewsWithImage4 = False
                Else
                    xNewsWithImage4 = dataSet4.Tables("daCampaignView").Rows(0).Item("NewsWithImage4")
                End If

                If IsDBNull(dataSet4.Tables("daCampaignView").Rows(0).Item("Audio4")) = True Then
                    xAudio4 = ""
                Else
                    xAudio4 = dataSet4.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If

                ' As with panel C, an empty name stays empty.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath + "\Manager\Audio\" & xAudio4


            End If
            connection4.Close()


        Catch ex As Exception
            ' Logged under its own code, so the log shows which panel and which stage failed.
            connection4.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2B_News4_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


        ''''''''''''''''''''''''''''''
        ' Get News Headline
        '''''''''''''''''''''''''''''''
        GetNews_D()

        Try

            Dim xTempAdFileName As String
            xTempAdFileName = xAdFileName4

            ' The variant choice matches panel C but is keyed on xImage_D and xImageType_D. For
            ' example, "Promo_V.swf" with type "H" and a long image becomes "Promo_H.swf".
            If Len(xImage_D) > 9 Then
                If xImageType_D = "V" Then
                    xTempAdFileName = Replace(xTempAdFileName, "P.swf", "V.swf")
                End If
                If xImageType_D = "V" Then
                    xTempAdFileName = Replace(xTempAdFileName, "H.swf", "V.swf")
                End If

                If xImageType_D = "H" Then
                    xTempAdFileName = Replace(xTempAdFileName, "P.swf", "H.swf")
                End If
                If xImageType_D = "H" Then
                    xTempAdFileName = Replace(xTempAdFileName, "V.swf", "H.swf")
                End If
            Else
                xTempAdFileName = Replace(xTempAdFileName, "V.swf", "P.swf")
                xTempAdFileName = Replace(xTempAdFileName, "H.swf", "P.swf")
            End If

            xAdFileName4 = xTempAdFileName

            ' As with panel C, an unrecognised language keeps the previous title.
            If xLanguage4 = "EN" Then xNewsTitle = "NEWS"
            If xLanguage4 = "FR" Then xNewsTitle = "NOUVELLES"
            If xLanguage4 = "SP" Then xNewsTitle = "NOTICIAS"

            Dim xFilePath As String
            xFilePath = xMapPath + "\Manager\Flash\" & xAdFileName4

            ' Panel D's background defaults to "#000000" when its column is null.
            AxShockwaveFlash4.BGColor = xPanelD_BGColor
            AxShockwaveFlash4.Stop()
            AxShockwaveFlash4.Movie = xFilePath
            AxShockwaveFlash4.SetVariable("News", xNewsTitle)
            AxShockwaveFlash4.SetVariable("PageTitle", xHeadline_D)
            AxShockwaveFlash4.SetVariable("NewsBody", xNewsBody_D)
            AxShockwaveFlash4.SetVariable("Image1", xImage_D)
            AxShockwaveFlash4.SetVariable("Audio4", xAudio4)
            AxShockwaveFlash4.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2B_News4_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Runs after both stages regardless of errors, recording xCampaignName and xDuration.
        EnterDisplayLog(xCampaignName, xDuration)

    End Sub

    ''' <summary>
    ''' Clears panel A's headline, body, image and image type, then fills them from one randomly
    ''' chosen NewsData row in xNewsCategory1. Because the fields are cleared first, an error or an
    ''' empty category leaves all four empty rather than stale.
    ''' </summary>
    Private Sub GetNews_A()

        Dim connection As SqlConnection
        Dim connectionString As String = My.Settings.ixsaVexConnectionString
        connection = New SqlConnection(connectionString)
        xHeadline_A = ""
        xNewsBody_A = ""
        xImage_A = ""
        xImageType_A = ""

        Try

            Dim sql As String = ""
            ' When xNewsWithImage1 is set, only rows whose Image is longer than nine characters
            ' qualify. That is the same length the ShowNews methods test to choose an image movie
            ' variant.
            If xNewsWithImage1 = True Then
                sql = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                sql = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            Dim dataAdapter As SqlDataAdapter = New SqlDataAdapter(sql, connection)
            ' The category is sent as a parameter, and a Nothing category becomes an empty string.
            dataAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory1, ""))
            Dim dataSet As DataSet = New DataSet
            dataAdapter.Fill(dataSet, "daNews")
            Dim Xcount As Integer = dataSet.Tables("daNews").Rows.Count
            Dim Xindex As Integer = 0

            Dim objRandom As New Random()
            ' Next excludes its upper bound, so 5 rows give an index from 0 to 4. With 0 rows it
            ' returns 0, and the check below skips the read.
            Xindex = objRandom.Next(0, Xcount)

            If Xcount <> 0 Then

                ' All four columns come from the same chosen row, so headline, body, image and
                ' type belong to one news item.
                If IsDBNull(dataSet.Tables("daNews").Rows(Xindex).Item("Title")) = True Then
                    xHeadline_A = ""
                Else
                    xHeadline_A = dataSet.Tables("daNews").Rows(Xindex).Item("Title")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(Xindex).Item("Description")) = True Then
                    xNewsBody_A = ""
                Else
                    xNewsBody_A = dataSet.Tables("daNews").Rows(Xindex).Item("Description")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(Xindex).Item("Image")) = True Then
                    xImage_A = ""
                Else
                    ' The image value stays as stored. Its length is what the ShowNews methods
                    ' test for panels C and D.
                    xImage_A = dataSet.Tables("daNews").Rows(Xindex).Item("Image")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(Xindex).Item("ImageType")) = True Then
                    xImageType_A = ""
                Else
                    xImageType_A = dataSet.Tables("daNews").Rows(Xindex).Item("ImageType")
                End If

            End If

            connection.Close()

        Catch ex As Exception
            ' Fill has already closed the connection if it opened it. The fields stay empty from
            ' the reset above.
            connection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetNews_A"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same steps as GetNews_A for panel B, keyed on xNewsWithImage2 and xNewsCategory2
    ''' and logging under GetNews_B.
    ''' </summary>
    Private Sub GetNews_B()

        Dim connection As SqlConnection
        Dim connectionString As String = My.Settings.ixsaVexConnectionString
        connection = New SqlConnection(connectionString)
        xHeadline_B = ""
        xNewsBody_B = ""
        xImage_B = ""
        xImageType_B = ""

        Try

            Dim sql As String = ""
            ' The nine-character image filter applies only when xNewsWithImage2 is set. Otherwise
            ' rows without images can be picked.
            If xNewsWithImage2 = True Then
                sql = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                sql = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            Dim dataAdapter As SqlDataAdapter = New SqlDataAdapter(sql, connection)
            ' A Nothing category becomes an empty string, so the query still runs.
            dataAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory2, ""))
            Dim dataSet As DataSet = New DataSet
            dataAdapter.Fill(dataSet, "daNews")
            Dim Xcount As Integer = dataSet.Tables("daNews").Rows.Count
            Dim Xindex As Integer = 0

            Dim objRandom As New Random()
            ' The index ranges over the returned rows only. For example, 3 rows give an index from
            ' 0 to 2.
            Xindex = objRandom.Next(0, Xcount)

            If Xcount <> 0 Then

                If IsDBNull(dataSet.Tables("daNews").Rows(Xindex).Item("Title")) = True Then
                    xHeadline_B = ""
                Else
                    xHeadline_B = dataSet.Tables("daNews").Rows(Xindex).Item("Title")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(Xindex).Item("Description")) = True Then
                    xNewsBody_B = ""
                Else
                    xNewsBody_B = dataSet.Tables("daNews").Rows(Xindex).Item("Description")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(Xindex).Item("Image")) = True Then
                    xImage_B = ""
                Else
                    xImage_B = dataSet.Tables("daNews").Rows(Xindex).Item("Image")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(Xindex).Item("ImageType")) = True Then
                    xImageType_B = ""
                Else
                    xImageType_B = dataSet.Tables("daNews").Rows(Xindex).Item("ImageType")
                End If

            End If

            connection.Close()

        Catch ex As Exception
            ' On failure the four panel B fields keep the empty values set before the query.
            connection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetNews_B"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
End Class
