' Shows one campaign's Flash ad in the fourth Flash player of the Display1B form. It sizes the
' player, reads the campaign row whose CampaignID equals xCampaignID, and copies each column into
' form-level fields, turning database nulls into empty strings. It then builds full file paths
' under xMapPath for the movie, images and audio. Last, it loads the movie, passes every value to
' it as a named Flash variable, and starts playback. Errors from the database step and errors from
' the player step are logged under two different function tags.
Imports System.Data.SqlClient

Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

#Region "Show/Play Template (Flash4)"
    ''' <summary>
    ''' Takes no arguments and returns nothing; it reads xDisplayFill, the panel size fields,
    ''' xCampaignID and xMapPath, and leaves its results in the shared x-prefixed fields as well as
    ''' in the player's state.
    ''' </summary>
    Private Sub ShowFlash4()

        ' The outer Try covers sizing, the query and the field copying. A failure anywhere in
        ' those steps skips everything after it and is logged as DSP1B_Template4_2.
        Try

            ' The player is made visible before the query runs. If the query finds no row or
            ' throws, it stays visible and shows whatever movie it already held.
            AxShockwaveFlash4.Show()
            ' Fill mode lets the control follow the form's size. Otherwise it is pinned to the
            ' top-left corner at the panel D width and height, so with xDisplayPanelD_W = 800 and
            ' xDisplayPanelD_H = 600 it covers (0,0) to (800,600).
            If xDisplayFill = True Then
                AxShockwaveFlash4.Dock = Windows.Forms.DockStyle.Fill

            Else
                ' Dock has to be None here, because a docked control ignores the explicit Size and
                ' Location set below.
                AxShockwaveFlash4.Dock = Windows.Forms.DockStyle.None
                AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
                AxShockwaveFlash4.Location = New Point(0, 0)

            End If

            ' A new SqlConnection is built on every call from the application setting. It is never
            ' opened explicitly, because the adapter's Fill manages that.
            Dim connectionString As String = My.Settings.ixsaVexConnectionString
            Dim connection As New SqlConnection(connectionString)

            Dim selectCMD As String
            ' SELECT * returns every column of the Campaign table. The later Item lookups depend
            ' on columns such as AdFileName4, Desc4_1 to Desc4_10 and Audio4 existing under
            ' exactly these names, or Item throws.
            selectCMD = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            Dim DataAdapter As SqlDataAdapter
            DataAdapter = New SqlDataAdapter(selectCMD, connection)
            ' The ID is bound as a parameter instead of being concatenated into the SQL text. CStr
            ' means AddWithValue infers a string parameter type, whatever xCampaignID's own type
            ' is.
            DataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim dsView As DataSet
            dsView = New DataSet()
            ' Fill opens the closed connection, runs the query, and closes it again. The rows land
            ' in a table named daCampaignView, and every lookup below uses that name.
            DataAdapter.Fill(dsView, "daCampaignView")
            Dim rowcountView As Integer
            ' Only the count is checked. If more than one row matches, Rows(0) is the one used and
            ' the rest are ignored.
            rowcountView = dsView.Tables("daCampaignView").Rows.Count

            ' When no campaign matches, nothing below runs. All the fields keep their values from
            ' earlier calls and the movie is not reloaded.
            If rowcountView > 0 Then
                ' Each column is handled the same way: DBNull becomes an empty string, and any
                ' other value is assigned straight from the Object that Item returns, relying on
                ' implicit conversion to the field's type.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dsView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("AdFileName4")) Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = dsView.Tables("daCampaignView").Rows(0).Item("AdFileName4")
                End If
                ' The AdName column is read twice, so xCampaignName and xAdName always end up with
                ' the same value after a successful read.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = dsView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = dsView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("MediaType4")) Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = dsView.Tables("daCampaignView").Rows(0).Item("MediaType4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = dsView.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = dsView.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                ' This is the one column whose null fallback is not empty. A null background
                ' colour becomes the string "#000000", because the value is later assigned to the
                ' player's BGColor.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = dsView.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")

                End If

                ' Description4_1 to Description4_3 are later passed to the movie as Description1
                ' to Description3.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Description4_1")) Then
                    xDescription4_1 = ""
                Else
                    xDescription4_1 = dsView.Tables("daCampaignView").Rows(0).Item("Description4_1")

                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Description4_2")) Then
                    xDescription4_2 = ""
                Else
                    xDescription4_2 = dsView.Tables("daCampaignView").Rows(0).Item("Description4_2")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Description4_3")) Then
                    xDescription4_3 = ""
                Else
                    xDescription4_3 = dsView.Tables("daCampaignView").Rows(0).Item("Description4_3")
                End If


                ' The business and contact columns (name, two address lines, city, state, zip,
                ' phone, fax, email, website) are read here. Fax4 is stored in xFax4 but is not
                ' passed to the movie below.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("BusinessName4")) Then
                    xBusinessName4 = ""
                Else
                    xBusinessName4 = dsView.Tables("daCampaignView").Rows(0).Item("BusinessName4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Add4_1")) Then
                    xAdd4_1 = ""
                Else
                    xAdd4_1 = dsView.Tables("daCampaignView").Rows(0).Item("Add4_1")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Add4_2")) Then
                    xAdd4_2 = ""
                Else
                    xAdd4_2 = dsView.Tables("daCampaignView").Rows(0).Item("Add4_2")
                End If


                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("City4")) Then
                    xCity4 = ""
                Else
                    xCity4 = dsView.Tables("daCampaignView").Rows(0).Item("City4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("State4")) Then
                    xState4 = ""
                Else
                    xState4 = dsView.Tables("daCampaignView").Rows(0).Item("State4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Zip4")) Then
                    xZip4 = ""
                Else
                    xZip4 = dsView.Tables("daCampaignView").Rows(0).Item("Zip4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Phone4")) Then
                    xPhone4 = ""
                Else
                    xPhone4 = dsView.Tables("daCampaignView").Rows(0).Item("Phone4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Fax4")) Then
                    xFax4 = ""
                Else
                    xFax4 = dsView.Tables("daCampaignView").Rows(0).Item("Fax4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Email4")) Then
                    xEmail4 = ""
                Else
                    xEmail4 = dsView.Tables("daCampaignView").Rows(0).Item("Email4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Website4")) Then
                    xWebsite4 = ""
                Else
                    xWebsite4 = dsView.Tables("daCampaignView").Rows(0).Item("Website4")
                End If


                ' Logo4 and Graphic4 hold bare file names at this point. They become full paths in
                ' xLogo and xGraphic further down, while xLogo4 and xGraphic4 keep the bare names.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Logo4")) Then
                    xLogo4 = ""
                Else
                    xLogo4 = dsView.Tables("daCampaignView").Rows(0).Item("Logo4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Graphic4")) Then
                    xGraphic4 = ""
                Else
                    xGraphic4 = dsView.Tables("daCampaignView").Rows(0).Item("Graphic4")
                End If

                ' PageTitle4 and the ten Desc4_n columns are read here. Each Desc4_n is later sent
                ' to the movie as Descn; for example, xDesc4_7 becomes Desc7.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("PageTitle4")) Then
                    xPageTitle4 = ""
                Else
                    xPageTitle4 = dsView.Tables("daCampaignView").Rows(0).Item("PageTitle4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Desc4_1")) Then
                    xDesc4_1 = ""
                Else
                    xDesc4_1 = dsView.Tables("daCampaignView").Rows(0).Item("Desc4_1")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Desc4_2")) Then
                    xDesc4_2 = ""
                Else
                    xDesc4_2 = dsView.Tables("daCampaignView").Rows(0).Item("Desc4_2")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Desc4_3")) Then
                    xDesc4_3 = ""
                Else
                    xDesc4_3 = dsView.Tables("daCampaignView").Rows(0).Item("Desc4_3")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Desc4_4")) Then
                    xDesc4_4 = ""
                Else
                    xDesc4_4 = dsView.Tables("daCampaignView").Rows(0).Item("Desc4_4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Desc4_5")) Then
                    xDesc4_5 = ""
                Else
                    xDesc4_5 = dsView.Tables("daCampaignView").Rows(0).Item("Desc4_5")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Desc4_6")) Then
                    xDesc4_6 = ""
                Else
                    xDesc4_6 = dsView.Tables("daCampaignView").Rows(0).Item("Desc4_6")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Desc4_7")) Then
                    xDesc4_7 = ""
                Else
                    xDesc4_7 = dsView.Tables("daCampaignView").Rows(0).Item("Desc4_7")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Desc4_8")) Then
                    xDesc4_8 = ""
                Else
                    xDesc4_8 = dsView.Tables("daCampaignView").Rows(0).Item("Desc4_8")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Desc4_9")) Then
                    xDesc4_9 = ""
                Else
                    xDesc4_9 = dsView.Tables("daCampaignView").Rows(0).Item("Desc4_9")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Desc4_10")) Then
                    xDesc4_10 = ""
                Else
                    xDesc4_10 = dsView.Tables("daCampaignView").Rows(0).Item("Desc4_10")
                End If


                ' Prices are stored as they come from the column. A null price becomes an empty
                ' string instead of zero, so the movie receives "" for a missing price.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Price4_1")) Then
                    xPrice4_1 = ""
                Else
                    xPrice4_1 = dsView.Tables("daCampaignView").Rows(0).Item("Price4_1")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Price4_2")) Then
                    xPrice4_2 = ""
                Else
                    xPrice4_2 = dsView.Tables("daCampaignView").Rows(0).Item("Price4_2")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Price4_3")) Then
                    xPrice4_3 = ""
                Else
                    xPrice4_3 = dsView.Tables("daCampaignView").Rows(0).Item("Price4_3")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Price4_4")) Then
                    xPrice4_4 = ""
                Else
                    xPrice4_4 = dsView.Tables("daCampaignView").Rows(0).Item("Price4_4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Price4_5")) Then
                    xPrice4_5 = ""
                Else
                    xPrice4_5 = dsView.Tables("daCampaignView").Rows(0).Item("Price4_5")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Price4_6")) Then
                    xPrice4_6 = ""
                Else
                    xPrice4_6 = dsView.Tables("daCampaignView").Rows(0).Item("Price4_6")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Price4_7")) Then
                    xPrice4_7 = ""
                Else
                    xPrice4_7 = dsView.Tables("daCampaignView").Rows(0).Item("Price4_7")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Price4_8")) Then
                    xPrice4_8 = ""
                Else
                    xPrice4_8 = dsView.Tables("daCampaignView").Rows(0).Item("Price4_8")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Price4_9")) Then
                    xPrice4_9 = ""
                Else
                    xPrice4_9 = dsView.Tables("daCampaignView").Rows(0).Item("Price4_9")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Price4_10")) Then
                    xPrice4_10 = ""
                Else
                    xPrice4_10 = dsView.Tables("daCampaignView").Rows(0).Item("Price4_10")
                End If


                ' Product4_1 to Product4_10 are kept in parallel with the price and image slots of
                ' the same number, and they share the Productn variable numbering in the movie.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Product4_1")) Then
                    xProduct4_1 = ""
                Else
                    xProduct4_1 = dsView.Tables("daCampaignView").Rows(0).Item("Product4_1")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Product4_2")) Then
                    xProduct4_2 = ""
                Else
                    xProduct4_2 = dsView.Tables("daCampaignView").Rows(0).Item("Product4_2")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Product4_3")) Then
                    xProduct4_3 = ""
                Else
                    xProduct4_3 = dsView.Tables("daCampaignView").Rows(0).Item("Product4_3")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Product4_4")) Then
                    xProduct4_4 = ""
                Else
                    xProduct4_4 = dsView.Tables("daCampaignView").Rows(0).Item("Product4_4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Product4_5")) Then
                    xProduct4_5 = ""
                Else
                    xProduct4_5 = dsView.Tables("daCampaignView").Rows(0).Item("Product4_5")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Product4_6")) Then
                    xProduct4_6 = ""
                Else
                    xProduct4_6 = dsView.Tables("daCampaignView").Rows(0).Item("Product4_6")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Product4_7")) Then
                    xProduct4_7 = ""
                Else
                    xProduct4_7 = dsView.Tables("daCampaignView").Rows(0).Item("Product4_7")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Product4_8")) Then
                    xProduct4_8 = ""
                Else
                    xProduct4_8 = dsView.Tables("daCampaignView").Rows(0).Item("Product4_8")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Product4_9")) Then
                    xProduct4_9 = ""
                Else
                    xProduct4_9 = dsView.Tables("daCampaignView").Rows(0).Item("Product4_9")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Product4_10")) Then
                    xProduct4_10 = ""
                Else
                    xProduct4_10 = dsView.Tables("daCampaignView").Rows(0).Item("Product4_10")
                End If


                ' Image4_n fields first receive bare file names. Further down the same fields are
                ' overwritten with full paths, so after this method runs they no longer hold what
                ' the column held.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Image4_1")) Then
                    xImage4_1 = ""
                Else
                    xImage4_1 = dsView.Tables("daCampaignView").Rows(0).Item("Image4_1")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Image4_2")) Then
                    xImage4_2 = ""
                Else
                    xImage4_2 = dsView.Tables("daCampaignView").Rows(0).Item("Image4_2")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Image4_3")) Then
                    xImage4_3 = ""
                Else
                    xImage4_3 = dsView.Tables("daCampaignView").Rows(0).Item("Image4_3")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Image4_4")) Then
                    xImage4_4 = ""
                Else
                    xImage4_4 = dsView.Tables("daCampaignView").Rows(0).Item("Image4_4")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Image4_5")) Then
                    xImage4_5 = ""
                Else
                    xImage4_5 = dsView.Tables("daCampaignView").Rows(0).Item("Image4_5")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Image4_6")) Then
                    xImage4_6 = ""
                Else
                    xImage4_6 = dsView.Tables("daCampaignView").Rows(0).Item("Image4_6")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Image4_7")) Then
                    xImage4_7 = ""
                Else
                    xImage4_7 = dsView.Tables("daCampaignView").Rows(0).Item("Image4_7")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Image4_8")) Then
                    xImage4_8 = ""
                Else
                    xImage4_8 = dsView.Tables("daCampaignView").Rows(0).Item("Image4_8")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Image4_9")) Then
                    xImage4_9 = ""
                Else
                    xImage4_9 = dsView.Tables("daCampaignView").Rows(0).Item("Image4_9")
                End If
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Image4_10")) Then
                    xImage4_10 = ""
                Else
                    xImage4_10 = dsView.Tables("daCampaignView").Rows(0).Item("Image4_10")
                End If

                ' An audio file name of null becomes "". The length check below then keeps it
                ' empty instead of turning it into a folder path.
                If IsDBNull(dsView.Tables("daCampaignView").Rows(0).Item("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = dsView.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If


                ' Paths are built by plain concatenation. With xMapPath = "C:\Site" and Logo4 =
                ' "a.png", xLogo becomes "C:\Site\Manager\Images\a.png". If Logo4 was null, xLogo
                ' is just "C:\Site\Manager\Images\".
                xLogo = xMapPath & "\Manager\Images\" & xLogo4
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic4

                ' The image prefix is added without any check. Empty image slots therefore reach
                ' the movie as the bare Images folder path, not as an empty string.
                xImage4_1 = xMapPath & "\Manager\Images\" & xImage4_1 'Product1
                xImage4_2 = xMapPath & "\Manager\Images\" & xImage4_2
                xImage4_3 = xMapPath & "\Manager\Images\" & xImage4_3
                xImage4_4 = xMapPath & "\Manager\Images\" & xImage4_4
                xImage4_5 = xMapPath & "\Manager\Images\" & xImage4_5
                xImage4_6 = xMapPath & "\Manager\Images\" & xImage4_6
                xImage4_7 = xMapPath & "\Manager\Images\" & xImage4_7
                xImage4_8 = xMapPath & "\Manager\Images\" & xImage4_8
                xImage4_9 = xMapPath & "\Manager\Images\" & xImage4_9
                xImage4_10 = xMapPath & "\Manager\Images\" & xImage4_10

                ' Unlike the image paths, audio is prefixed only when the name has more than three
                ' characters. "song.mp3" (8 characters) becomes "C:\Site\Manager\Audio\song.mp3",
                ' while "" or a name like "a.b" stays unchanged.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4

                ' The inner Try separates player failures from database failures. A bad movie path
                ' or a rejected variable is logged as DSP1B_Template4_1 instead of _2.
                Try

                    Dim xFlashMovie4 As String
                    ' The movie file name comes from AdFileName4 and is resolved under the Flash
                    ' subfolder. If the column was null, this is just the folder path.
                    xFlashMovie4 = xMapPath & "\Manager\Flash\" & xAdFileName4

                    ' BGColor is set before the movie is loaded. A null column still supplies
                    ' "#000000" here, from the fallback above.
                    AxShockwaveFlash4.BGColor = xPanelD_BGColor

                    ' Playback is stopped before the new movie is assigned, so the old movie does
                    ' not keep running while the new one loads.
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xFlashMovie4
                    ' The variables are set after Movie is assigned, so they go to the newly
                    ' loaded movie. The names on the left are the movie's own variable names, and
                    ' the numeric 4 of the field names is dropped.
                    AxShockwaveFlash4.SetVariable("BusinessName", xBusinessName4)
                    AxShockwaveFlash4.SetVariable("Email", xEmail4)
                    ' Logo receives the full path in xLogo, not the bare name in xLogo4.
                    AxShockwaveFlash4.SetVariable("Logo", xLogo)
                    AxShockwaveFlash4.SetVariable("Address", xAdd4_1)
                    AxShockwaveFlash4.SetVariable("Address2", xAdd4_2)
                    ' The movie's Image variable gets the graphic path, while the numbered Image1
                    ' to Image10 variables further down get the product image paths.
                    AxShockwaveFlash4.SetVariable("Image", xGraphic)
                    AxShockwaveFlash4.SetVariable("City", xCity4)
                    AxShockwaveFlash4.SetVariable("State", xState4)
                    AxShockwaveFlash4.SetVariable("Zip", xZip4)
                    AxShockwaveFlash4.SetVariable("Phone", xPhone4)
                    AxShockwaveFlash4.SetVariable("Website", xWebsite4)
                    ' Description1 to Description3 are separate variables from Desc1 to Desc10;
                    ' each comes from its own group of columns.
                    AxShockwaveFlash4.SetVariable("Description1", xDescription4_1)
                    AxShockwaveFlash4.SetVariable("Description2", xDescription4_2)
                    AxShockwaveFlash4.SetVariable("Description3", xDescription4_3)
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle4)
                    ' Desc1 to Desc10, Price1 to Price10, Product1 to Product10 and Image1 to
                    ' Image10 are sent in matching order. Slot n of each group describes the same
                    ' item.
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
                    ' Each ImageN value is the full path built earlier, so the movie loads the
                    ' files from the Manager\Images folder under xMapPath.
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
                    ' Audio1 receives either the full audio path or the unchanged short value,
                    ' depending on the length check above.
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)
                    ' Play is called only after every variable has been set, so the movie starts
                    ' with all of its data in place.
                    AxShockwaveFlash4.Play()

                Catch ex As Exception
                    ' The message is written to the console and also recorded in the status log.
                    ' Execution then leaves the method normally without rethrowing.
                    Console.WriteLine(ex.Message)
                    ' The _1 suffix marks a failure while loading or feeding the Flash movie, as
                    ' opposed to the query stage.
                    xFunctionName = "DSP1B_Template4_1"
                    xValue = "Error: " & ex.Message
                    ' The shared xFunctionName and xValue fields are set first and then passed to
                    ' Main.UpdateStatusLog, so they keep the last error after this method returns.
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try


            End If

        Catch ex As Exception
            ' This handler catches failures in sizing, connecting, querying or reading a column,
            ' such as a missing column name in Item.
            Console.WriteLine(ex.Message)
            ' The _2 suffix marks failures outside the player block, so the log shows which stage
            ' stopped the display.
            xFunctionName = "DSP1B_Template4_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
#End Region

End Class
