' Loads one Campaign row, chosen by the current xCampaignID, into the form's shared fields, then
' drives the fourth Flash player control with it. Control runs in a fixed order. First the player
' is shown and sized. Next the row is queried and each column is copied into a field, with
' database nulls turned into defaults. Bare file names are then made into full paths under
' xMapPath. Last, the player is stopped, given the new movie and its variables, and played. The
' call relies on xCampaignID, xMapPath, xDisplayFill and the panel size fields being set
' beforehand, and it reports failures only through the status log.
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft
Imports Microsoft.Win32
Imports EACompression.ZipLib
Imports EACompression.Checksums
Imports EACompression.Tar

Partial Public Class Display2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns nothing; its whole effect is on form-level fields and the player control. If no row
    ''' matches, the control is still shown and resized, but no movie is loaded and every campaign
    ''' field keeps its value from the previous call.
    ''' </summary>
    Private Sub ShowFlash4()

        ' This outer handler covers showing the control, the query and the field copying. A bad
        ' connection string, a missing column or a failed Fill all land in the catch at the end,
        ' tagged "DSP_Template4_2", and the rest of the method is skipped.
        Try
            ' The control is shown before any data is fetched, so it stays visible even when the
            ' query below fails, still holding whatever movie it had before.
            AxShockwaveFlash4.Show()
            ' Fill mode lets the parent's layout size the control. Otherwise it gets the fixed
            ' panel size, anchored at the top-left corner of its container.
            If xDisplayFill = True Then
                AxShockwaveFlash4.Dock = DockStyle.Fill
            Else
                ' Dock must be cleared first, because a docked control's size and position are set
                ' by its parent's layout, which would override the Size and Location assignments
                ' that follow.
                AxShockwaveFlash4.Dock = DockStyle.None
                ' For example, with xDisplayPanelD_W = 640 and xDisplayPanelD_H = 480, the control
                ' becomes 640 by 480 pixels at (0, 0).
                AxShockwaveFlash4.Size = New System.Drawing.Size(xDisplayPanelD_W, xDisplayPanelD_H)
                AxShockwaveFlash4.Location = New System.Drawing.Point(0, 0)
            End If
            ' The connection is never opened here because SqlDataAdapter.Fill opens a closed
            ' connection and closes it again when done.
            Dim sCampaignDB$ = My.Settings.ixsaVexConnectionString
            ' Only the connection string is needed here; the connection is handed straight to the
            ' adapter.
            Dim conn As New SqlConnection(sCampaignDB)
            ' The ID travels as a parameter, never as part of the query text, so its contents
            ' cannot change the statement.
            Dim sSQL$ = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim daCampaignView As New SqlDataAdapter(sSQL, conn)
            ' CStr sends the ID as a string parameter. Any conversion to the column's own type is
            ' then left to the server's comparison.
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsCampaignView As New DataSet()
            ' The table name given here is the key that every lookup below uses. Renaming it in
            ' one place alone would make Tables(...) return Nothing and throw at the first read.
            daCampaignView.Fill(dsCampaignView, "daCampaignView")
            ' Only the count decides whether any work is done. If there are several matching rows,
            ' only row 0 is read.
            Dim iCountCV As Integer = dsCampaignView.Tables("daCampaignView").Rows.Count

            ' Zero rows skips all assignments and the player update, with no log entry, so the
            ' caller cannot tell an unknown ID from success.
            If iCountCV > 0 Then
                ' Each column gets the same guard. CStr on DBNull throws InvalidCastException, so
                ' without the check one null column would send control to the outer catch and
                ' leave the remaining fields unread.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("AdvertiserTitle"))
                End If
                ' This name later becomes the movie path under \Manager\Flash\. A null gives an
                ' empty name, so the movie path ends at the folder itself.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("AdFileName4")) Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("AdFileName4"))
                End If
                ' AdName feeds two fields. This block and the next give xCampaignName and xAdName
                ' the same value, or both an empty string.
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
                ' Unlike the other columns, a null here falls back to "#000000" rather than an
                ' empty string, so the BGColor assignment in the player block always receives a
                ' color string.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("PanelD_BGColor")) Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("PanelD_BGColor"))
                End If
                ' The three Description4_n columns form a separate set from the ten Desc4_n
                ' columns further down. Each set goes to its own group of Flash variables.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Description4_1")) Then
                    xDescription4_1 = ""
                Else
                    xDescription4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Description4_1"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Description4_2")) Then
                    xDescription4_2 = ""
                Else
                    xDescription4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Description4_2"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Description4_3")) Then
                    xDescription4_3 = ""
                Else
                    xDescription4_3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Description4_3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("BusinessName4")) Then
                    xBusinessName4 = ""
                Else
                    xBusinessName4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("BusinessName4"))
                End If
                ' The address, contact and logo columns below all default to an empty string,
                ' which later reaches the movie as an empty variable.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Add4_1")) Then
                    xAdd4_1 = ""
                Else
                    xAdd4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Add4_1"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Add4_2")) Then
                    xAdd4_2 = ""
                Else
                    xAdd4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Add4_2"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("City4")) Then
                    xCity4 = ""
                Else
                    xCity4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("City4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("State4")) Then
                    xState4 = ""
                Else
                    xState4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("State4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Zip4")) Then
                    xZip4 = ""
                Else
                    xZip4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Zip4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Phone4")) Then
                    xPhone4 = ""
                Else
                    xPhone4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Phone4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Fax4")) Then
                    xFax4 = ""
                Else
                    xFax4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Fax4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Email4")) Then
                    xEmail4 = ""
                Else
                    xEmail4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Email4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Website4")) Then
                    xWebsite4 = ""
                Else
                    xWebsite4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Website4"))
                End If
                ' Logo4 and Graphic4 stay as bare file names. Their full paths go into the
                ' separate fields xLogo and xGraphic, so both forms remain available after this
                ' method.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Logo4")) Then
                    xLogo4 = ""
                Else
                    xLogo4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Logo4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Graphic4")) Then
                    xGraphic4 = ""
                Else
                    xGraphic4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Graphic4"))
                End If

                ' The numbered groups that follow (Desc, Price, Product, Image) each run from 1 to
                ' 10. The nth entry of each group is passed to the movie as the variable with the
                ' same number.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("PageTitle4")) Then
                    xPageTitle4 = ""
                Else
                    xPageTitle4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("PageTitle4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_1")) Then
                    xDesc4_1 = ""
                Else
                    xDesc4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_1"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_2")) Then
                    xDesc4_2 = ""
                Else
                    xDesc4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_2"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_3")) Then
                    xDesc4_3 = ""
                Else
                    xDesc4_3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_4")) Then
                    xDesc4_4 = ""
                Else
                    xDesc4_4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_5")) Then
                    xDesc4_5 = ""
                Else
                    xDesc4_5 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_5"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_6")) Then
                    xDesc4_6 = ""
                Else
                    xDesc4_6 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_6"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_7")) Then
                    xDesc4_7 = ""
                Else
                    xDesc4_7 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_7"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_8")) Then
                    xDesc4_8 = ""
                Else
                    xDesc4_8 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_8"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_9")) Then
                    xDesc4_9 = ""
                Else
                    xDesc4_9 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_9"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_10")) Then
                    xDesc4_10 = ""
                Else
                    xDesc4_10 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Desc4_10"))
                End If
                ' Prices are kept as the text the database returns, with no number parsing or
                ' formatting, so the movie shows them exactly as stored.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_1")) Then
                    xPrice4_1 = ""
                Else
                    xPrice4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_1"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_2")) Then
                    xPrice4_2 = ""
                Else
                    xPrice4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_2"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_3")) Then
                    xPrice4_3 = ""
                Else
                    xPrice4_3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_4")) Then
                    xPrice4_4 = ""
                Else
                    xPrice4_4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_5")) Then
                    xPrice4_5 = ""
                Else
                    xPrice4_5 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_5"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_6")) Then
                    xPrice4_6 = ""
                Else
                    xPrice4_6 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_6"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_7")) Then
                    xPrice4_7 = ""
                Else
                    xPrice4_7 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_7"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_8")) Then
                    xPrice4_8 = ""
                Else
                    xPrice4_8 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_8"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_9")) Then
                    xPrice4_9 = ""
                Else
                    xPrice4_9 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_9"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_10")) Then
                    xPrice4_10 = ""
                Else
                    xPrice4_10 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Price4_10"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_1")) Then
                    xProduct4_1 = ""
                Else
                    xProduct4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_1"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_2")) Then
                    xProduct4_2 = ""
                Else
                    xProduct4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_2"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_3")) Then
                    xProduct4_3 = ""
                Else
                    xProduct4_3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_4")) Then
                    xProduct4_4 = ""
                Else
                    xProduct4_4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_5")) Then
                    xProduct4_5 = ""
                Else
                    xProduct4_5 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_5"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_6")) Then
                    xProduct4_6 = ""
                Else
                    xProduct4_6 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_6"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_7")) Then
                    xProduct4_7 = ""
                Else
                    xProduct4_7 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_7"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_8")) Then
                    xProduct4_8 = ""
                Else
                    xProduct4_8 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_8"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_9")) Then
                    xProduct4_9 = ""
                Else
                    xProduct4_9 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_9"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_10")) Then
                    xProduct4_10 = ""
                Else
                    xProduct4_10 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Product4_10"))
                End If
                ' At this point the image fields hold bare file names; they are rewritten in place
                ' as full paths a few lines below.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_1")) Then
                    xImage4_1 = ""
                Else
                    xImage4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_1"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_2")) Then
                    xImage4_2 = ""
                Else
                    xImage4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_2"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_3")) Then
                    xImage4_3 = ""
                Else
                    xImage4_3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_3"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_4")) Then
                    xImage4_4 = ""
                Else
                    xImage4_4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_4"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_5")) Then
                    xImage4_5 = ""
                Else
                    xImage4_5 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_5"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_6")) Then
                    xImage4_6 = ""
                Else
                    xImage4_6 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_6"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_7")) Then
                    xImage4_7 = ""
                Else
                    xImage4_7 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_7"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_8")) Then
                    xImage4_8 = ""
                Else
                    xImage4_8 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_8"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_9")) Then
                    xImage4_9 = ""
                Else
                    xImage4_9 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_9"))
                End If
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_10")) Then
                    xImage4_10 = ""
                Else
                    xImage4_10 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Image4_10"))
                End If
                ' Audio4 is the only media field whose later path-building depends on its length.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0)("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0)("Audio4"))
                End If

                ' The prefix is added even when the name is empty. With xMapPath = "C:\Site" and
                ' an empty Logo4, xLogo becomes "C:\Site\Manager\Images\", a folder path rather
                ' than an empty string.
                xLogo = xMapPath & "\Manager\Images\" & xLogo4
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic4
                ' The image fields are overwritten in place, so after this line only the full path
                ' remains. The next call reloads the bare names from the database before prefixing
                ' again, so paths never stack up.
                xImage4_1 = xMapPath & "\Manager\Images\" & xImage4_1
                xImage4_2 = xMapPath & "\Manager\Images\" & xImage4_2
                xImage4_3 = xMapPath & "\Manager\Images\" & xImage4_3
                xImage4_4 = xMapPath & "\Manager\Images\" & xImage4_4
                xImage4_5 = xMapPath & "\Manager\Images\" & xImage4_5
                xImage4_6 = xMapPath & "\Manager\Images\" & xImage4_6
                xImage4_7 = xMapPath & "\Manager\Images\" & xImage4_7
                xImage4_8 = xMapPath & "\Manager\Images\" & xImage4_8
                xImage4_9 = xMapPath & "\Manager\Images\" & xImage4_9
                xImage4_10 = xMapPath & "\Manager\Images\" & xImage4_10
                ' The audio path is built only for values longer than three characters. An empty
                ' or very short value such as "" or "abc" passes through unchanged, while "a.mp3"
                ' becomes xMapPath & "\Manager\Audio\a.mp3".
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4

                ' This inner handler isolates player failures. They are logged as
                ' "DSP_Template4_1", which separates them in the status log from the query
                ' failures tagged "DSP_Template4_2".
                Try
                    ' The movie file is looked up under the Flash folder of the same root used for
                    ' images and audio.
                    Dim xAdPath4$ = xMapPath & "\Manager\Flash\" & xAdFileName4
                    ' The background color is applied before the movie is swapped, using the
                    ' database value or the black default chosen above.
                    Me.AxShockwaveFlash4.BGColor = xPanelD_BGColor
                    ' The running movie is stopped before Movie is reassigned. The variables are
                    ' set only after the new path is in place, and Play comes last, so the new
                    ' movie starts with all its values present.
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xAdPath4
                    ' The first argument of each call is the variable name the movie reads and the
                    ' second is the value. Renaming one side without the other leaves the movie's
                    ' variable unset.
                    AxShockwaveFlash4.SetVariable("BusinessName", xBusinessName4)
                    AxShockwaveFlash4.SetVariable("Email", xEmail4)
                    ' Logo and Image receive the full paths built above, not the raw Logo4 and
                    ' Graphic4 column values.
                    AxShockwaveFlash4.SetVariable("Logo", xLogo)
                    AxShockwaveFlash4.SetVariable("Address", xAdd4_1)
                    AxShockwaveFlash4.SetVariable("Address2", xAdd4_2)
                    AxShockwaveFlash4.SetVariable("Image", xGraphic)
                    AxShockwaveFlash4.SetVariable("City", xCity4)
                    AxShockwaveFlash4.SetVariable("State", xState4)
                    AxShockwaveFlash4.SetVariable("Zip", xZip4)
                    AxShockwaveFlash4.SetVariable("Phone", xPhone4)
                    AxShockwaveFlash4.SetVariable("Website", xWebsite4)
                    ' Description1 to Description3 come from the Description4_n columns, not from
                    ' the Desc4_n set that follows.
                    AxShockwaveFlash4.SetVariable("Description1", xDescription4_1)
                    AxShockwaveFlash4.SetVariable("Description2", xDescription4_2)
                    AxShockwaveFlash4.SetVariable("Description3", xDescription4_3)
                    ' PageTitle, the ten Desc variables, the Price, Product and Image groups and
                    ' Audio1 all come from the row read above. Any that were null arrive as empty
                    ' strings, or as bare folder paths in the case of images.
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle4)
                    AxShockwaveFlash4.SetVariable("Desc1", xDesc4_1)
                    AxShockwaveFlash4.SetVariable("Desc2", xDesc4_2)
                    AxShockwaveFlash4.SetVariable("Desc3", xDesc4_3)
                    AxShockwaveFlash4.SetVariable("Desc4", xDesc4_4)
                    AxShockwaveFlash4.SetVariable("Desc5", xDesc4_5)
                    AxShockwaveFlash4.SetVariable("Desc6", xDesc4_6)
                    AxShockwaveFlash4.SetVariable("Desc7", xDesc4_7)
                    AxShockwaveFlash4.SetVariable("Desc8", xDesc4_8)
                    AxShockwaveFlash4.SetVariable("Desc9", xDesc4_9)
                    AxShockwaveFlash4.SetVariable("Desc10", xDesc4_10)
                    ' Price1 to Price10 follow the same numbering as Product1 to Product10 and
                    ' Image1 to Image10, so entry n of each group describes the same item slot.
                    AxShockwaveFlash4.SetVariable("Price1", xPrice4_1)
                    AxShockwaveFlash4.SetVariable("Price2", xPrice4_2)
                    AxShockwaveFlash4.SetVariable("Price3", xPrice4_3)
                    AxShockwaveFlash4.SetVariable("Price4", xPrice4_4)
                    AxShockwaveFlash4.SetVariable("Price5", xPrice4_5)
                    AxShockwaveFlash4.SetVariable("Price6", xPrice4_6)
                    AxShockwaveFlash4.SetVariable("Price7", xPrice4_7)
                    AxShockwaveFlash4.SetVariable("Price8", xPrice4_8)
                    AxShockwaveFlash4.SetVariable("Price9", xPrice4_9)
                    AxShockwaveFlash4.SetVariable("Price10", xPrice4_10)
                    AxShockwaveFlash4.SetVariable("Product1", xProduct4_1)
                    AxShockwaveFlash4.SetVariable("Product2", xProduct4_2)
                    AxShockwaveFlash4.SetVariable("Product3", xProduct4_3)
                    AxShockwaveFlash4.SetVariable("Product4", xProduct4_4)
                    AxShockwaveFlash4.SetVariable("Product5", xProduct4_5)
                    AxShockwaveFlash4.SetVariable("Product6", xProduct4_6)
                    AxShockwaveFlash4.SetVariable("Product7", xProduct4_7)
                    AxShockwaveFlash4.SetVariable("Product8", xProduct4_8)
                    AxShockwaveFlash4.SetVariable("Product9", xProduct4_9)
                    AxShockwaveFlash4.SetVariable("Product10", xProduct4_10)
                    ' An image slot whose column was null still receives the folder path ending in
                    ' a backslash, not an empty value.
                    AxShockwaveFlash4.SetVariable("Image1", xImage4_1)
                    AxShockwaveFlash4.SetVariable("Image2", xImage4_2)
                    AxShockwaveFlash4.SetVariable("Image3", xImage4_3)
                    AxShockwaveFlash4.SetVariable("Image4", xImage4_4)
                    AxShockwaveFlash4.SetVariable("Image5", xImage4_5)
                    AxShockwaveFlash4.SetVariable("Image6", xImage4_6)
                    AxShockwaveFlash4.SetVariable("Image7", xImage4_7)
                    AxShockwaveFlash4.SetVariable("Image8", xImage4_8)
                    AxShockwaveFlash4.SetVariable("Image9", xImage4_9)
                    AxShockwaveFlash4.SetVariable("Image10", xImage4_10)
                    ' Audio1 gets either a full path or the short original value, depending on the
                    ' length test made when the paths were built.
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)
                    ' Playback starts only after every variable above has been set. An exception
                    ' in any earlier call skips Play, and the movie is left stopped.
                    AxShockwaveFlash4.Play()

                Catch ex As Exception
                    ' The message goes to the console and to the shared status log through the
                    ' form-level xFunctionName and xValue fields, which are overwritten on every
                    ' error.
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP_Template4_1"
                    xValue = "Error: " & ex.Message
                    ' Main.UpdateStatusLog receives the tag and message just stored. This handler
                    ' does not rethrow, so the caller never sees the failure.
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If
        Catch ex As Exception
            ' The outer catch reports query and field-copy failures the same way as the player
            ' handler, under its own tag. It also swallows the exception, so the caller continues
            ' as if nothing had failed.
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_Template4_2"
            xValue = "Error: " & ex.Message
            ' After this log entry the method returns with fields possibly half-updated: the
            ' columns read before the failing one hold new values, and the rest keep their old
            ' ones.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
