' Drives two Flash news panels (3 and 4) on the display form and fills the news fields for slots A
' and B. ShowNews3 and ShowNews4 each size their player, read the current campaign row (keyed by
' xCampaignID) into form-level fields, call a news loader for their panel, pick an orientation
' variant of the Flash file from the loaded image type, push headline, body, image and audio into
' the movie and then write a display-log entry. GetNews_A and GetNews_B clear their slot's fields
' and refill them from one random NewsData row in the category set for panel 1 or 2. State moves
' only through shared form fields, so the category and with-image fields must be set before a
' loader runs, and a loader must run before its fields are read. Failures are written to the
' console and to Main.UpdateStatusLog under a step tag, and execution carries on with whatever
' values the fields hold at that point.
Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows news panel C through AxShockwaveFlash3. It runs in a fixed order: layout, campaign
    ''' read, GetNews_C, Flash setup, then the display log. A failure in one stage does not stop the
    ''' later stages.
    ''' </summary>
    Private Sub ShowNews3()

        Me.AxShockwaveFlash3.Show()

        ' With xDisplayFill set, the player fills its container. Otherwise it is pinned at the
        ' top-left corner with the panel C width and height.
        If xDisplayFill = True Then
            Me.AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            Me.AxShockwaveFlash3.Dock = DockStyle.None
            Me.AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            Me.AxShockwaveFlash3.Location = New Point(0, 0)
        End If

        ' Read Campaign
        '---------------------------
        Dim xCS_Campaign As String
        ' The connection is opened by the adapter's Fill and is not left open by this method. The
        ' Try covers the query and every field read, so a bad column or a type conversion error
        ' lands in the catch below.
        xCS_Campaign = My.Settings.ixsaVexConnectionString
        Dim daCampaignViewConnection As New SqlClient.SqlConnection(xCS_Campaign)
        Try

            Dim xSQL_Campaign As String
            xSQL_Campaign = "SELECT * FROM Campaign " & _
            "WHERE CampaignID = @CampaignID"

            Dim daCampaignViewCommand As New SqlClient.SqlDataAdapter(xSQL_Campaign, daCampaignViewConnection)
            ' CampaignID is passed as a string parameter, so the database converts it. The SQL
            ' text itself never changes.
            daCampaignViewCommand.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim daCampaignViewData As New DataSet()

            Dim xRowCount As Integer
            daCampaignViewCommand.Fill(daCampaignViewData, "daCampaignView")
            xRowCount = daCampaignViewData.Tables("daCampaignView").Rows.Count
            ' With no matching row, none of the campaign fields below are touched. They keep the
            ' values left by the previous campaign or panel.
            If xRowCount > 0 Then

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = daCampaignViewData.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("AdFileName3")) = True Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = daCampaignViewData.Tables("daCampaignView").Rows(0)("AdFileName3")
                End If

                ' The AdName column is stored twice. xCampaignName is what EnterDisplayLog
                ' receives at the end, and xAdName holds the same value.
                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = daCampaignViewData.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = daCampaignViewData.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("MediaType3")) = True Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = daCampaignViewData.Tables("daCampaignView").Rows(0)("MediaType3")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = daCampaignViewData.Tables("daCampaignView").Rows(0)("Template")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = daCampaignViewData.Tables("daCampaignView").Rows(0)("Layout")
                End If

                ' A NULL background colour falls back to the "#000000" string. This value is
                ' passed to the player's BGColor further down.
                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("PanelC_BGColor")) = True Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = daCampaignViewData.Tables("daCampaignView").Rows(0)("PanelC_BGColor")
                End If

                ' A NULL language defaults to "EN", a NULL category to "Top Stories" and a NULL
                ' image flag to False. The category and image flag are the inputs the news lookup
                ' depends on.
                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("Language3")) = True Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = daCampaignViewData.Tables("daCampaignView").Rows(0)("Language3")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("NewsCategory3")) = True Then
                    xNewsCategory3 = "Top Stories"
                Else
                    xNewsCategory3 = daCampaignViewData.Tables("daCampaignView").Rows(0)("NewsCategory3")
                End If


                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("NewsWithImage3")) = True Then
                    xNewsWithImage3 = False
                Else
                    xNewsWithImage3 = daCampaignViewData.Tables("daCampaignView").Rows(0)("NewsWithImage3")
                End If


                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("Audio3")) = True Then
                    xAudio3 = ""
                Else
                    xAudio3 = daCampaignViewData.Tables("daCampaignView").Rows(0)("Audio3")
                End If
                ' Audio names longer than three characters become full paths under the
                ' Manager\Audio folder. For example, "beep.mp3" turns into xMapPath &
                ' "\Manager\Audio\beep.mp3". Empty or very short values are passed to the movie
                ' unchanged.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

            End If
            daCampaignViewConnection.Close()

        Catch ex As Exception
            ' Logged under tag DSP1A_News3_1, which marks a campaign-read failure for panel 3.
            daCampaignViewConnection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1A_News3_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' GetNews_C runs before the Flash setup, which reads xImage_C, xImageType_C, xHeadline_C
        ' and xNewsBody_C.
        GetNews_C()

        Try

            Dim xCurrentFlash As String
            xCurrentFlash = xAdFileName3
            ' The file name's suffix is swapped to match the image. An image string longer than
            ' nine characters counts as present, the same threshold the news queries use. For
            ' example, with xAdFileName3 = "Promo_P.swf" and type "V", the result is
            ' "Promo_V.swf". Any type other than "V" or "H" leaves the name as it is. Replace
            ' changes every occurrence in the string, not just the last one.
            If Len(xImage_C) > 9 Then
                If xImageType_C = "V" Then
                    xCurrentFlash = Replace(xCurrentFlash, "P.swf", "V.swf")
                End If
                If xImageType_C = "V" Then
                    xCurrentFlash = Replace(xCurrentFlash, "H.swf", "V.swf")
                End If
                If xImageType_C = "H" Then
                    xCurrentFlash = Replace(xCurrentFlash, "P.swf", "H.swf")
                End If
                If xImageType_C = "H" Then
                    xCurrentFlash = Replace(xCurrentFlash, "V.swf", "H.swf")
                End If
            Else
                ' Without a usable image, both the V and H variants fall back to the P file. For
                ' example, "Promo_H.swf" becomes "Promo_P.swf".
                xCurrentFlash = Replace(xCurrentFlash, "V.swf", "P.swf")
                xCurrentFlash = Replace(xCurrentFlash, "H.swf", "P.swf")
            End If
            ' The adjusted name is written back to the shared field. The next call therefore
            ' starts from this variant, not from the raw database value.
            xAdFileName3 = xCurrentFlash

            ' Only "EN", "FR" and "SP" set a title. Any other language code leaves xNewsTitle with
            ' whatever value an earlier panel gave it.
            If xLanguage3 = "EN" Then
                xNewsTitle = "NEWS"
            End If
            If xLanguage3 = "FR" Then
                xNewsTitle = "NOUVELLES"
            End If
            If xLanguage3 = "SP" Then
                xNewsTitle = "NOTICIAS"
            End If

            Dim xFlashFile3 As String
            ' The movie path is built under the Manager\Flash folder of xMapPath. An empty
            ' xAdFileName3 yields just the folder path.
            xFlashFile3 = xMapPath + "\Manager\Flash\" + xAdFileName3

            Me.AxShockwaveFlash3.BGColor = xPanelC_BGColor
            ' The current movie is stopped before Movie is reassigned. The variables are set only
            ' after the new Movie value, so they are pushed to the movie just loaded, and then
            ' Play starts it.
            Me.AxShockwaveFlash3.Stop()
            Me.AxShockwaveFlash3.Movie = xFlashFile3
            Me.AxShockwaveFlash3.SetVariable("News", xNewsTitle)
            Me.AxShockwaveFlash3.SetVariable("PageTitle", xHeadline_C)
            Me.AxShockwaveFlash3.SetVariable("NewsBody", xNewsBody_C)
            Me.AxShockwaveFlash3.SetVariable("Image1", xImage_C)
            Me.AxShockwaveFlash3.SetVariable("Audio3", xAudio3)
            Me.AxShockwaveFlash3.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' Logged under tag DSP1A_News3_2, which marks a failure while choosing or loading the
            ' Flash movie for panel 3.
            xFunctionName = "DSP1A_News3_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The display is logged even if either Try block failed. In that case xCampaignName may
        ' hold a previous campaign's name.
        EnterDisplayLog(xCampaignName, xDuration)

    End Sub


    ''' <summary>
    ''' Panel D counterpart of ShowNews3. It follows the same steps, but uses AxShockwaveFlash4, the
    ''' column suffix 4 and GetNews_D.
    ''' </summary>
    Private Sub ShowNews4()

        Me.AxShockwaveFlash4.Show()

        If xDisplayFill = True Then
            Me.AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            Me.AxShockwaveFlash4.Dock = DockStyle.None
            ' Uses the panel D dimensions when the player is not set to fill its container.
            Me.AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            Me.AxShockwaveFlash4.Location = New Point(0, 0)
        End If

        ' Read Campaign
        '---------------------------
        Dim xCS_Campaign As String
        xCS_Campaign = My.Settings.ixsaVexConnectionString
        Dim daCampaignViewConnection As New SqlClient.SqlConnection(xCS_Campaign)
        Try

            Dim xSQL_Campaign As String
            xSQL_Campaign = "SELECT * FROM Campaign " & _
            "WHERE CampaignID = @CampaignID"

            Dim daCampaignViewCommand As New SqlClient.SqlDataAdapter(xSQL_Campaign, daCampaignViewConnection)
            daCampaignViewCommand.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim daCampaignViewData As New DataSet()

            Dim xRowCount As Integer
            daCampaignViewCommand.Fill(daCampaignViewData, "daCampaignView")
            xRowCount = daCampaignViewData.Tables("daCampaignView").Rows.Count
            If xRowCount > 0 Then

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = daCampaignViewData.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                ' The per-panel columns are AdFileName4, MediaType4, PanelD_BGColor, Language4,
                ' NewsCategory4, NewsWithImage4 and Audio4. The shared columns AdvertiserTitle,
                ' AdName, Template and Layout overwrite the same fields ShowNews3 sets.
                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("AdFileName4")) = True Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = daCampaignViewData.Tables("daCampaignView").Rows(0)("AdFileName4")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = daCampaignViewData.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = daCampaignViewData.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("MediaType4")) = True Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = daCampaignViewData.Tables("daCampaignView").Rows(0)("MediaType4")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = daCampaignViewData.Tables("daCampaignView").Rows(0)("Template")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = daCampaignViewData.Tables("daCampaignView").Rows(0)("Layout")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("PanelD_BGColor")) = True Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = daCampaignViewData.Tables("daCampaignView").Rows(0)("PanelD_BGColor")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("Language4")) = True Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = daCampaignViewData.Tables("daCampaignView").Rows(0)("Language4")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("NewsCategory4")) = True Then
                    xNewsCategory4 = "Top Stories"
                Else
                    xNewsCategory4 = daCampaignViewData.Tables("daCampaignView").Rows(0)("NewsCategory4")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("NewsWithImage4")) = True Then
                    xNewsWithImage4 = False
                Else
                    xNewsWithImage4 = daCampaignViewData.Tables("daCampaignView").Rows(0)("NewsWithImage4")
                End If

                If IsDBNull(daCampaignViewData.Tables("daCampaignView").Rows(0)("Audio4")) = True Then
                    xAudio4 = ""
                Else
                    xAudio4 = daCampaignViewData.Tables("daCampaignView").Rows(0)("Audio4")
                End If
                ' Same path rule as panel 3: only names longer than three characters get the
                ' Manager\Audio prefix.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4

            End If
            daCampaignViewConnection.Close()

        Catch ex As Exception
            daCampaignViewConnection.Close()
            Console.WriteLine(ex.Message)
            ' Tag DSP1A_News4_1 separates panel 4's campaign-read failures from panel 3's.
            xFunctionName = "DSP1A_News4_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' GetNews_D supplies the _D fields that the orientation choice and the Flash variables
        ' below depend on.
        GetNews_D()

        Try

            Dim xCurrentFlash As String
            xCurrentFlash = xAdFileName4
            ' Uses the same suffix rules as panel 3, with xImage_D and xImageType_D as inputs.
            If Len(xImage_D) > 9 Then
                If xImageType_D = "V" Then
                    xCurrentFlash = Replace(xCurrentFlash, "P.swf", "V.swf")
                End If
                If xImageType_D = "V" Then
                    xCurrentFlash = Replace(xCurrentFlash, "H.swf", "V.swf")
                End If
                If xImageType_D = "H" Then
                    xCurrentFlash = Replace(xCurrentFlash, "P.swf", "H.swf")
                End If
                If xImageType_D = "H" Then
                    xCurrentFlash = Replace(xCurrentFlash, "V.swf", "H.swf")
                End If
            Else
                xCurrentFlash = Replace(xCurrentFlash, "V.swf", "P.swf")
                xCurrentFlash = Replace(xCurrentFlash, "H.swf", "P.swf")
            End If
            xAdFileName4 = xCurrentFlash

            ' xNewsTitle is shared with panel 3. An unrecognised Language4 therefore shows panel
            ' 3's title, or an older one.
            If xLanguage4 = "EN" Then
                xNewsTitle = "NEWS"
            End If
            If xLanguage4 = "FR" Then
                xNewsTitle = "NOUVELLES"
            End If
            If xLanguage4 = "SP" Then
                xNewsTitle = "NOTICIAS"
            End If

            Dim xFlashFile4 As String
            xFlashFile4 = xMapPath + "\Manager\Flash\" + xAdFileName4

            Me.AxShockwaveFlash4.BGColor = xPanelD_BGColor
            Me.AxShockwaveFlash4.Stop()
            Me.AxShockwaveFlash4.Movie = xFlashFile4

            Me.AxShockwaveFlash4.SetVariable("News", xNewsTitle)
            Me.AxShockwaveFlash4.SetVariable("PageTitle", xHeadline_D)
            Me.AxShockwaveFlash4.SetVariable("NewsBody", xNewsBody_D)
            Me.AxShockwaveFlash4.SetVariable("Image1", xImage_D)
            ' Panel 4 passes its audio path in a Flash variable named "Audio4", while panel 3 uses
            ' "Audio3".
            Me.AxShockwaveFlash4.SetVariable("Audio4", xAudio4)
            Me.AxShockwaveFlash4.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1A_News4_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' This entry is written regardless of whether the earlier blocks succeeded.
        EnterDisplayLog(xCampaignName, xDuration)

    End Sub

    ''' <summary>
    ''' Loads one random news item for slot A, using the panel 1 category and with-image settings.
    ''' The results go into the _A fields.
    ''' </summary>
    Private Sub GetNews_A()

        Dim xCS_NewsData As String
        xCS_NewsData = My.Settings.ixsaVexConnectionString
        Dim daNewsDataConnection As New SqlClient.SqlConnection(xCS_NewsData)

        ' The outputs are cleared first. A failed query or an empty category therefore leaves
        ' empty strings, not the previous item.
        xHeadline_A = ""
        xNewsBody_A = ""
        xImage_A = ""
        xImageType_A = ""

        Try

            Dim xSQL_NewsData As String = ""
            ' With xNewsWithImage1 set, only rows whose Image is longer than nine characters
            ' qualify. That matches the "> 9" test the show methods use to decide that an image is
            ' present.
            If xNewsWithImage1 = True Then
                xSQL_NewsData = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                xSQL_NewsData = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim daNewsDataCommand As New SqlClient.SqlDataAdapter(xSQL_NewsData, daNewsDataConnection)
            ' A Nothing category is sent as an empty string, which simply matches no rows unless
            ' some rows store an empty category.
            daNewsDataCommand.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory1, ""))
            Dim daNewsDataData As New DataSet()
            daNewsDataCommand.Fill(daNewsDataData, "daNews")

            Dim xRowCount As Integer
            xRowCount = daNewsDataData.Tables("daNews").Rows.Count

            Dim RowID As Integer = 0
            Dim rndRecord As New Random()
            ' Next(0, n) returns a value from 0 to n - 1. For example, five rows give an index
            ' from 0 to 4. With zero rows it returns 0, and the guard below skips the row read.
            RowID = rndRecord.Next(0, xRowCount)

            ' Each column is read from the same randomly chosen row, so the headline, body and
            ' image always belong together.
            If xRowCount <> 0 Then
                If IsDBNull(daNewsDataData.Tables("daNews").Rows(RowID)("Title")) = True Then
                    xHeadline_A = ""
                Else
                    xHeadline_A = daNewsDataData.Tables("daNews").Rows(RowID)("Title")
                End If

                If IsDBNull(daNewsDataData.Tables("daNews").Rows(RowID)("Description")) = True Then
                    xNewsBody_A = ""
                Else
                    xNewsBody_A = daNewsDataData.Tables("daNews").Rows(RowID)("Description")
                End If

                If IsDBNull(daNewsDataData.Tables("daNews").Rows(RowID)("Image")) = True Then
                    xImage_A = ""
                Else
                    xImage_A = daNewsDataData.Tables("daNews").Rows(RowID)("Image")
                End If

                If IsDBNull(daNewsDataData.Tables("daNews").Rows(RowID)("ImageType")) = True Then
                    xImageType_A = ""
                Else
                    xImageType_A = daNewsDataData.Tables("daNews").Rows(RowID)("ImageType")
                End If
            End If

            daNewsDataConnection.Close()

        Catch ex As Exception
            ' Logged under the method's own name. The slot's fields stay cleared in this case.
            daNewsDataConnection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetNews_A"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Slot B version of GetNews_A. It is driven by xNewsCategory2 and xNewsWithImage2 and fills
    ''' the _B fields.
    ''' </summary>
    Private Sub GetNews_B()

        Dim xCS_NewsData As String
        xCS_NewsData = My.Settings.ixsaVexConnectionString
        Dim daNewsDataConnection As New SqlClient.SqlConnection(xCS_NewsData)

        ' The fields are cleared up front, so no data from an earlier item survives a failure or
        ' an empty result.
        xHeadline_B = ""
        xNewsBody_B = ""
        xImage_B = ""
        xImageType_B = ""

        Try

            Dim xSQL_NewsData As String = ""
            ' Same image filter as slot A: an Image longer than nine characters is required only
            ' when the flag is True.
            If xNewsWithImage2 = True Then
                xSQL_NewsData = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                xSQL_NewsData = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If


            Dim daNewsDataCommand As New SqlClient.SqlDataAdapter(xSQL_NewsData, daNewsDataConnection)
            daNewsDataCommand.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory2, ""))
            Dim daNewsDataData As New DataSet()
            daNewsDataCommand.Fill(daNewsDataData, "daNews")

            Dim xRowCount As Integer
            xRowCount = daNewsDataData.Tables("daNews").Rows.Count

            Dim RowID As Integer = 0
            Dim rndRecord As New Random()
            ' The index lies between 0 and xRowCount - 1. The row count is checked before any row
            ' is read.
            RowID = rndRecord.Next(0, xRowCount)

            ' When the category has no rows, the _B fields stay empty strings.
            If xRowCount <> 0 Then
                If IsDBNull(daNewsDataData.Tables("daNews").Rows(RowID)("Title")) = True Then
                    xHeadline_B = ""
                Else
                    xHeadline_B = daNewsDataData.Tables("daNews").Rows(RowID)("Title")
                End If

                If IsDBNull(daNewsDataData.Tables("daNews").Rows(RowID)("Description")) = True Then
                    xNewsBody_B = ""
                Else
                    xNewsBody_B = daNewsDataData.Tables("daNews").Rows(RowID)("Description")
                End If

                If IsDBNull(daNewsDataData.Tables("daNews").Rows(RowID)("Image")) = True Then
                    xImage_B = ""
                Else
                    xImage_B = daNewsDataData.Tables("daNews").Rows(RowID)("Image")
                End If

                If IsDBNull(daNewsDataData.Tables("daNews").Rows(RowID)("ImageType")) = True Then
                    xImageType_B = ""
                Else
                    xImageType_B = daNewsDataData.Tables("daNews").Rows(RowID)("ImageType")
                End If

            End If

            daNewsDataConnection.Close()

        Catch ex As Exception
            daNewsDataConnection.Close()
            Console.WriteLine(ex.Message)
            ' The log tag is the method name, so slot B failures can be told apart from slot A.
            xFunctionName = "GetNews_B"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
