' Shows the fourth Flash player on the form and fills it with one campaign's content. It sizes the
' player, reads the Campaign row whose CampaignID equals xCampaignID, and copies that row's
' columns into form-level string fields, turning database nulls into empty strings. It then builds
' full file paths under xMapPath for the logo, graphic, images and audio, loads the movie file,
' passes the fields to the movie as Flash variables and starts playback. xCampaignID, xMapPath,
' xDisplayFill and the panel size fields must be set before the call. Two nested Try blocks keep
' every error inside the method, and each error is logged under its own function name so a query
' failure can be told apart from a player failure.
Imports System.Data.SqlClient

Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

#Region " Flash Objects "

    ''' <summary>
    ''' Returns nothing. Its results are the player's state and the form-level fields it overwrites.
    ''' Other code in the form can read those fields after the call. When no campaign row matches,
    ''' every field keeps the value from the previous call and the movie is not reloaded, but the
    ''' player has still been shown and resized.
    ''' </summary>
    Private Sub ShowFlash4()

        ' The outer Try covers resizing, the database query and all of the column reads. Any
        ' failure there is logged as DSP2B_Template4_2 and is never raised to the caller.
        Try

            ' Show Flash Object
            AxShockwaveFlash4.Show()

            ' Fill mode lets the player track its container's size. Otherwise it gets a fixed size
            ' at the container's top-left corner. For example, xDisplayPanelD_W = 800 and
            ' xDisplayPanelD_H = 600 give an 800 by 600 player at (0, 0).
            If xDisplayFill = True Then
                AxShockwaveFlash4.Dock = DockStyle.Fill
            Else
                ' Dock must be set back to None before Size and Location are assigned, because a
                ' docked control has its bounds set by its container.
                AxShockwaveFlash4.Dock = DockStyle.None
                AxShockwaveFlash4.Size = New System.Drawing.Size(xDisplayPanelD_W, xDisplayPanelD_H)
                AxShockwaveFlash4.Location = New System.Drawing.Point(0, 0)
            End If

            Dim myConnStrng As String
            ' The connection string comes from the application settings, so a different database
            ' only needs a settings change.
            myConnStrng = My.Settings.ixsaVexConnectionString

            ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
            ' for the query and closes it again afterwards.
            Dim myConnection As New SqlConnection(myConnStrng)
            Dim mySelectCmd As String
            ' SELECT * returns every column. The reads below look each column up by name, so a
            ' renamed or dropped column throws when it is read rather than here.
            mySelectCmd = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            Dim daCampaignView As New SqlDataAdapter(mySelectCmd, myConnection)
            ' The campaign ID is sent as a parameter, not joined into the SQL text. The binary If
            ' replaces a Nothing result from CStr with an empty string, so the parameter always
            ' has a value.
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", If(CStr(xCampaignID), ""))
            Dim dsCampaignView As New DataSet
            ' Fill creates a table named daCampaignView inside the DataSet. Every later lookup
            ' uses that exact name, so the names must stay in step.
            daCampaignView.Fill(dsCampaignView, "daCampaignView")
            Dim rowCount As Integer
            ' Only the first row is used later. Any extra rows with the same CampaignID are
            ' ignored.
            rowCount = dsCampaignView.Tables("daCampaignView").Rows.Count


            ' With zero rows none of the steps below run, so nothing is logged and the player
            ' keeps whatever movie it had before.
            If rowCount > 0 Then


                ' Every column below follows the same pattern: DBNull becomes a default value, and
                ' anything else is converted with CStr. If a column is missing, Item throws and
                ' the outer Catch logs it. Fields assigned before that column keep their new
                ' values, and fields after it keep their old ones.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName4")) Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName4"))
                End If

                ' The AdName column feeds two fields. This line sets xCampaignName, and the block
                ' below sets xAdName from the same column.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType4")) Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout"))
                End If

                ' The background colour defaults to "#000000" instead of an empty string, because
                ' this value is later assigned to the player's BGColor.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description4_1")) Then
                    xDescription4_1 = ""
                Else
                    xDescription4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description4_1"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description4_2")) Then
                    xDescription4_2 = ""
                Else
                    xDescription4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description4_2"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description4_3")) Then
                    xDescription4_3 = ""
                Else
                    xDescription4_3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description4_3"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("BusinessName4")) Then
                    xBusinessName4 = ""
                Else
                    xBusinessName4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("BusinessName4"))
                End If

                ' The two address lines are passed to the movie as Address and Address2.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Add4_1")) Then
                    xAdd4_1 = ""
                Else
                    xAdd4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Add4_1"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Add4_2")) Then
                    xAdd4_2 = ""
                Else
                    xAdd4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Add4_2"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("City4")) Then
                    xCity4 = ""
                Else
                    xCity4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("City4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("State4")) Then
                    xState4 = ""
                Else
                    xState4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("State4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Zip4")) Then
                    xZip4 = ""
                Else
                    xZip4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Zip4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Phone4")) Then
                    xPhone4 = ""
                Else
                    xPhone4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Phone4"))
                End If

                ' xFax4 is filled here like the other contact fields.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Fax4")) Then
                    xFax4 = ""
                Else
                    xFax4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Fax4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Email4")) Then
                    xEmail4 = ""
                Else
                    xEmail4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Email4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Website4")) Then
                    xWebsite4 = ""
                Else
                    xWebsite4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Website4"))
                End If

                ' Logo4 and Graphic4 stay as bare file names. Their full paths go into the
                ' separate xLogo and xGraphic fields further down.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Logo4")) Then
                    xLogo4 = ""
                Else
                    xLogo4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Logo4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Graphic4")) Then
                    xGraphic4 = ""
                Else
                    xGraphic4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Graphic4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PageTitle4")) Then
                    xPageTitle4 = ""
                Else
                    xPageTitle4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PageTitle4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_1")) Then
                    xDesc4_1 = ""
                Else
                    xDesc4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_1"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_2")) Then
                    xDesc4_2 = ""
                Else
                    xDesc4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_2"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_3")) Then
                    xDesc4_3 = ""
                Else
                    xDesc4_3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_3"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_4")) Then
                    xDesc4_4 = ""
                Else
                    xDesc4_4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_5")) Then
                    xDesc4_5 = ""
                Else
                    xDesc4_5 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_5"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_6")) Then
                    xDesc4_6 = ""
                Else
                    xDesc4_6 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_6"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_7")) Then
                    xDesc4_7 = ""
                Else
                    xDesc4_7 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_7"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_8")) Then
                    xDesc4_8 = ""
                Else
                    xDesc4_8 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_8"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_9")) Then
                    xDesc4_9 = ""
                Else
                    xDesc4_9 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_9"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_10")) Then
                    xDesc4_10 = ""
                Else
                    xDesc4_10 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4_10"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_1")) Then
                    xPrice4_1 = ""
                Else
                    xPrice4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_1"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_2")) Then
                    xPrice4_2 = ""
                Else
                    xPrice4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_2"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_3")) Then
                    xPrice4_3 = ""
                Else
                    xPrice4_3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_3"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_4")) Then
                    xPrice4_4 = ""
                Else
                    xPrice4_4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_5")) Then
                    xPrice4_5 = ""
                Else
                    xPrice4_5 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_5"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_6")) Then
                    xPrice4_6 = ""
                Else
                    xPrice4_6 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_6"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_7")) Then
                    xPrice4_7 = ""
                Else
                    xPrice4_7 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_7"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_8")) Then
                    xPrice4_8 = ""
                Else
                    xPrice4_8 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_8"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_9")) Then
                    xPrice4_9 = ""
                Else
                    xPrice4_9 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_9"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_10")) Then
                    xPrice4_10 = ""
                Else
                    xPrice4_10 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4_10"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_1")) Then
                    xProduct4_1 = ""
                Else
                    xProduct4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_1"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_2")) Then
                    xProduct4_2 = ""
                Else
                    xProduct4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_2"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_3")) Then
                    xProduct4_3 = ""
                Else
                    xProduct4_3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_3"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_4")) Then
                    xProduct4_4 = ""
                Else
                    xProduct4_4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_5")) Then
                    xProduct4_5 = ""
                Else
                    xProduct4_5 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_5"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_6")) Then
                    xProduct4_6 = ""
                Else
                    xProduct4_6 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_6"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_7")) Then
                    xProduct4_7 = ""
                Else
                    xProduct4_7 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_7"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_8")) Then
                    xProduct4_8 = ""
                Else
                    xProduct4_8 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_8"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_9")) Then
                    xProduct4_9 = ""
                Else
                    xProduct4_9 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_9"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_10")) Then
                    xProduct4_10 = ""
                Else
                    xProduct4_10 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4_10"))
                End If

                ' Unlike the logo and graphic, each image field is overwritten in place with its
                ' full path further down. Each call rereads the bare name from the database first,
                ' so a path is never prefixed twice.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_1")) Then
                    xImage4_1 = ""
                Else
                    xImage4_1 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_1"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_2")) Then
                    xImage4_2 = ""
                Else
                    xImage4_2 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_2"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_3")) Then
                    xImage4_3 = ""
                Else
                    xImage4_3 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_3"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_4")) Then
                    xImage4_4 = ""
                Else
                    xImage4_4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_4"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_5")) Then
                    xImage4_5 = ""
                Else
                    xImage4_5 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_5"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_6")) Then
                    xImage4_6 = ""
                Else
                    xImage4_6 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_6"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_7")) Then
                    xImage4_7 = ""
                Else
                    xImage4_7 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_7"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_8")) Then
                    xImage4_8 = ""
                Else
                    xImage4_8 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_8"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_9")) Then
                    xImage4_9 = ""
                Else
                    xImage4_9 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_9"))
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_10")) Then
                    xImage4_10 = ""
                Else
                    xImage4_10 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4_10"))
                End If

                ' The audio value is prefixed with a folder only when it is longer than three
                ' characters, as checked further down.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = CStr(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio4"))
                End If


                ' Each path is built by plain string joining with a fixed folder. For example,
                ' xMapPath = "C:\Site" and Logo4 = "logo.png" give
                ' "C:\Site\Manager\Images\logo.png". If xMapPath already ends with a backslash,
                ' the result contains a double backslash.
                xLogo = xMapPath + "\Manager\Images\" + xLogo4
                xGraphic = xMapPath + "\Manager\Images\" + xGraphic4

                ' Images are prefixed even when their column was null. An empty Image4_1 therefore
                ' becomes "C:\Site\Manager\Images\", which is the folder path rather than an empty
                ' string.
                xImage4_1 = xMapPath + "\Manager\Images\" + xImage4_1
                xImage4_2 = xMapPath + "\Manager\Images\" + xImage4_2
                xImage4_3 = xMapPath + "\Manager\Images\" + xImage4_3
                xImage4_4 = xMapPath + "\Manager\Images\" + xImage4_4
                xImage4_5 = xMapPath + "\Manager\Images\" + xImage4_5
                xImage4_6 = xMapPath + "\Manager\Images\" + xImage4_6
                xImage4_7 = xMapPath + "\Manager\Images\" + xImage4_7
                xImage4_8 = xMapPath + "\Manager\Images\" + xImage4_8
                xImage4_9 = xMapPath + "\Manager\Images\" + xImage4_9
                xImage4_10 = xMapPath + "\Manager\Images\" + xImage4_10

                ' Len counts characters, and an empty or Nothing value counts as 0. So "a.mp3" (5
                ' characters) becomes "C:\Site\Manager\Audio\a.mp3", while "" or a value of up to
                ' three characters is passed on unchanged.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath + "\Manager\Audio\" + xAudio4


                ' The inner Try separates player failures from query failures. Errors while
                ' loading, setting variables or playing are logged as DSP2B_Template4_1 and do not
                ' reach the outer handler.
                Try

                    Dim xLoad As String
                    ' The movie file is always looked for in the Flash folder under xMapPath. An
                    ' empty AdFileName4 leaves only the folder path, for example
                    ' "C:\Site\Manager\Flash\".
                    xLoad = xMapPath + "\Manager\Flash\" + xAdFileName4


                    ' BGColor takes the colour string read above, or "#000000" when the column was
                    ' null.
                    AxShockwaveFlash4.BGColor = xPanelD_BGColor

                    ' The current movie is stopped before Movie is changed. The variables are then
                    ' set only after the new movie has been assigned, and Play is called last, so
                    ' keep this order when adding steps.
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xLoad

                    ' The string on each call is the variable name the movie reads. These names
                    ' drop the "4" found in the column and field names, so renaming one here
                    ' breaks the link unless the movie uses the new name too.
                    AxShockwaveFlash4.SetVariable("BusinessName", xBusinessName4)
                    AxShockwaveFlash4.SetVariable("Email", xEmail4)
                    ' Logo and Image get the full paths held in xLogo and xGraphic, not the bare
                    ' names in xLogo4 and xGraphic4.
                    AxShockwaveFlash4.SetVariable("Logo", xLogo)
                    AxShockwaveFlash4.SetVariable("Address", xAdd4_1)
                    AxShockwaveFlash4.SetVariable("Address2", xAdd4_2)
                    AxShockwaveFlash4.SetVariable("Image", xGraphic)
                    AxShockwaveFlash4.SetVariable("City", xCity4)
                    AxShockwaveFlash4.SetVariable("State", xState4)
                    AxShockwaveFlash4.SetVariable("Zip", xZip4)
                    AxShockwaveFlash4.SetVariable("Phone", xPhone4)
                    AxShockwaveFlash4.SetVariable("Website", xWebsite4)

                    ' The three Description values come from the Description4_n columns. They are
                    ' separate from the ten Desc values below, which come from the Desc4_n
                    ' columns.
                    AxShockwaveFlash4.SetVariable("Description1", xDescription4_1)
                    AxShockwaveFlash4.SetVariable("Description2", xDescription4_2)
                    AxShockwaveFlash4.SetVariable("Description3", xDescription4_3)

                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle4)

                    ' The ten Desc, Price, Product and Image values are passed in matching slots 1
                    ' to 10. For example, Desc3, Price3, Product3 and Image3 all come from the
                    ' columns ending in _3.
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

                    ' Every Image variable holds a full path, or the bare folder path when its
                    ' column was null.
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

                    ' Audio1 is either a full path under the Audio folder or the unchanged value
                    ' of up to three characters.
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)

                    ' Playback starts only after all variables are in place. An error in any
                    ' earlier SetVariable call skips Play, so the movie stays stopped.
                    AxShockwaveFlash4.Play()


                Catch ex As Exception
                    ' The message is written to the console and also recorded through the main
                    ' form's status log.
                    Console.WriteLine(ex.Message)

                    ' The _1 tag marks a failure in the player steps, after the campaign data was
                    ' already read and stored in the fields.
                    xFunctionName = "DSP2B_Template4_1"
                    xValue = "Error: " + ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try

            End If


        Catch ex As Exception
            ' This runs for failures in resizing, the query or any column read. The player may
            ' already be shown, with its old movie stopped or still playing.
            Console.WriteLine(ex.Message)

            ' The _2 tag marks a failure before the movie load was attempted, so the data fields
            ' may be only partly updated.
            xFunctionName = "DSP2B_Template4_2"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

#End Region

End Class
