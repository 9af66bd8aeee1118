' Loads one campaign record and plays its movie in the AxShockwaveFlash4 control of the Display2A
' form. ShowFlash4 first lays out the control. It then reads the Campaign row for xCampaignID from
' the database named by the ixsaVexConnectionString setting and copies each needed column into a
' form-level field, turning DBNull into an empty string. Next it turns stored file names into full
' paths under xMapPath, and finally it loads the movie, hands it those values as movie variables
' and plays it. State passes through the form's x-prefixed fields, so xCampaignID, xMapPath,
' xDisplayFill and the panel size fields are read here and need their values before the call.
' Errors never reach the caller; they go to the console and to Main.UpdateStatusLog under one of
' two tags.
#Region "Imports"
Imports System.Data.SqlClient
Imports Dart.PowerTCP.Ftp
Imports System.Drawing.Printing
#End Region

Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its result is the control's layout and movie plus the refreshed form fields. When no
    ''' campaign row matches, the control is still shown and laid out, but the fields keep their
    ''' previous values and the movie already loaded is left as it was.
    ''' </summary>
    Private Sub ShowFlash4()

        ' Outer handler: a failure in layout, the query or the column copies jumps to the catch at
        ' the end and is logged with tag DSP2A_Template4_2. Fields copied before the failure keep
        ' their new values, and later ones keep their old ones.
        Try

            ' The control is made visible before sizing and before the query, so it appears even
            ' if the database step later fails.
            AxShockwaveFlash4.Show()

            ' xDisplayFill chooses between filling the whole parent and a fixed box the size of
            ' panel D.
            If xDisplayFill = True Then
                AxShockwaveFlash4.Dock = DockStyle.Fill
            Else
                ' Dock is reset to None first because a docked control has its Size and Location
                ' managed by the parent's layout. For example, with xDisplayPanelD_W 800 and
                ' xDisplayPanelD_H 600 the control becomes an 800 by 600 box.
                AxShockwaveFlash4.Dock = DockStyle.None
                AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
                ' The box is pinned to the parent's top-left corner whatever position it had
                ' before.
                AxShockwaveFlash4.Location = New Point(0, 0)
            End If

            Dim connectionString As String
            Dim cn As SqlConnection

            ' The adapter opens and closes this connection itself during Fill, so no explicit Open
            ' or Close is made here.
            connectionString = My.Settings.ixsaVexConnectionString
            cn = New SqlConnection(connectionString)

            Dim queryString As String

            ' Only the first returned row is read below, so if several rows share the ID, the
            ' others are ignored.
            queryString = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            Dim daCampaignView As New SqlDataAdapter(queryString, cn)
            ' The ID is sent as a parameter rather than joined into the SQL text. CStr makes it a
            ' string, so AddWithValue types the parameter as text and the server converts when
            ' comparing it with CampaignID.
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim daCampaignView_dataSet As New DataSet
            ' Fill stores the result in a table named daCampaignView, which is the name every
            ' later lookup uses. A lookup by a different name gets Nothing and fails on .Rows.
            daCampaignView.Fill(daCampaignView_dataSet, "daCampaignView")

            Dim daCampaignView_RecCount As Integer
            daCampaignView_RecCount = daCampaignView_dataSet.Tables("daCampaignView").Rows.Count

            ' With zero rows, the whole copy and movie step is skipped and nothing is logged.
            If daCampaignView_RecCount > 0 Then

                ' Every block below follows one rule: a DBNull column becomes an empty string,
                ' otherwise the raw column value is assigned straight to the field. A column name
                ' absent from the Campaign result raises an exception that jumps to the outer
                ' catch.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                ' AdFileName4 is the movie file loaded later from the Manager\Flash folder. When
                ' it is null, the movie path ends at the folder itself.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("AdFileName4")) = True Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("AdFileName4")
                End If

                ' The AdName column feeds both xCampaignName here and xAdName in the next block,
                ' so both receive the same value.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If

                ' MediaType4, Template and Layout are read into fields here, but they are not
                ' passed to the movie by this method.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("MediaType4")) = True Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("MediaType4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Template")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Layout")
                End If

                ' This is the only block with a non-empty default: a null background colour
                ' becomes "#000000" rather than an empty string. The value is later handed to
                ' BGColor, so the control always receives a colour string.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("PanelD_BGColor")) = True Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("PanelD_BGColor")
                End If

                ' Description4_1 to Description4_3 are separate columns from the Desc4_n set
                ' further down, and they reach the movie as Description1 to Description3.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Description4_1")) = True Then
                    xDescription4_1 = ""
                Else
                    xDescription4_1 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Description4_1")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Description4_2")) = True Then
                    xDescription4_2 = ""
                Else
                    xDescription4_2 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Description4_2")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Description4_3")) = True Then
                    xDescription4_3 = ""
                Else
                    xDescription4_3 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Description4_3")
                End If

                ' The business contact columns are copied one to one into movie variables later. A
                ' null column arrives in the movie as an empty variable.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("BusinessName4")) = True Then
                    xBusinessName4 = ""
                Else
                    xBusinessName4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("BusinessName4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Add4_1")) = True Then
                    xAdd4_1 = ""
                Else
                    xAdd4_1 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Add4_1")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Add4_2")) = True Then
                    xAdd4_2 = ""
                Else
                    xAdd4_2 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Add4_2")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("City4")) = True Then
                    xCity4 = ""
                Else
                    xCity4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("City4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("State4")) = True Then
                    xState4 = ""
                Else
                    xState4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("State4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Zip4")) = True Then
                    xZip4 = ""
                Else
                    xZip4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Zip4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Phone4")) = True Then
                    xPhone4 = ""
                Else
                    xPhone4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Phone4")
                End If

                ' Fax4 is stored in its field, but no movie variable is set from it below.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Fax4")) = True Then
                    xFax4 = ""
                Else
                    xFax4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Fax4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Email4")) = True Then
                    xEmail4 = ""
                Else
                    xEmail4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Email4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Website4")) = True Then
                    xWebsite4 = ""
                Else
                    xWebsite4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Website4")
                End If

                ' Logo4 and Graphic4 hold bare file names. The full paths are built into xLogo and
                ' xGraphic after all columns are read.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Logo4")) = True Then
                    xLogo4 = ""
                Else
                    xLogo4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Logo4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Graphic4")) = True Then
                    xGraphic4 = ""
                Else
                    xGraphic4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Graphic4")
                End If

                ' PageTitle4 reaches the movie as PageTitle.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("PageTitle4")) = True Then
                    xPageTitle4 = ""
                Else
                    xPageTitle4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("PageTitle4")
                End If

                ' Desc4_1 to Desc4_10, Price4_1 to Price4_10 and Product4_1 to Product4_10 form
                ' ten numbered slots. Slot n of each set goes to the movie variables Descn, Pricen
                ' and Productn.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_1")) = True Then
                    xDesc4_1 = ""
                Else
                    xDesc4_1 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_1")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_2")) = True Then
                    xDesc4_2 = ""
                Else
                    xDesc4_2 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_2")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_3")) = True Then
                    xDesc4_3 = ""
                Else
                    xDesc4_3 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_3")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_4")) = True Then
                    xDesc4_4 = ""
                Else
                    xDesc4_4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_5")) = True Then
                    xDesc4_5 = ""
                Else
                    xDesc4_5 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_5")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_6")) = True Then
                    xDesc4_6 = ""
                Else
                    xDesc4_6 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_6")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_7")) = True Then
                    xDesc4_7 = ""
                Else
                    xDesc4_7 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_7")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_8")) = True Then
                    xDesc4_8 = ""
                Else
                    xDesc4_8 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_8")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_9")) = True Then
                    xDesc4_9 = ""
                Else
                    xDesc4_9 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_9")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_10")) = True Then
                    xDesc4_10 = ""
                Else
                    xDesc4_10 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Desc4_10")
                End If

                ' Prices are copied as stored. Nothing here formats or checks them, so a null
                ' price reaches the movie as an empty string.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_1")) = True Then
                    xPrice4_1 = ""
                Else
                    xPrice4_1 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_1")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_2")) = True Then
                    xPrice4_2 = ""
                Else
                    xPrice4_2 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_2")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_3")) = True Then
                    xPrice4_3 = ""
                Else
                    xPrice4_3 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_3")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_4")) = True Then
                    xPrice4_4 = ""
                Else
                    xPrice4_4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_5")) = True Then
                    xPrice4_5 = ""
                Else
                    xPrice4_5 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_5")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_6")) = True Then
                    xPrice4_6 = ""
                Else
                    xPrice4_6 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_6")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_7")) = True Then
                    xPrice4_7 = ""
                Else
                    xPrice4_7 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_7")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_8")) = True Then
                    xPrice4_8 = ""
                Else
                    xPrice4_8 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_8")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_9")) = True Then
                    xPrice4_9 = ""
                Else
                    xPrice4_9 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_9")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_10")) = True Then
                    xPrice4_10 = ""
                Else
                    xPrice4_10 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Price4_10")
                End If

                ' Product names follow the same null-to-empty rule and the same ten-slot numbering
                ' as the descriptions and prices.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_1")) = True Then
                    xProduct4_1 = ""
                Else
                    xProduct4_1 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_1")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_2")) = True Then
                    xProduct4_2 = ""
                Else
                    xProduct4_2 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_2")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_3")) = True Then
                    xProduct4_3 = ""
                Else
                    xProduct4_3 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_3")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_4")) = True Then
                    xProduct4_4 = ""
                Else
                    xProduct4_4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_5")) = True Then
                    xProduct4_5 = ""
                Else
                    xProduct4_5 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_5")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_6")) = True Then
                    xProduct4_6 = ""
                Else
                    xProduct4_6 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_6")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_7")) = True Then
                    xProduct4_7 = ""
                Else
                    xProduct4_7 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_7")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_8")) = True Then
                    xProduct4_8 = ""
                Else
                    xProduct4_8 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_8")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_9")) = True Then
                    xProduct4_9 = ""
                Else
                    xProduct4_9 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_9")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_10")) = True Then
                    xProduct4_10 = ""
                Else
                    xProduct4_10 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Product4_10")
                End If

                ' Image4_n columns hold file names only. Further down, the same fields are
                ' overwritten in place with full paths.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_1")) = True Then
                    xImage4_1 = ""
                Else
                    xImage4_1 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_1")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_2")) = True Then
                    xImage4_2 = ""
                Else
                    xImage4_2 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_2")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_3")) = True Then
                    xImage4_3 = ""
                Else
                    xImage4_3 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_3")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_4")) = True Then
                    xImage4_4 = ""
                Else
                    xImage4_4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_4")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_5")) = True Then
                    xImage4_5 = ""
                Else
                    xImage4_5 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_5")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_6")) = True Then
                    xImage4_6 = ""
                Else
                    xImage4_6 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_6")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_7")) = True Then
                    xImage4_7 = ""
                Else
                    xImage4_7 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_7")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_8")) = True Then
                    xImage4_8 = ""
                Else
                    xImage4_8 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_8")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_9")) = True Then
                    xImage4_9 = ""
                Else
                    xImage4_9 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_9")
                End If

                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_10")) = True Then
                    xImage4_10 = ""
                Else
                    xImage4_10 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Image4_10")
                End If

                ' Audio4 is the one media column whose folder prefix depends on its length, as
                ' shown below.
                If IsDBNull(daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Audio4")) = True Then
                    xAudio4 = ""
                Else
                    xAudio4 = daCampaignView_dataSet.Tables("daCampaignView").Rows(0)("Audio4")
                End If

                ' Logo and graphic paths go into separate fields, so xLogo4 and xGraphic4 still
                ' hold the bare names afterwards. Example: xMapPath "C:\Site" and Logo4 "logo.png"
                ' give xLogo "C:\Site\Manager\Images\logo.png". An empty Logo4 gives the folder
                ' path ending in a backslash.
                xLogo = xMapPath & "\Manager\Images\" & xLogo4
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic4

                ' The image fields are overwritten with their full paths, and the prefix is added
                ' even to empty names. The next call rereads the bare names from the database
                ' before prefixing, so the prefix is not applied twice.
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

                ' Unlike images, audio gets its folder prefix only when the name is longer than
                ' three characters. Example: "a.mp3" (5 characters) becomes xMapPath &
                ' "\Manager\Audio\a.mp3", while "" stays "" and the movie receives no folder path.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4

                ' Inner handler: a failure while loading the movie or setting a variable is logged
                ' under DSP2A_Template4_1 and skips the remaining steps, including Play. The form
                ' fields filled above stay filled.
                Try
                    'Flash -------------------------------------------
                    Dim FlashFile As String = xMapPath & "\Manager\Flash\" & xAdFileName4
                    ' The colour string is applied before the movie is loaded. For a null column
                    ' it is the "#000000" default set above.
                    AxShockwaveFlash4.BGColor = xPanelD_BGColor
                    ' Stop is called on the movie currently loaded, before Movie is replaced with
                    ' the campaign's file.
                    AxShockwaveFlash4.Stop()
                    ' Assigning Movie loads the file from xMapPath\Manager\Flash. The variables
                    ' are set only after this line, so they go to the newly loaded movie.
                    AxShockwaveFlash4.Movie = FlashFile

                    ' The quoted names are the names the movie reads, and they differ from the
                    ' column names. Add4_1 becomes Address, Logo carries the full path in xLogo,
                    ' and Image carries the full path in xGraphic, so renaming either side breaks
                    ' the link.
                    AxShockwaveFlash4.SetVariable("BusinessName", xBusinessName4)
                    AxShockwaveFlash4.SetVariable("Email", xEmail4)
                    AxShockwaveFlash4.SetVariable("Logo", xLogo)
                    AxShockwaveFlash4.SetVariable("Address", xAdd4_1)
                    AxShockwaveFlash4.SetVariable("Address2", xAdd4_2)
                    AxShockwaveFlash4.SetVariable("Image", xGraphic)
                    AxShockwaveFlash4.SetVariable("City", xCity4)
                    AxShockwaveFlash4.SetVariable("State", xState4)
                    AxShockwaveFlash4.SetVariable("Zip", xZip4)
                    AxShockwaveFlash4.SetVariable("Phone", xPhone4)
                    AxShockwaveFlash4.SetVariable("Website", xWebsite4)

                    ' The three Description fields map to Description1 to Description3, with the
                    ' 4_ part of the field name dropped.
                    AxShockwaveFlash4.SetVariable("Description1", xDescription4_1)
                    AxShockwaveFlash4.SetVariable("Description2", xDescription4_2)
                    AxShockwaveFlash4.SetVariable("Description3", xDescription4_3)

                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle4)

                    ' Slot n of the ten Desc, Price, Product and Image sets uses the suffix n with
                    ' the 4_ part dropped; for example, xDesc4_7 becomes Desc7.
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

                    ' These carry the full paths built above, not the bare file names, so an empty
                    ' column arrives as the Images folder path.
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

                    ' There is a single audio variable, Audio1, fed from xAudio4, which holds
                    ' either a full path or the unchanged short value.
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)
                    ' Play comes last, after every variable has been set on the loaded movie.
                    AxShockwaveFlash4.Play()
                Catch ex As Exception
                    ' The error is written to the console and also recorded through the shared
                    ' fields xFunctionName and xValue, which UpdateStatusLog receives as its two
                    ' arguments.
                    Console.WriteLine(ex.Message)
                    ' Tag _1 marks a failure in the movie step, so the log can tell it apart from
                    ' the layout or query failure tagged _2.
                    xFunctionName = "DSP2A_Template4_1"
                    xValue = "Error: " & ex.Message
                    ' If this logging call itself throws, the exception leaves the inner catch and
                    ' is handled by the outer catch under tag _2.
                    My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
                End Try

            End If

        Catch ex As Exception
            ' This catch is reached by layout, query or column-copy failures, and also by an
            ' exception raised while logging inside the inner catch.
            Console.WriteLine(ex.Message)
            ' Tag _2 covers everything outside the movie step, including a missing column name or
            ' a failed connection.
            xFunctionName = "DSP2A_Template4_2"
            xValue = "Error: " & ex.Message
            ' Logging uses the same two shared fields as the inner handler, so the status log
            ' receives the tag and message in the same format for both.
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
