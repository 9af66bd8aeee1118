' Loads one campaign row from the Campaign table and pushes its fields into the fourth embedded
' Flash player on the Display form. The steps run in a fixed order. The player is shown and sized,
' and the row is fetched into a DataSet. Each column is then copied into a form-level field, with
' DBNull turned into a default, and file names are turned into paths under xMapPath. Finally the
' movie is loaded, given its named variables and played. The fields written here belong to the
' partial Display class, and failures are caught at two levels and reported through
' Main.UpdateStatusLog under distinct function names.
Imports System.Data.SqlClient

Partial Public Class Display
    Inherits Form

    ''' <summary>
    ''' Reads xCampaignID, xDisplayFill, xDisplayPanelD_W, xDisplayPanelD_H and xMapPath, so these
    ''' must be set before the call. When no row matches, the player is still shown and laid out,
    ''' but no field changes and no new movie is loaded, so earlier values and the earlier movie
    ''' stay in place. Nothing is returned; the results are only visible through the class fields
    ''' and the player.
    ''' </summary>
    Private Sub ShowFlash4()
        Try
            ' The player is shown before the query runs, so the control becomes visible even when
            ' the database step later throws.
            AxShockwaveFlash4.Show()

            ' With Fill the player takes the whole client area of its container; otherwise it is
            ' undocked and given the panel size xDisplayPanelD_W by xDisplayPanelD_H, for example
            ' 800 by 600 placed at (0, 0).
            If xDisplayFill = True Then
                AxShockwaveFlash4.Dock = DockStyle.Fill
            Else
                ' Dock is reset to None before Size and Location are set, because while a control
                ' is docked its parent controls its bounds and explicit values would not hold.
                AxShockwaveFlash4.Dock = DockStyle.None
                AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
                AxShockwaveFlash4.Location = New Point(0, 0)
            End If

            'FOR ADMIN READ ONLY DISPLAY
            Dim xString As String = My.Settings.ixsaVexConnectionString
            ' The connection is never opened explicitly; SqlDataAdapter.Fill opens a closed
            ' connection for the query and closes it again afterwards.
            Dim SourceConnection As SqlConnection = New SqlConnection(xString)
            ' The campaign id is bound as a parameter rather than concatenated into the SQL text.
            ' SELECT * means every column named below must exist; a missing column makes the Item
            ' lookup throw, which ends up in the outer handler.
            Dim selectCommand As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim myDA As SqlDataAdapter = New SqlDataAdapter(selectCommand, SourceConnection)
            ' If converting xCampaignID yields Nothing, the empty string is bound instead, so the
            ' parameter always has a value; AddWithValue infers a string parameter type from it.
            myDA.SelectCommand.Parameters.AddWithValue("@CampaignID", If(CStr(xCampaignID), ""))
            Dim myDataSet As DataSet = New DataSet
            ' The rows go into a DataTable named daCampaignView inside the DataSet, and every read
            ' below locates them by that exact name.
            myDA.Fill(myDataSet, "daCampaignView")
            Dim myNumberOfRecords As Integer = myDataSet.Tables("daCampaignView").Rows.Count
            ' Only the first row is used; if several rows share the campaign id, the rest are
            ' ignored. Zero rows skips every field update and the whole movie load.
            If myNumberOfRecords > 0 Then

                ' Each block below follows one rule: a DBNull column becomes an empty string, or a
                ' default colour, and any other value is assigned as it is to the matching form
                ' field.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                ' AdFileName4 becomes the name of the Flash file loaded below; an empty value
                ' still goes through the path building and produces the bare Flash folder path.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName4")) = True Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName4")
                End If

                ' xCampaignName and xAdName are both filled from the AdName column, so after this
                ' method runs they hold the same value.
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

                ' AdvertiserTitle, MediaType4, Template and Layout are stored in class fields but
                ' are not passed to the Flash movie in this method.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType4")) = True Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType4")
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


                ' Unlike the text columns, a null background colour falls back to "#000000" rather
                ' than empty, because this value is assigned directly to the player's BGColor
                ' below.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) = True Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = myDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")
                End If


                ' Description4_1 to Description4_3 are separate columns from Desc4_1 to Desc4_10
                ' and feed the Description1 to Description3 movie variables.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Description4_1")) = True Then
                    xDescription4_1 = ""
                Else
                    xDescription4_1 = myDataSet.Tables("daCampaignView").Rows(0).Item("Description4_1")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Description4_2")) = True Then
                    xDescription4_2 = ""
                Else
                    xDescription4_2 = myDataSet.Tables("daCampaignView").Rows(0).Item("Description4_2")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Description4_3")) = True Then
                    xDescription4_3 = ""
                Else
                    xDescription4_3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Description4_3")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("BusinessName4")) = True Then
                    xBusinessName4 = ""
                Else
                    xBusinessName4 = myDataSet.Tables("daCampaignView").Rows(0).Item("BusinessName4")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Add4_1")) = True Then
                    xAdd4_1 = ""
                Else
                    xAdd4_1 = myDataSet.Tables("daCampaignView").Rows(0).Item("Add4_1")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Add4_2")) = True Then
                    xAdd4_2 = ""
                Else
                    xAdd4_2 = myDataSet.Tables("daCampaignView").Rows(0).Item("Add4_2")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("City4")) = True Then
                    xCity4 = ""
                Else
                    xCity4 = myDataSet.Tables("daCampaignView").Rows(0).Item("City4")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("State4")) = True Then
                    xState4 = ""
                Else
                    xState4 = myDataSet.Tables("daCampaignView").Rows(0).Item("State4")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Zip4")) = True Then
                    xZip4 = ""
                Else
                    xZip4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Zip4")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Phone4")) = True Then
                    xPhone4 = ""
                Else
                    xPhone4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Phone4")
                End If

                ' Fax4 is read and kept in a field but is not sent to the movie here.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Fax4")) = True Then
                    xFax4 = ""
                Else
                    xFax4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Fax4")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Email4")) = True Then
                    xEmail4 = ""
                Else
                    xEmail4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Email4")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Website4")) = True Then
                    xWebsite4 = ""
                Else
                    xWebsite4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Website4")
                End If

                ' Logo4 and Graphic4 keep bare file names; the full paths are built later into
                ' xLogo and xGraphic, and these two fields stay unchanged.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Logo4")) = True Then
                    xLogo4 = ""
                Else
                    xLogo4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Logo4")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Graphic4")) = True Then
                    xGraphic4 = ""
                Else
                    xGraphic4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Graphic4")
                End If

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("PageTitle4")) = True Then
                    xPageTitle4 = ""
                Else
                    xPageTitle4 = myDataSet.Tables("daCampaignView").Rows(0).Item("PageTitle4")
                End If

                ' Desc, Price, Product and Image each form a ten-slot group, and slot n maps
                ' one-to-one onto the movie variables Descn, Pricen, Productn and Imagen.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_1")) = True Then
                    xDesc4_1 = ""
                Else
                    xDesc4_1 = myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_1")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_2")) = True Then
                    xDesc4_2 = ""
                Else
                    xDesc4_2 = myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_2")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_3")) = True Then
                    xDesc4_3 = ""
                Else
                    xDesc4_3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_4")) = True Then
                    xDesc4_4 = ""
                Else
                    xDesc4_4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_4")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_5")) = True Then
                    xDesc4_5 = ""
                Else
                    xDesc4_5 = myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_5")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_6")) = True Then
                    xDesc4_6 = ""
                Else
                    xDesc4_6 = myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_6")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_7")) = True Then
                    xDesc4_7 = ""
                Else
                    xDesc4_7 = myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_7")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_8")) = True Then
                    xDesc4_8 = ""
                Else
                    xDesc4_8 = myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_8")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_9")) = True Then
                    xDesc4_9 = ""
                Else
                    xDesc4_9 = myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_9")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_10")) = True Then
                    xDesc4_10 = ""
                Else
                    xDesc4_10 = myDataSet.Tables("daCampaignView").Rows(0).Item("Desc4_10")
                End If

                ' Prices are copied as they come from the database; no formatting or numeric check
                ' happens before they reach the movie.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_1")) = True Then
                    xPrice4_1 = ""
                Else
                    xPrice4_1 = myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_1")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_2")) = True Then
                    xPrice4_2 = ""
                Else
                    xPrice4_2 = myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_2")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_3")) = True Then
                    xPrice4_3 = ""
                Else
                    xPrice4_3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_4")) = True Then
                    xPrice4_4 = ""
                Else
                    xPrice4_4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_4")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_5")) = True Then
                    xPrice4_5 = ""
                Else
                    xPrice4_5 = myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_5")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_6")) = True Then
                    xPrice4_6 = ""
                Else
                    xPrice4_6 = myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_6")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_7")) = True Then
                    xPrice4_7 = ""
                Else
                    xPrice4_7 = myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_7")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_8")) = True Then
                    xPrice4_8 = ""
                Else
                    xPrice4_8 = myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_8")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_9")) = True Then
                    xPrice4_9 = ""
                Else
                    xPrice4_9 = myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_9")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_10")) = True Then
                    xPrice4_10 = ""
                Else
                    xPrice4_10 = myDataSet.Tables("daCampaignView").Rows(0).Item("Price4_10")
                End If
                'Product1-Product10
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_1")) = True Then
                    xProduct4_1 = ""
                Else
                    xProduct4_1 = myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_1")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_2")) = True Then
                    xProduct4_2 = ""
                Else
                    xProduct4_2 = myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_2")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_3")) = True Then
                    xProduct4_3 = ""
                Else
                    xProduct4_3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_4")) = True Then
                    xProduct4_4 = ""
                Else
                    xProduct4_4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_4")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_5")) = True Then
                    xProduct4_5 = ""
                Else
                    xProduct4_5 = myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_5")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_6")) = True Then
                    xProduct4_6 = ""
                Else
                    xProduct4_6 = myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_6")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_7")) = True Then
                    xProduct4_7 = ""
                Else
                    xProduct4_7 = myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_7")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_8")) = True Then
                    xProduct4_8 = ""
                Else
                    xProduct4_8 = myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_8")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_9")) = True Then
                    xProduct4_9 = ""
                Else
                    xProduct4_9 = myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_9")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_10")) = True Then
                    xProduct4_10 = ""
                Else
                    xProduct4_10 = myDataSet.Tables("daCampaignView").Rows(0).Item("Product4_10")
                End If

                'Images 1-10
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_1")) = True Then
                    ' Image values read here are bare file names; they become full paths only
                    ' after all the reads have finished.
                    xImage4_1 = ""
                Else
                    xImage4_1 = myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_1")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_2")) = True Then
                    xImage4_2 = ""
                Else
                    xImage4_2 = myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_2")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_3")) = True Then
                    xImage4_3 = ""
                Else
                    xImage4_3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_4")) = True Then
                    xImage4_4 = ""
                Else
                    xImage4_4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_4")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_5")) = True Then
                    xImage4_5 = ""
                Else
                    xImage4_5 = myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_5")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_6")) = True Then
                    xImage4_6 = ""
                Else
                    xImage4_6 = myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_6")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_7")) = True Then
                    xImage4_7 = ""
                Else
                    xImage4_7 = myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_7")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_8")) = True Then
                    xImage4_8 = ""
                Else
                    xImage4_8 = myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_8")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_9")) = True Then
                    xImage4_9 = ""
                Else
                    xImage4_9 = myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_9")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_10")) = True Then
                    xImage4_10 = ""
                Else
                    xImage4_10 = myDataSet.Tables("daCampaignView").Rows(0).Item("Image4_10")
                End If
                ' Audio4 is read last. Later, only names longer than three characters get the
                ' Audio folder prefix, so "a.mp3" (five characters) becomes a full path while a
                ' three-character name such as "abc" passes through unchanged.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")) = True Then
                    xAudio4 = ""
                Else
                    xAudio4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If

                ' Paths are formed by plain concatenation. With xMapPath "C:\Site" and Logo4
                ' "logo.png" the result is "C:\Site\Manager\Images\logo.png"; an xMapPath ending
                ' in a backslash would give a doubled separator.
                xLogo = xMapPath & "\Manager\Images\" & xLogo4
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic4

                '***** ALWAYS INCLUDE THESE VARS
                xImage4_1 = xMapPath & "\Manager\Images\" & xImage4_1
                ' Image fields are overwritten in place with their full path. This works only
                ' because each call re-reads them from the database first; running these lines a
                ' second time without a fresh read would add the folder twice. An empty image name
                ' still gets the prefix, so unused slots carry the folder path ending in a
                ' backslash.
                xImage4_2 = xMapPath & "\Manager\Images\" & xImage4_2
                xImage4_3 = xMapPath & "\Manager\Images\" & xImage4_3
                xImage4_4 = xMapPath & "\Manager\Images\" & xImage4_4
                xImage4_5 = xMapPath & "\Manager\Images\" & xImage4_5
                xImage4_6 = xMapPath & "\Manager\Images\" & xImage4_6
                xImage4_7 = xMapPath & "\Manager\Images\" & xImage4_7
                xImage4_8 = xMapPath & "\Manager\Images\" & xImage4_8
                xImage4_9 = xMapPath & "\Manager\Images\" & xImage4_9
                xImage4_10 = xMapPath & "\Manager\Images\" & xImage4_10
                ' Audio uses the Audio folder, not the Images folder. An empty name stays empty.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4

                ' The inner handler separates failures in loading and feeding the movie from
                ' failures in layout and the query, and each is logged under its own name.
                Try

                    ' The movie file comes from AdFileName4 under the Flash folder, not from the
                    ' Template column read above.
                    Dim xTemplate4 As String = xMapPath & "\Manager\Flash\" & xAdFileName4
                    ' The colour string comes from PanelD_BGColor, or is "#000000" when that
                    ' column was null.
                    AxShockwaveFlash4.BGColor = xPanelD_BGColor
                    ' The current movie is stopped before Movie is replaced, and playback restarts
                    ' only through the Play call after every variable is set.
                    AxShockwaveFlash4.Stop()
                    ' All SetVariable calls come after this assignment, so they address the newly
                    ' loaded movie; moving them above it would address the movie being replaced.
                    AxShockwaveFlash4.Movie = xTemplate4

                    'TEMPLATE 4
                    AxShockwaveFlash4.SetVariable("BusinessName", xBusinessName4)
                    AxShockwaveFlash4.SetVariable("Email", xEmail4)
                    ' The movie variable names are fixed strings that the Flash template reads;
                    ' the form fields lose their "4" suffix on the way, so xEmail4 is sent as
                    ' Email and xLogo as Logo.
                    AxShockwaveFlash4.SetVariable("Logo", xLogo)
                    AxShockwaveFlash4.SetVariable("Address", xAdd4_1)
                    AxShockwaveFlash4.SetVariable("Address2", xAdd4_2)
                    ' The single Image variable carries the Graphic4 path and is distinct from the
                    ' numbered Image1 to Image10 variables below.
                    AxShockwaveFlash4.SetVariable("Image", xGraphic)
                    AxShockwaveFlash4.SetVariable("City", xCity4)
                    AxShockwaveFlash4.SetVariable("State", xState4)
                    AxShockwaveFlash4.SetVariable("Zip", xZip4)
                    AxShockwaveFlash4.SetVariable("Phone", xPhone4)
                    AxShockwaveFlash4.SetVariable("Website", xWebsite4)
                    AxShockwaveFlash4.SetVariable("Description1", xDescription4_1)
                    AxShockwaveFlash4.SetVariable("Description2", xDescription4_2)
                    AxShockwaveFlash4.SetVariable("Description3", xDescription4_3)
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle4)

                    'DESCRIPTION1-DESCRIPTION10
                    AxShockwaveFlash4.SetVariable("Desc1", xDesc4_1)
                    ' All ten slots of each group are always sent, even when empty, so a template
                    ' receives a value for every slot whether or not the campaign fills it.
                    AxShockwaveFlash4.SetVariable("Desc2", xDesc4_2)
                    AxShockwaveFlash4.SetVariable("Desc3", xDesc4_3)
                    AxShockwaveFlash4.SetVariable("Desc4", xDesc4_4)
                    AxShockwaveFlash4.SetVariable("Desc5", xDesc4_5)
                    AxShockwaveFlash4.SetVariable("Desc6", xDesc4_6)
                    AxShockwaveFlash4.SetVariable("Desc7", xDesc4_7)
                    AxShockwaveFlash4.SetVariable("Desc8", xDesc4_8)
                    AxShockwaveFlash4.SetVariable("Desc9", xDesc4_9)
                    AxShockwaveFlash4.SetVariable("Desc10", xDesc4_10)
                    'PRICE1-PRICE10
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
                    'PRODUCT1-PRODUCT10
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
                    'IMAGE1-IMAGE10
                    AxShockwaveFlash4.SetVariable("Image1", xImage4_1)
                    ' For image slots an empty database value arrives as the bare Images folder
                    ' path, not as an empty string, because of the in-place prefixing above.
                    AxShockwaveFlash4.SetVariable("Image2", xImage4_2)
                    AxShockwaveFlash4.SetVariable("Image3", xImage4_3)
                    AxShockwaveFlash4.SetVariable("Image4", xImage4_4)
                    AxShockwaveFlash4.SetVariable("Image5", xImage4_5)
                    AxShockwaveFlash4.SetVariable("Image6", xImage4_6)
                    AxShockwaveFlash4.SetVariable("Image7", xImage4_7)
                    AxShockwaveFlash4.SetVariable("Image8", xImage4_8)
                    AxShockwaveFlash4.SetVariable("Image9", xImage4_9)
                    AxShockwaveFlash4.SetVariable("Image10", xImage4_10)
                    'AUDIO1
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)


                    ' Playback starts only after the background, movie file and every variable are
                    ' in place.
                    AxShockwaveFlash4.Play()
                Catch ex As Exception
                    ' Errors while loading or feeding the movie are logged here and do not reach
                    ' the outer handler, so the fields already read from the row keep their new
                    ' values.
                    Console.WriteLine(ex.Message)
                    ' The function name tells which stage failed, and the message gets an "Error:
                    ' " prefix before xFunctionName and xValue are passed to the status log.
                    xFunctionName = "DSP_Template4_1"
                    xValue = "Error: " & ex.Message
                    My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If        'number of records > 0
        Catch ex As Exception
            ' The outer handler covers layout, connection, query and column reads. A failure
            ' partway through the reads leaves earlier fields updated and later ones holding their
            ' previous values, and the movie is not touched.
            Console.WriteLine(ex.Message)
            ' DSP_Template4_2 marks a failure outside the movie-loading stage, in contrast to
            ' DSP_Template4_1 used by the inner handler.
            xFunctionName = "DSP_Template4_2"
            xValue = "Error: " & ex.Message
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
