' ShowNews1 and ShowNews2 each set up one Flash panel on the form (A or B) for a news campaign:
' they size the control, read the Campaign row for xCampaignID into form fields, load the story
' through GetNews_A or GetNews_B, pick the swf variant that fits the story image, pass text, image
' and audio into the movie and play it, then write a display log entry. Both methods write to
' several of the same form fields (xCampaignName, xAdName, xTemplate, xLayout, xAdvertiserTitle,
' xNewsTitle), so whichever runs last decides their values. A database failure is logged and the
' method carries on, playing with whatever the fields already held. Only ShowNews1 goes on to
' ResetAdSpread, MoveNext and FadeIn.
Imports System.IO.Ports
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

Partial Public Class Display2B
    Inherits System.Windows.Forms.Form


    ' NEWS - 1 PANEL /////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub ShowNews1()

        ' Show Ad
        AxShockwaveFlash1.Show()

        ' Set Panel parameters
        If xDisplayFill = True Then
            ' With Fill docking the control follows the form's client area, and xDisplayPanelA_W/H
            ' are not used.
            AxShockwaveFlash1.Dock = DockStyle.Fill
        Else
            ' Dock has to be set back to None for the Size and Location below to take effect; a
            ' docked control has its bounds set by layout, so a panel left on Fill by an earlier
            ' call would go on filling the form.
            AxShockwaveFlash1.Dock = DockStyle.None
            AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
            AxShockwaveFlash1.Location = New Point(0, 0)
        End If

        ' Access database
        Dim strSQLConnection As String = My.Settings.ixsaVexConnectionString
        ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection and
        ' closes it again, so the Close calls below do nothing harmful when it is already closed.
        Dim objConnection As New SqlConnection(strSQLConnection)

        Try
            ' Open Campaign table
            Dim strSQLStatement As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim daCampaignView As New SqlDataAdapter(strSQLStatement, objConnection)
            ' The campaign ID goes in as a string parameter, not as text built into the SQL.
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsCampaignView As New DataSet
            ' All lookups below use the table name "daCampaignView" given here.
            daCampaignView.Fill(dsCampaignView, "daCampaignView")

            ' Count number of records returned
            Dim iRowCount As Integer = dsCampaignView.Tables("daCampaignView").Rows.Count()

            ' If no row matches, none of the fields below are assigned, so they keep the values
            ' from the campaign shown before.
            If iRowCount > 0 Then

                ' Every column uses the same pattern: DBNull gives a fixed default, and any other
                ' value is assigned by implicit conversion. A value that cannot convert throws,
                ' and control jumps to the Catch with the remaining fields unchanged.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = "" : Else
                    xAdvertiserTitle = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = "" : Else
                    xAdFileName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                ' AdName fills both xCampaignName, which is later passed to EnterDisplayLog, and
                ' xAdName.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = "" : Else
                    xCampaignName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = "" : Else
                    xAdName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = "" : Else
                    xMediaType = dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = "" : Else
                    xTemplate = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = "" : Else
                    xLayout = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' A null colour falls back to black, which ends up as the control's BGColor.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) Then
                    xPanelA_BGColor = "#000000" : Else
                    xPanelA_BGColor = dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
                End If

                ' A null language falls back to "EN", which selects the "NEWS" title further down.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Language1")) Then
                    xLanguage1 = "EN" : Else
                    xLanguage1 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Language1")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsCategory1")) Then
                    xNewsCategory1 = "Top Stories" : Else
                    xNewsCategory1 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsCategory1")
                End If

                ' This column is converted to Boolean, so a null gives False rather than an error.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsWithImage1")) Then
                    xNewsWithImage1 = False : Else
                    xNewsWithImage1 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsWithImage1")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio1")) Then
                    xAudio1 = "" : Else
                    xAudio1 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio1")
                End If

                ' The folder prefix is added only when Audio1 names a file, so an empty Audio1
                ' reaches the template as an empty string.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath + "\Manager\Audio\" + xAudio1

            End If

            ' Close database
            objConnection.Close()

        Catch ex As Exception

            ' Close database
            objConnection.Close()

            ' Write error to screen
            Console.WriteLine(ex.Message)

            ' Log the status
            xFunctionName = "DSP2B_News1_1"
            ' The "_1" tag marks a failure while reading the campaign. The "_2" tag is used for
            ' failures during playback.
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' Load news stories
        GetNews_A()

        ' Play A Ad
        Try

            ' xAdPath starts from the stored file name, and only its P/V/H suffix is swapped.
            Dim xAdPath As String

            ' Select correct size ad
            xAdPath = xAdFileName

            ' Set ad paths
            If Len(xImage_A) > 9 Then

                ' An xImage_A longer than 9 characters counts as an image. For a "V" image,
                ' "Promo_P.swf" becomes "Promo_V.swf". For an "H" image, "Promo_V.swf" becomes
                ' "Promo_H.swf". Replace is case-sensitive here and changes every match anywhere
                ' in the name, not just at the end.
                If xImageType_A = "V" Then xAdPath = Replace(xAdPath, "P.swf", "V.swf")
                If xImageType_A = "V" Then xAdPath = Replace(xAdPath, "H.swf", "V.swf")
                If xImageType_A = "H" Then xAdPath = Replace(xAdPath, "P.swf", "H.swf")
                If xImageType_A = "H" Then xAdPath = Replace(xAdPath, "V.swf", "H.swf")

            Else : xAdPath = Replace(xAdPath, "V.swf", "P.swf")
                ' With no image, a vertical or horizontal name goes back to the plain variant, so
                ' "Promo_H.swf" becomes "Promo_P.swf".
                xAdPath = Replace(xAdPath, "H.swf", "P.swf")
            End If

            ' The adjusted name is written back. If the next campaign read fails, that call starts
            ' from this name instead of the stored one.
            xAdFileName = xAdPath

            ' Select correct statement title
            If xLanguage1 = "EN" Then xNewsTitle = "NEWS"
            ' Any other language code leaves xNewsTitle as it was. That could be a value set by
            ' ShowNews2, because both methods share the field.
            If xLanguage1 = "FR" Then xNewsTitle = "NOUVELLES"
            If xLanguage1 = "SP" Then xNewsTitle = "NOTICIAS"

            ' Set Ad
            Dim strAdPath As String = xMapPath & "\Manager\Flash\" & xAdFileName
            ' The colour is set before the movie loads. Stop comes before the new Movie is
            ' assigned, and SetVariable calls follow the assignment so they reach the newly loaded
            ' movie before Play.
            AxShockwaveFlash1.BGColor = xPanelA_BGColor
            AxShockwaveFlash1.Stop()
            AxShockwaveFlash1.Movie = strAdPath
            AxShockwaveFlash1.SetVariable("News", xNewsTitle)
            AxShockwaveFlash1.SetVariable("PageTitle", xHeadline_A)
            AxShockwaveFlash1.SetVariable("NewsBody", xNewsBody_A)
            ' The story image path is passed under the name "Image1", and the prefixed audio path
            ' under "Audio1".
            AxShockwaveFlash1.SetVariable("Image1", xImage_A)
            AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
            AxShockwaveFlash1.Play()

        Catch ex As Exception

            ' Write error to screen
            Console.WriteLine(ex.Message)

            ' Log the status
            xFunctionName = "DSP2B_News1_2"
            ' A playback failure is only logged. The display log entry, ResetAdSpread, MoveNext
            ' and FadeIn still run afterwards.
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' Enter Campaign in Display Log Database
        EnterDisplayLog(xCampaignName, xDuration)

        ' Reset Ad Spread
        ResetAdSpread()

        ' Move to the next News story
        MoveNext()

        ' fade in
        FadeIn()

    End Sub ' End of ShowNews1


    ' NEWS - 2 PANEL /////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub ShowNews2()

        ' Show Ad
        AxShockwaveFlash2.Show()

        ' Set Panel parameters
        If xDisplayFill = True Then
            ' Same sizing rule as panel A, but using xDisplayPanelB_W/H.
            AxShockwaveFlash2.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash2.Dock = DockStyle.None
            AxShockwaveFlash2.Size = New Size(xDisplayPanelB_W, xDisplayPanelB_H)
            AxShockwaveFlash2.Location = New Point(0, 0)
        End If

        ' Access database
        Dim strSQLConnection As String = My.Settings.ixsaVexConnectionString
        ' As in ShowNews1, Fill opens and closes this connection itself.
        Dim objConnection As New SqlConnection(strSQLConnection)

        Try
            ' Open Campaign table
            Dim strSQLStatement As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim daCampaignView As New SqlDataAdapter(strSQLStatement, objConnection)
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsCampaignView As New DataSet
            daCampaignView.Fill(dsCampaignView, "daCampaignView")

            ' Count number of records returned
            Dim iRowCount As Integer = dsCampaignView.Tables("daCampaignView").Rows.Count()

            ' As in ShowNews1, an ID with no matching row leaves every field below with its
            ' earlier value.
            If iRowCount > 0 Then

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = "" : Else
                    xAdvertiserTitle = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                ' Panel B reads its own columns (AdFileName2, MediaType2, PanelB_BGColor,
                ' Language2, NewsCategory2, NewsWithImage2, Audio2). AdvertiserTitle, AdName,
                ' Template and Layout are read into the same fields that ShowNews1 sets.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName2")) Then
                    xAdFileName2 = "" : Else
                    xAdFileName2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = "" : Else
                    xCampaignName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = "" : Else
                    xAdName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType2")) Then
                    xMediaType2 = "" : Else
                    xMediaType2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = "" : Else
                    xTemplate = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = "" : Else
                    xLayout = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")) Then
                    ' A null colour again falls back to black for panel B.
                    xPanelB_BGColor = "#000000" : Else
                    xPanelB_BGColor = dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelB_BGColor")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Language2")) Then
                    xLanguage2 = "EN" : Else
                    xLanguage2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Language2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsCategory2")) Then
                    xNewsCategory2 = "Top Stories" : Else
                    xNewsCategory2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsCategory2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsWithImage2")) Then
                    xNewsWithImage2 = False : Else
                    xNewsWithImage2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("NewsWithImage2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio2")) Then
                    xAudio2 = "" : Else
                    xAudio2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio2")
                End If

                ' Only an Audio2 longer than 3 characters gets the audio folder prefix. An empty
                ' or very short value is passed on unchanged.
                If Len(xAudio2) > 3 Then xAudio2 = xMapPath + "\Manager\Audio\" + xAudio2

            End If

            ' Close database
            objConnection.Close()

        Catch ex As Exception

            ' Close database
            objConnection.Close()

            ' Write error to screen
            Console.WriteLine(ex.Message)

            ' Log the status
            xFunctionName = "DSP2B_News2_1"
            ' The "DSP2B_News2_1" tag marks a failure while reading panel B's campaign data.
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' Load news stories
        GetNews_B()

        ' Play B Ad
        Try

            ' The suffix swap follows the same rule as panel A, but is driven by xImage_B and
            ' xImageType_B.
            Dim xAdPath As String

            ' Select correct size ad
            xAdPath = xAdFileName2

            ' Set ad paths
            If Len(xImage_B) > 9 Then

                ' For a "V" image, "Promo_H.swf" becomes "Promo_V.swf". For an "H" image,
                ' "Promo_P.swf" becomes "Promo_H.swf". Without an image, both variants go back to
                ' the "P.swf" name.
                If xImageType_B = "V" Then xAdPath = Replace(xAdPath, "P.swf", "V.swf")
                If xImageType_B = "V" Then xAdPath = Replace(xAdPath, "H.swf", "V.swf")
                If xImageType_B = "H" Then xAdPath = Replace(xAdPath, "P.swf", "H.swf")
                If xImageType_B = "H" Then xAdPath = Replace(xAdPath, "V.swf", "H.swf")

            Else : xAdPath = Replace(xAdPath, "V.swf", "P.swf")
                xAdPath = Replace(xAdPath, "H.swf", "P.swf")
            End If

            ' As with panel A, writing the name back means a later failed read starts from this
            ' variant.
            xAdFileName2 = xAdPath

            ' Select correct statement title
            If xLanguage2 = "EN" Then xNewsTitle = "NEWS"
            ' Here the title comes from xLanguage2, and it overwrites the shared xNewsTitle set by
            ' ShowNews1.
            If xLanguage2 = "FR" Then xNewsTitle = "NOUVELLES"
            If xLanguage2 = "SP" Then xNewsTitle = "NOTICIAS"

            ' Set Ad
            Dim strAdPath As String = xMapPath & "\Manager\Flash\" & xAdFileName2
            ' The order matches panel A: colour first, then stop, load, set variables and play.
            AxShockwaveFlash2.BGColor = xPanelB_BGColor
            AxShockwaveFlash2.Stop()
            AxShockwaveFlash2.Movie = strAdPath
            AxShockwaveFlash2.SetVariable("News", xNewsTitle)
            AxShockwaveFlash2.SetVariable("PageTitle", xHeadline_B)
            AxShockwaveFlash2.SetVariable("NewsBody", xNewsBody_B)
            AxShockwaveFlash2.SetVariable("Image1", xImage_B)
            ' Panel B passes its audio path under the variable name "Audio2", where panel A uses
            ' "Audio1".
            AxShockwaveFlash2.SetVariable("Audio2", xAudio2)
            AxShockwaveFlash2.Play()

        Catch ex As Exception

            ' Write error to screen
            Console.WriteLine(ex.Message)

            ' Log the status
            xFunctionName = "DSP2B_News2_2"
            ' After this logging, panel B still gets its display log entry. It does not reset the
            ' ad spread, move to the next story or fade in.
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' Enter Campaign in Display Log Database
        EnterDisplayLog(xCampaignName, xDuration)

    End Sub ' End of ShowNews2

End Class
