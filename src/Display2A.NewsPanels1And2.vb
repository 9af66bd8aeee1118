' Shows a news item in one of two Flash panels on this form, using the current campaign record.
' ShowNews1 drives AxShockwaveFlash1 and ShowNews2 drives AxShockwaveFlash2, and both follow the
' same steps. Each sizes its panel and loads the Campaign row for xCampaignID into form-level
' fields, using defaults where columns are null. It then calls GetNews_A or GetNews_B, picks a P,
' V or H variant of the movie file from the resulting image fields, and passes title, headline,
' body, image and audio to the movie before playing it. All state moves through shared x-prefixed
' fields, so values from an earlier campaign stay in place when the query fails or finds no row.
Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    'Declares

    Private Sub ShowNews1()
        ' The control is shown before layout, so it is visible even if the campaign load or
        ' playback below fails.
        AxShockwaveFlash1.Show()

        ' In fill mode the control tracks the form's size. Otherwise it gets a fixed panel A size
        ' anchored at the top-left corner, and Dock must be None for that size to take effect.
        If xDisplayFill = True Then
            AxShockwaveFlash1.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash1.Dock = DockStyle.None
            AxShockwaveFlash1.Size = New System.Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
            AxShockwaveFlash1.Location = New Point(0, 0)
        End If

        ' Fill opens and closes this connection itself. The explicit Close calls in both branches
        ' are harmless when it is already closed.
        Dim con As New SqlClient.SqlConnection(My.Settings.ixsaVexConnectionString)
        Try
            Dim sqlQuery As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim cmd As New SqlClient.SqlDataAdapter(sqlQuery, con)
            ' The campaign ID is passed as a string parameter, so SQL Server converts it to match
            ' the CampaignID column.
            cmd.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds As New DataSet
            cmd.Fill(ds, "daCampaignView")
            Dim Count As Integer = ds.Tables("daCampaignView").Rows.Count
            ' When no row matches, every campaign field keeps its value from the previous call,
            ' and the movie is chosen from that stale xAdFileName.
            If Count > 0 Then
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = ds.Tables("daCampaignView").Rows(0)("AdFileName")
                End If


                ' xCampaignName and xAdName are both filled from the AdName column. xCampaignName
                ' is the one later passed to EnterDisplayLog.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = ds.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = ds.Tables("daCampaignView").Rows(0)("MediaType")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = ds.Tables("daCampaignView").Rows(0)("Template")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = ds.Tables("daCampaignView").Rows(0)("Layout")
                End If

                ' A null background falls back to black. The value is later given to BGColor as a
                ' colour string.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("PanelA_BGColor")) = True Then
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = ds.Tables("daCampaignView").Rows(0)("PanelA_BGColor")
                End If

                ' A null language falls back to EN, which selects the NEWS title further down.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Language1")) = True Then
                    xLanguage1 = "EN"
                Else
                    xLanguage1 = ds.Tables("daCampaignView").Rows(0)("Language1")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("NewsCategory1")) = True Then
                    xNewsCategory1 = "Top Stories"
                Else
                    xNewsCategory1 = ds.Tables("daCampaignView").Rows(0)("NewsCategory1")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("NewsWithImage1")) = True Then
                    xNewsWithImage1 = False
                Else
                    xNewsWithImage1 = ds.Tables("daCampaignView").Rows(0)("NewsWithImage1")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Audio1")) = True Then
                    xAudio1 = ""
                Else
                    xAudio1 = ds.Tables("daCampaignView").Rows(0)("Audio1")
                End If


                ' Only values longer than three characters become full paths under the Audio
                ' folder. For example, "beep.mp3" becomes xMapPath & "\Manager\Audio\beep.mp3",
                ' while an empty value stays empty and is sent as-is.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath + "\Manager\Audio\" & xAudio1

            End If
            con.Close()


        Catch ex As Exception
            ' Any failure here is logged under the tag DSP2A_News1_1 and execution carries on, so
            ' the movie is still built from whatever the fields already hold.
            con.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2A_News1_1"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


        ' This call sits between the campaign load and the movie selection because the next block
        ' reads xImage_A, xImageType_A, xHeadline_A and xNewsBody_A.
        GetNews_A()

        Try
            Dim xSourceMovie As String = xAdFileName

            ' An image value longer than nine characters counts as present. Replace works on every
            ' occurrence anywhere in the name, not only at the end. For example, with type "V",
            ' "WorldP.swf" becomes "WorldV.swf". With no image, "WorldH.swf" becomes "WorldP.swf".
            If Len(xImage_A) > 9 Then
                If xImageType_A = "V" Then
                    xSourceMovie = Replace(xSourceMovie, "P.swf", "V.swf")
                End If

                If xImageType_A = "V" Then
                    xSourceMovie = Replace(xSourceMovie, "H.swf", "V.swf")
                End If

                If xImageType_A = "H" Then
                    xSourceMovie = Replace(xSourceMovie, "P.swf", "H.swf")
                End If

                If xImageType_A = "H" Then
                    xSourceMovie = Replace(xSourceMovie, "V.swf", "H.swf")
                End If
            Else
                ' Without an image, both V and H variants collapse to the P variant. A name with
                ' none of these suffixes passes through unchanged.
                xSourceMovie = Replace(xSourceMovie, "V.swf", "P.swf")
                xSourceMovie = Replace(xSourceMovie, "H.swf", "P.swf")

            End If

            ' The adjusted name is written back to the shared field, so later readers of
            ' xAdFileName see the variant that was actually played.
            xAdFileName = xSourceMovie

            ' Any language other than EN, FR or SP leaves xNewsTitle at whatever an earlier call
            ' set.
            If xLanguage1 = "EN" Then
                xNewsTitle = "NEWS"
            End If

            If xLanguage1 = "FR" Then
                xNewsTitle = "NOUVELLES"
            End If

            If xLanguage1 = "SP" Then
                xNewsTitle = "NOTICIAS"
            End If

            Dim xSourceMovie2 As String
            xSourceMovie2 = xMapPath + "\Manager\Flash\" & xAdFileName
            AxShockwaveFlash1.BGColor = xPanelA_BGColor


            ' Playback is stopped before the new Movie path is assigned. The variables are set
            ' after the assignment so they go to the newly loaded movie, and then Play starts it.
            AxShockwaveFlash1.Stop()
            AxShockwaveFlash1.Movie = xSourceMovie2

            AxShockwaveFlash1.SetVariable("News", xNewsTitle)
            AxShockwaveFlash1.SetVariable("PageTitle", xHeadline_A)
            AxShockwaveFlash1.SetVariable("NewsBody", xNewsBody_A)
            AxShockwaveFlash1.SetVariable("Image1", xImage_A)
            ' The audio value goes in under the variable name Audio1, matching the column this
            ' panel reads.
            AxShockwaveFlash1.SetVariable("Audio1", xAudio1)

            AxShockwaveFlash1.Play()

        Catch ex As Exception
            ' Playback errors are logged separately under DSP2A_News1_2, so a failed movie load
            ' does not skip the logging and sequencing calls below.
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2A_News1_2"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' These four calls run after both Try blocks regardless of their outcome. The display is
        ' logged under xCampaignName for xDuration before the routine moves on and fades in.
        EnterDisplayLog(xCampaignName, xDuration)
        ResetAdSpread()
        MoveNext()
        FadeIn()
    End Sub

    ''' <summary>
    ''' Same steps as ShowNews1, but for panel B. It uses the AdFileName2, MediaType2,
    ''' PanelB_BGColor, Language2, NewsCategory2, NewsWithImage2 and Audio2 columns with GetNews_B,
    ''' and it finishes with only the display log call.
    ''' </summary>
    Private Sub ShowNews2()
        AxShockwaveFlash2.Show()

        If xDisplayFill = True Then
            AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash2.Dock = DockStyle.None
            ' The fixed size comes from the panel B dimensions. The control is placed at the form
            ' origin, the same as panel A.
            AxShockwaveFlash2.Size = New System.Drawing.Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New Point(0, 0)
        End If


        Dim con As New SqlClient.SqlConnection(My.Settings.ixsaVexConnectionString)
        Try
            Dim sqlQuery As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim cmd As New SqlClient.SqlDataAdapter(sqlQuery, con)
            cmd.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds As New DataSet
            cmd.Fill(ds, "daCampaignView")
            Dim Count As Integer = ds.Tables("daCampaignView").Rows.Count
            If Count > 0 Then
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                ' Panel B reads its own movie column, but the shared fields such as
                ' xAdvertiserTitle, xCampaignName, xTemplate and xLayout are overwritten just as
                ' ShowNews1 does.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdFileName2")) = True Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = ds.Tables("daCampaignView").Rows(0)("AdFileName2")
                End If


                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = ds.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("MediaType2")) = True Then
                    xMediaType2 = ""
                Else
                    xMediaType2 = ds.Tables("daCampaignView").Rows(0)("MediaType2")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = ds.Tables("daCampaignView").Rows(0)("Template")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = ds.Tables("daCampaignView").Rows(0)("Layout")
                End If

                ' The null fallback to black matches panel A but writes to the separate panel B
                ' colour field.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("PanelB_BGColor")) = True Then
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = ds.Tables("daCampaignView").Rows(0)("PanelB_BGColor")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Language2")) = True Then
                    xLanguage2 = "EN"
                Else
                    xLanguage2 = ds.Tables("daCampaignView").Rows(0)("Language2")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("NewsCategory2")) = True Then
                    xNewsCategory2 = "Top Stories"
                Else
                    xNewsCategory2 = ds.Tables("daCampaignView").Rows(0)("NewsCategory2")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("NewsWithImage2")) = True Then
                    xNewsWithImage2 = False
                Else
                    xNewsWithImage2 = ds.Tables("daCampaignView").Rows(0)("NewsWithImage2")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Audio2")) = True Then
                    xAudio2 = ""
                Else
                    xAudio2 = ds.Tables("daCampaignView").Rows(0)("Audio2")
                End If


                ' The same three-character threshold as panel A decides whether the Audio folder
                ' path is prefixed.
                If Len(xAudio2) > 3 Then xAudio2 = xMapPath + "\Manager\Audio\" & xAudio2
            End If
            con.Close()


        Catch ex As Exception
            con.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2A_News2_1"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


        ' xImage_B, xImageType_B, xHeadline_B and xNewsBody_B are read after this call, so it must
        ' stay ahead of the movie selection.
        GetNews_B()

        Try
            Dim xSourceMovie As String = xAdFileName2

            ' The nine-character test and the P/V/H substitution match panel A but use the panel B
            ' image fields.
            If Len(xImage_B) > 9 Then
                If xImageType_B = "V" Then
                    xSourceMovie = Replace(xSourceMovie, "P.swf", "V.swf")
                End If

                If xImageType_B = "V" Then
                    xSourceMovie = Replace(xSourceMovie, "H.swf", "V.swf")
                End If

                If xImageType_B = "H" Then
                    xSourceMovie = Replace(xSourceMovie, "P.swf", "H.swf")
                End If

                If xImageType_B = "H" Then
                    xSourceMovie = Replace(xSourceMovie, "V.swf", "H.swf")
                End If
            Else
                xSourceMovie = Replace(xSourceMovie, "V.swf", "P.swf")
                xSourceMovie = Replace(xSourceMovie, "H.swf", "P.swf")

            End If

            xAdFileName2 = xSourceMovie

            ' xNewsTitle is shared with ShowNews1, so an unlisted Language2 keeps the title last
            ' set by either panel.
            If xLanguage2 = "EN" Then
                xNewsTitle = "NEWS"
            End If

            If xLanguage2 = "FR" Then
                xNewsTitle = "NOUVELLES"
            End If

            If xLanguage2 = "SP" Then
                xNewsTitle = "NOTICIAS"
            End If



            Dim xSourceMovie2 As String = xMapPath + "\Manager\Flash\" & xAdFileName2
            AxShockwaveFlash2.BGColor = xPanelB_BGColor

            ' Stop, assign Movie, set variables, then Play, in the same order as panel A.
            AxShockwaveFlash2.Stop()
            AxShockwaveFlash2.Movie = xSourceMovie2

            AxShockwaveFlash2.SetVariable("News", xNewsTitle)
            AxShockwaveFlash2.SetVariable("PageTitle", xHeadline_B)
            AxShockwaveFlash2.SetVariable("NewsBody", xNewsBody_B)
            AxShockwaveFlash2.SetVariable("Image1", xImage_B)
            ' Here the audio path is passed under the variable name Audio2, unlike panel A.
            AxShockwaveFlash2.SetVariable("Audio2", xAudio2)

            AxShockwaveFlash2.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' Playback errors for panel B are tagged DSP2A_News2_2 so they can be told apart from
            ' panel A in the status log.
            xFunctionName = "DSP2A_News2_2"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' The display is logged even when the load or playback steps above failed, using whatever
        ' xCampaignName and xDuration hold at that point.
        EnterDisplayLog(xCampaignName, xDuration)
    End Sub

End Class
