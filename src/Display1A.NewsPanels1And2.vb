' Shows a news item in one of two Flash panels for the current campaign: ShowNews1 drives
' AxShockwaveFlash1 (panel A) and ShowNews2 drives AxShockwaveFlash2 (panel B). Each routine sizes
' its control, then loads the Campaign row for xCampaignID into form-level fields, falling back to
' defaults for null columns. It then calls its news fetcher (GetNews_A or GetNews_B), picks a
' movie file variant from the image fields, loads the movie and passes text, image and audio to it
' through SetVariable. The lookup and playback phases have separate Try blocks that log to
' Main.UpdateStatusLog, so a failure in one still lets the next phase and the display log run.
Imports System.Data.SqlClient

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

#Region " Campaign/Spot - Variables "

#End Region

#Region " News Display "

#Region " News 1 "

    ''' <summary>
    ''' Runs the panel A sequence. After logging the display it also calls ResetAdSpread, MoveNext
    ''' and FadeIn in that order, which ShowNews2 does not.
    ''' </summary>
    Private Sub ShowNews1()

        AxShockwaveFlash1.Show()
        ' With fill off, the control is undocked and sized to the panel A dimensions at the form's
        ' top-left corner.
        If xDisplayFill = True Then
            AxShockwaveFlash1.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash1.Dock = DockStyle.None
            AxShockwaveFlash1.Size = New System.Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
            AxShockwaveFlash1.Location = New System.Drawing.Point(0, 0)
        End If
        ' Each call builds its own connection. SqlDataAdapter.Fill opens a closed connection and
        ' closes it again, so the later Close calls only guarantee it is shut.
        Dim connectionString As String = My.Settings.ixsaVexConnectionString
        Dim xConnection As New SqlClient.SqlConnection(connectionString)
        Dim salesCMD As String
        Try
            salesCMD = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim salesDataAdapter As New SqlClient.SqlDataAdapter(salesCMD, xConnection)
            ' The ID is sent as a string parameter, and SQL Server converts it to the column's
            ' type when comparing.
            salesDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim salesDataSet As New DataSet()
            salesDataAdapter.Fill(salesDataSet, "daCampaignView")

            Dim salesCount As Integer = salesDataSet.Tables("daCampaignView").Rows.Count
            ' If no row matches, every field below keeps the value left by the previous call, and
            ' playback uses those stale values.
            If salesCount > 0 Then
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = salesDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = salesDataSet.Tables("daCampaignView").Rows(0)("AdFileName")
                End If
                ' AdName feeds both xCampaignName, which goes to the display log, and xAdName.
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = salesDataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = salesDataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = salesDataSet.Tables("daCampaignView").Rows(0)("MediaType")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = salesDataSet.Tables("daCampaignView").Rows(0)("Template")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = salesDataSet.Tables("daCampaignView").Rows(0)("Layout")
                End If
                ' A null colour falls back to black, and a null language falls back to "EN" so the
                ' title lookup below finds a match.
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("PanelA_BGColor")) = True Then
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = salesDataSet.Tables("daCampaignView").Rows(0)("PanelA_BGColor")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("Language1")) = True Then
                    xLanguage1 = "EN"
                Else
                    xLanguage1 = salesDataSet.Tables("daCampaignView").Rows(0)("Language1")
                End If

                'News
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("NewsCategory1")) = True Then
                    xNewsCategory1 = "Top Stories"
                Else
                    xNewsCategory1 = salesDataSet.Tables("daCampaignView").Rows(0)("NewsCategory1")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("NewsWithImage1")) = True Then
                    xNewsWithImage1 = False
                Else
                    ' CBool turns a bit or numeric value into a Boolean; any non-zero value
                    ' becomes True.
                    xNewsWithImage1 = CBool(salesDataSet.Tables("daCampaignView").Rows(0)("NewsWithImage1"))
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("Audio1")) = True Then
                    xAudio1 = ""
                Else
                    xAudio1 = salesDataSet.Tables("daCampaignView").Rows(0)("Audio1")
                End If
                ' Only a name longer than three characters is made into a full path, e.g. "a.mp3"
                ' becomes xMapPath & "\Manager\Audio\a.mp3". An empty value passes through as "".
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

            End If

            'Close connection
            xConnection.Close()

        Catch ex As Exception
            ' The error is tagged "DSP1A_News1_1". Fields assigned before the failure keep their
            ' new values, and the rest keep their old ones.
            xConnection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1A_News1_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The news fetch runs even if the campaign lookup failed.
        GetNews_A()

        Try
            Dim newPath As String
            Dim oldPath As String
            newPath = xAdFileName

            ' An image string longer than nine characters counts as present, and xImageType_A
            ' picks the movie variant by suffix. With "Promo_P.swf", type "V" gives "Promo_V.swf",
            ' type "H" gives "Promo_H.swf", and no image gives "Promo_P.swf". Any other type
            ' leaves the name unchanged. Replace changes every occurrence in the name, not only
            ' the ending.
            If Len(xImage_A) > 9 Then
                If xImageType_A = "V" Then newPath = Replace(newPath, "P.swf", "V.swf")
                If xImageType_A = "V" Then newPath = Replace(newPath, "H.swf", "V.swf")
                If xImageType_A = "H" Then newPath = Replace(newPath, "P.swf", "H.swf")
                If xImageType_A = "H" Then newPath = Replace(newPath, "V.swf", "H.swf")
            Else
                newPath = Replace(newPath, "V.swf", "P.swf")
                newPath = Replace(newPath, "H.swf", "P.swf")
            End If

            ' The chosen variant is written back, so later reads of xAdFileName see the adjusted
            ' name.
            xAdFileName = newPath
            ' A language other than EN, FR or SP leaves xNewsTitle at whatever the last call set.
            If xLanguage1 = "EN" Then xNewsTitle = "NEWS"
            If xLanguage1 = "FR" Then xNewsTitle = "NOUVELLES"
            If xLanguage1 = "SP" Then xNewsTitle = "NOTICIAS"
            ' oldPath holds the full movie path under the Manager\Flash folder.
            oldPath = xMapPath & "\Manager\Flash\" & xAdFileName
            AxShockwaveFlash1.BGColor = xPanelA_BGColor
            ' The current movie is stopped before the new one is loaded. The variables are set
            ' after Movie is assigned and before Play, so they go to the newly loaded movie.
            AxShockwaveFlash1.Stop()
            AxShockwaveFlash1.Movie = oldPath
            AxShockwaveFlash1.SetVariable("News", xNewsTitle)
            AxShockwaveFlash1.SetVariable("PageTitle", xHeadline_A)
            AxShockwaveFlash1.SetVariable("NewsBody", xNewsBody_A)
            AxShockwaveFlash1.SetVariable("Image1", xImage_A)
            AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
            AxShockwaveFlash1.Play()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1A_News1_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' This runs even if both Try blocks failed, logging xCampaignName and xDuration as text.
        EnterDisplayLog(xCampaignName, CStr(xDuration))
        ' These three calls follow panel A playback. Only ShowNews1 makes them.
        ResetAdSpread()
        MoveNext()
        FadeIn()
    End Sub

