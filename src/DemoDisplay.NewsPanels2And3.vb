' Two routines fill the second and third Flash panels of the display form with a campaign's news
' presentation. Each one sizes its panel and reads the campaign row selected by xCampaignID into
' form-level fields. It then calls its panel's GetNews routine and uses the news fields it reads
' afterwards to pick the movie variant and title. Finally it loads the movie and passes the news
' values in before playing. The fields xAdvertiserTitle, xCampaignName, xAdName, xTemplate,
' xLayout and xNewsTitle are shared by both routines, so whichever runs last leaves its values
' there. Failures in either stage are logged through Main.UpdateStatusLog under a distinct tag and
' do not stop the routine.
Imports System.IO.Compression


Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives panel B: the control is shown and sized first, then the campaign settings are loaded,
    ''' then GetNews_B is called, and the movie is chosen and started last. A failure in the first
    ''' stage is only logged, and the later stages still run with whatever values the fields already
    ''' held.
    ''' </summary>
    Private Sub ShowNews2()
        AxShockwaveFlash2.Show()

        ' set dock style
        If xDisplayFill = True Then
            AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            ' When not filling, the panel keeps a fixed size from xDisplayPanelB_W and
            ' xDisplayPanelB_H and is pinned to the top-left corner of its container.
            AxShockwaveFlash2.Dock = DockStyle.None
            AxShockwaveFlash2.Size = New Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New Point(0, 0)
        End If

        ' The connection is never opened explicitly, because SqlDataAdapter.Fill opens a closed
        ' connection itself and closes it again afterwards.
        Dim myDataBase As String = My.Settings.ixsaVexConnectionString
        Dim myConnection As New SqlClient.SqlConnection(myDataBase)

        Try

            Dim mySelectQuery As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim myCommand As New SqlClient.SqlDataAdapter(mySelectQuery, myConnection)
            myCommand.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            Dim myDataSet As New DataSet()
            myCommand.Fill(myDataSet, "daCampaignView")
            Dim RecordCount As Integer = myDataSet.Tables("daCampaignView").Rows.Count
            ' With zero matching rows nothing is assigned, so every campaign field keeps its value
            ' from the previous call.
            If RecordCount > 0 Then
                ' load all properties for load
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName2")) = True Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName2")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                ' AdName is read a second time and copied into both xCampaignName and xAdName, so
                ' the two always hold the same value after a successful read.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType2")) = True Then
                    xMediaType2 = ""
                Else
                    xMediaType2 = myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType2")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = myDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                ' A null panel colour falls back to black, so the player always receives a colour
                ' string.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")) = True Then
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = myDataSet.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")
                End If

                ' Null language, category and image-flag columns default to "EN", "Top Stories"
                ' and False.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Language2")) = True Then
                    xLanguage2 = "EN"
                Else
                    xLanguage2 = myDataSet.Tables("daCampaignView").Rows(0).Item("Language2")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory2")) = True Then
                    xNewsCategory2 = "Top Stories"
                Else
                    xNewsCategory2 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory2")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage2")) = True Then
                    xNewsWithImage2 = False
                Else
                    xNewsWithImage2 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage2")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Audio2")) = True Then
                    xAudio2 = ""
                Else
                    xAudio2 = myDataSet.Tables("daCampaignView").Rows(0).Item("Audio2")
                End If
                ' Only names longer than three characters become full paths under the Audio
                ' folder; for example "a.mp3" becomes xMapPath & "\Manager\Audio\a.mp3", while an
                ' empty value stays empty.
                If Len(xAudio2) > 3 Then xAudio2 = xMapPath & "\Manager\Audio\" & xAudio2
            End If
            ' An exception skips this Close, so the Catch block closes the connection as well.
            myConnection.Close()
        Catch ex As Exception
            myConnection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_News2_1"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' GetNews_B runs after the campaign fields are set and before xImage_B, xImageType_B,
        ' xHeadline_B and xNewsBody_B are read below.
        GetNews_B()

        Try
            Dim sAdFileName2 As String
            sAdFileName2 = xAdFileName2
            ' An image string longer than nine characters selects a variant by the file-name
            ' suffix. For example, with type "V", "ad_P.swf" becomes "ad_V.swf", and with type
            ' "H", "ad_V.swf" becomes "ad_H.swf". Any other type leaves the name unchanged.
            ' Replace changes every occurrence in the string, not just the ending.
            If Len(xImage_B) > 9 Then
                If xImageType_B = "V" Then
                    sAdFileName2 = Replace(sAdFileName2, "P.swf", "V.swf")
                End If
                If xImageType_B = "V" Then
                    sAdFileName2 = Replace(sAdFileName2, "H.swf", "V.swf")
                End If
                If xImageType_B = "H" Then
                    sAdFileName2 = Replace(sAdFileName2, "P.swf", "H.swf")
                End If
                If xImageType_B = "H" Then
                    sAdFileName2 = Replace(sAdFileName2, "V.swf", "H.swf")
                End If
            Else
                ' A short or empty image string falls back to the "P" variant; for example,
                ' "ad_H.swf" becomes "ad_P.swf".
                sAdFileName2 = Replace(sAdFileName2, "V.swf", "P.swf")
                sAdFileName2 = Replace(sAdFileName2, "H.swf", "P.swf")
            End If
            ' The adjusted name is written back into the shared field, so the next call starts
            ' from this variant instead of the database value only if the read above did not run.
            xAdFileName2 = sAdFileName2

            ' Only "EN", "FR" and "SP" set a title; any other code leaves xNewsTitle at whatever
            ' the last call stored.
            If xLanguage2 = "EN" Then
                xNewsTitle = "NEWS"
            End If
            If xLanguage2 = "FR" Then
                xNewsTitle = "NOUVELLES"
            End If
            If xLanguage2 = "SP" Then
                xNewsTitle = "NOTICIAS"
            End If

            ' The movie path is built from the application folder and the Flash subfolder; an
            ' empty file name yields just the folder path.
            Dim MyMovie As String = xMapPath & "\Manager\Flash\" & xAdFileName2
            AxShockwaveFlash2.BGColor = xPanelB_BGColor
            ' The player is stopped before the new movie is assigned. The variables are then set
            ' on the loaded movie, and Play is called last.
            AxShockwaveFlash2.Stop()
            AxShockwaveFlash2.Movie = MyMovie
            AxShockwaveFlash2.SetVariable("News", xNewsTitle) ' News Title
            AxShockwaveFlash2.SetVariable("PageTitle", xHeadline_B) ' News Headline
            AxShockwaveFlash2.SetVariable("NewsBody", xNewsBody_B) ' News Synopsis
            AxShockwaveFlash2.SetVariable("Image1", xImage_B) ' News - Flash Image
            ' This panel passes its audio path under the variable name "Audio2", whereas panel C
            ' uses "Audio3".
            AxShockwaveFlash2.SetVariable("Audio2", xAudio2)
            AxShockwaveFlash2.Play()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_News2_2"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try



    End Sub
    ''' <summary>
    ''' Drives panel C by the same four stages as ShowNews2, but it reads the columns ending in 3,
    ''' uses the PanelC colour and sizes, calls GetNews_C, and logs under the DSP_News3 tags.
    ''' </summary>
    Private Sub ShowNews3()
        AxShockwaveFlash3.Show()

        ' set dock style
        If xDisplayFill = True Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash3.Dock = DockStyle.None
            ' The fixed size comes from xDisplayPanelC_W and xDisplayPanelC_H and applies only
            ' when xDisplayFill is False.
            AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New Point(0, 0)
        End If

        Dim myDataBase As String = My.Settings.ixsaVexConnectionString
        Dim myConnection As New SqlClient.SqlConnection(myDataBase)

        Try

            Dim mySelectQuery As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim myCommand As New SqlClient.SqlDataAdapter(mySelectQuery, myConnection)
            myCommand.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            Dim myDataSet As New DataSet()
            ' The rows are filled into a table named "daCampaignView", and every field below is
            ' taken from its first row only.
            myCommand.Fill(myDataSet, "daCampaignView")
            Dim RecordCount As Integer = myDataSet.Tables("daCampaignView").Rows.Count
            If RecordCount > 0 Then
                ' load all properties for load
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")) = True Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")) = True Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = myDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                ' If this column is null, the background colour falls back to black.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) = True Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = myDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Language3")) = True Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Language3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory3")) = True Then
                    xNewsCategory3 = "Top Stories"
                Else
                    xNewsCategory3 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage3")) = True Then
                    xNewsWithImage3 = False
                Else
                    xNewsWithImage3 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage3")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")) = True Then
                    xAudio3 = ""
                Else
                    xAudio3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If
                ' As for panel B, only audio names longer than three characters are prefixed with
                ' the Audio folder path.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3
            End If
            myConnection.Close()
        Catch ex As Exception
            myConnection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_News3_1"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' GetNews_C is called between the two stages, so the campaign fields are set before
        ' xImage_C, xImageType_C, xHeadline_C and xNewsBody_C are used.
        GetNews_C()

        Try
            Dim sAdFileName3 As String
            sAdFileName3 = xAdFileName3
            ' Variant selection follows the same rule as panel B, using xImage_C's length and
            ' xImageType_C's "V" or "H". For example, type "H" with "ad_P.swf" gives "ad_H.swf".
            If Len(xImage_C) > 9 Then
                If xImageType_C = "V" Then
                    sAdFileName3 = Replace(sAdFileName3, "P.swf", "V.swf")
                End If
                If xImageType_C = "V" Then
                    sAdFileName3 = Replace(sAdFileName3, "H.swf", "V.swf")
                End If
                If xImageType_C = "H" Then
                    sAdFileName3 = Replace(sAdFileName3, "P.swf", "H.swf")
                End If
                If xImageType_C = "H" Then
                    sAdFileName3 = Replace(sAdFileName3, "V.swf", "H.swf")
                End If
            Else
                sAdFileName3 = Replace(sAdFileName3, "V.swf", "P.swf")
                sAdFileName3 = Replace(sAdFileName3, "H.swf", "P.swf")
            End If
            xAdFileName3 = sAdFileName3

            ' Panel C sets the same shared xNewsTitle as panel B, so the title depends on
            ' whichever routine ran last if the language code matches none of the three.
            If xLanguage3 = "EN" Then
                xNewsTitle = "NEWS"
            End If
            If xLanguage3 = "FR" Then
                xNewsTitle = "NOUVELLES"
            End If
            If xLanguage3 = "SP" Then
                xNewsTitle = "NOTICIAS"
            End If

            Dim MyMovie As String = xMapPath & "\Manager\Flash\" & xAdFileName3
            AxShockwaveFlash3.BGColor = xPanelC_BGColor
            AxShockwaveFlash3.Stop()
            AxShockwaveFlash3.Movie = MyMovie
            AxShockwaveFlash3.SetVariable("News", xNewsTitle) ' News Title
            AxShockwaveFlash3.SetVariable("PageTitle", xHeadline_C) ' News Headline
            AxShockwaveFlash3.SetVariable("NewsBody", xNewsBody_C) ' News Synopsis
            AxShockwaveFlash3.SetVariable("Image1", xImage_C) ' News - Flash Image
            ' The audio path is handed over under "Audio3"; the other variable names are the same
            ' as those used by panel B.
            AxShockwaveFlash3.SetVariable("Audio3", xAudio3)
            AxShockwaveFlash3.Play()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_News3_2"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