#End Region

#Region " News 2 "

    ''' <summary>
    ''' Mirrors ShowNews1 for panel B, using the AdFileName2, MediaType2, PanelB_BGColor, Language2,
    ''' NewsCategory2, NewsWithImage2 and Audio2 columns. It ends after the display log.
    ''' </summary>
    Private Sub ShowNews2()

        AxShockwaveFlash2.Show()
        If xDisplayFill = True Then
            AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash2.Dock = DockStyle.None
            ' Sized to the panel B dimensions when fill mode is off.
            AxShockwaveFlash2.Size = New System.Drawing.Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New System.Drawing.Point(0, 0)
        End If
        Dim connectionString As String = My.Settings.ixsaVexConnectionString
        Dim xConnection As New SqlClient.SqlConnection(connectionString)
        Dim salesCMD As String
        Try
            salesCMD = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim salesDataAdapter As New SqlClient.SqlDataAdapter(salesCMD, xConnection)
            salesDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim salesDataSet As New DataSet()
            salesDataAdapter.Fill(salesDataSet, "daCampaignView")

            Dim salesCount As Integer = salesDataSet.Tables("daCampaignView").Rows.Count
            If salesCount > 0 Then
                ' xAdvertiserTitle, xCampaignName, xAdName, xTemplate and xLayout are the same
                ' fields ShowNews1 writes, so whichever routine ran last decides their values.
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = salesDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("AdFileName2")) = True Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = salesDataSet.Tables("daCampaignView").Rows(0)("AdFileName2")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = salesDataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = salesDataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("MediaType2")) = True Then
                    xMediaType2 = ""
                Else
                    xMediaType2 = salesDataSet.Tables("daCampaignView").Rows(0)("MediaType2")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = salesDataSet.Tables("daCampaignView").Rows(0)("Template")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = salesDataSet.Tables("daCampaignView").Rows(0)("Layout")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("PanelB_BGColor")) = True Then
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = salesDataSet.Tables("daCampaignView").Rows(0)("PanelB_BGColor")
                End If
                ' A null language falls back to "EN", as for panel A.
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("Language2")) = True Then
                    xLanguage2 = "EN"
                Else
                    xLanguage2 = salesDataSet.Tables("daCampaignView").Rows(0)("Language2")
                End If

                'News
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("NewsCategory2")) = True Then
                    xNewsCategory2 = "Top Stories"
                Else
                    xNewsCategory2 = salesDataSet.Tables("daCampaignView").Rows(0)("NewsCategory2")
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("NewsWithImage2")) = True Then
                    xNewsWithImage2 = False
                Else
                    xNewsWithImage2 = CBool(salesDataSet.Tables("daCampaignView").Rows(0)("NewsWithImage2"))
                End If
                If IsDBNull(salesDataSet.Tables("daCampaignView").Rows(0)("Audio2")) = True Then
                    xAudio2 = ""
                Else
                    xAudio2 = salesDataSet.Tables("daCampaignView").Rows(0)("Audio2")
                End If
                ' Same rule as for panel A: only names longer than three characters get the
                ' Manager\Audio folder prefix.
                If Len(xAudio2) > 3 Then xAudio2 = xMapPath & "\Manager\Audio\" & xAudio2
            End If

            'Close connection
            xConnection.Close()

        Catch ex As Exception
            ' The error is tagged "DSP1A_News2_1", and the routine goes on to fetch news with
            ' whatever field values are current.
            xConnection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1A_News2_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' The news fetch runs even if the campaign lookup failed.
        GetNews_B()
        Try
            Dim newPath As String
            Dim oldPath As String
            newPath = xAdFileName2

            ' Same variant selection as panel A, driven by xImage_B and xImageType_B and applied
            ' to xAdFileName2.
            If Len(xImage_B) > 9 Then
                If xImageType_B = "V" Then newPath = Replace(newPath, "P.swf", "V.swf")
                If xImageType_B = "V" Then newPath = Replace(newPath, "H.swf", "V.swf")
                If xImageType_B = "H" Then newPath = Replace(newPath, "P.swf", "H.swf")
                If xImageType_B = "H" Then newPath = Replace(newPath, "V.swf", "H.swf")
            Else
                newPath = Replace(newPath, "V.swf", "P.swf")
                newPath = Replace(newPath, "H.swf", "P.swf")
            End If

            xAdFileName2 = newPath
            ' xNewsTitle is shared with ShowNews1. An unmatched language keeps the last title set
            ' by either routine.
            If xLanguage2 = "EN" Then xNewsTitle = "NEWS"
            If xLanguage2 = "FR" Then xNewsTitle = "NOUVELLES"
            If xLanguage2 = "SP" Then xNewsTitle = "NOTICIAS"
            oldPath = xMapPath & "\Manager\Flash\" & xAdFileName2

            AxShockwaveFlash2.BGColor = xPanelB_BGColor
            AxShockwaveFlash2.Stop()
            AxShockwaveFlash2.Movie = oldPath
            AxShockwaveFlash2.SetVariable("News", xNewsTitle)
            ' The headline, body and image come from the panel B fields. The image is still passed
            ' under the name "Image1", while the audio goes under "Audio2".
            AxShockwaveFlash2.SetVariable("PageTitle", xHeadline_B)
            AxShockwaveFlash2.SetVariable("NewsBody", xNewsBody_B)
            AxShockwaveFlash2.SetVariable("Image1", xImage_B)
            AxShockwaveFlash2.SetVariable("Audio2", xAudio2)
            AxShockwaveFlash2.Play()
        Catch ex As Exception
            ' Playback errors are tagged "DSP1A_News2_2" and do not stop the display log.
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1A_News2_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Panel B ends after logging, with no reset, advance or fade like the panel A routine.
        EnterDisplayLog(xCampaignName, CStr(xDuration))

    End Sub

#End Region

#End Region

End Class
