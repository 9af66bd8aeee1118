' Shows the fourth Flash player for a campaign. It sizes the player, loads one Campaign row for
' xCampaignID, and copies its columns into the form's shared string fields. DBNull becomes an
' empty string, except the background colour, which becomes black. Image and audio file names are
' then turned into paths under xMapPath, the player is pointed at the campaign's movie, each field
' is sent in as a movie variable, and playback starts. xCampaignID, xDisplayFill,
' xDisplayPanelD_W, xDisplayPanelD_H and xMapPath must already be set. Failures go to
' Main.UpdateStatusLog under one of two tags, depending on whether loading or playback failed.
Imports System.Data.SqlClient
Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

#Region "   Show Custom Templates   "

    ''' <summary>
    ''' Takes no arguments and returns nothing. Everything it reads and writes is a field of the
    ''' partial form class, so a later call sees the values left by an earlier one.
    ''' </summary>
    Private Sub ShowFlash4()
        Try
            ' The control is made visible before it is docked or sized. So even if the database
            ' step below fails, the player is already showing.
            AxShockwaveFlash4.Show()

            ' xDisplayFill decides the layout: True stretches the player over its container, and
            ' any other value gives it the fixed panel size anchored at the top-left corner.
            If xDisplayFill = True Then
                AxShockwaveFlash4.Dock = DockStyle.Fill
            Else
                AxShockwaveFlash4.Dock = DockStyle.None
                ' For example, with xDisplayPanelD_W = 800 and xDisplayPanelD_H = 600, the player
                ' becomes 800 by 600 at point (0,0). Dock is cleared first because a docked
                ' control ignores an explicit Size.
                AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
                AxShockwaveFlash4.Location = New Point(0, 0)
            End If

            ' The connection string comes from the application settings.
            Dim oConnected4 As String = My.Settings.ixsaVexConnectionString

            ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
            ' itself and closes it again when the fill ends.
            Dim oConnect4 As New SqlConnection(oConnected4)
            ' SELECT * pulls every column. Each column named in the Item calls below must exist in
            ' Campaign, or Item throws and the outer Catch logs it.
            Dim oMyCommand4 As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            Dim oMyDataAdapter4 As New SqlDataAdapter(oMyCommand4, oConnect4)
            ' The ID goes in as a parameter rather than being joined into the SQL text. CStr makes
            ' it a string parameter, so an ID of 42 is sent as "42".
            oMyDataAdapter4.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim oMyDataSet4 As New DataSet()

            ' The rows land in a DataTable named "daCampaignView". Every lookup below uses that
            ' exact name, so renaming it here means renaming it everywhere.
            oMyDataAdapter4.Fill(oMyDataSet4, "daCampaignView")

            ' The row count is the gate for all field loading and playback.
            Dim oCountDaView4 As Integer = oMyDataSet4.Tables("daCampaignView").Rows.Count

            ' With zero rows, nothing below runs: the player keeps whatever movie and variables it
            ' had, and every field keeps its value from the previous call. No error is logged.
            If oCountDaView4 > 0 Then

                ' Only row 0 is read. If several rows match the ID, the rest are ignored. Each
                ' column follows the same pattern: DBNull gives "" and anything else is copied as
                ' is.
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    ' Assigning the Object from Item straight to the field relies on Visual
                    ' Basic's implicit conversion. A non-string column value arrives as its string
                    ' form.
                    xAdvertiserTitle = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("AdFileName4")) Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("AdFileName4")
                End If

                ' The AdName column is read twice, here into xCampaignName and again below into
                ' xAdName, so both fields always end up with the same value.
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                ' MediaType4, Template and Layout are loaded into fields here but are not among
                ' the values sent to the movie below.
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("MediaType4")) Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("MediaType4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                '   Set Layout here
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                '******   Set Backgound Color For Publishing Panel has default of black   *****
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) Then
                    ' Only a DBNull colour falls back to "#000000". An empty or malformed string
                    ' in the column is passed to BGColor unchanged.
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")
                End If

                ' The three Description columns are later sent as Description1 to Description3.
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Description4_1")) Then
                    xDescription4_1 = ""
                Else
                    xDescription4_1 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Description4_1")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Description4_2")) Then
                    xDescription4_2 = ""
                Else
                    xDescription4_2 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Description4_2")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Description4_3")) Then
                    xDescription4_3 = ""
                Else
                    xDescription4_3 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Description4_3")
                End If

                ' The business and contact columns map one-to-one onto movie variables with the 4
                ' suffix dropped; for example, BusinessName4 becomes "BusinessName".
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("BusinessName4")) Then
                    xBusinessName4 = ""
                Else
                    xBusinessName4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("BusinessName4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Add4_1")) Then
                    xAdd4_1 = ""
                Else
                    xAdd4_1 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Add4_1")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Add4_2")) Then
                    xAdd4_2 = ""
                Else
                    xAdd4_2 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Add4_2")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("City4")) Then
                    xCity4 = ""
                Else
                    xCity4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("City4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("State4")) Then
                    xState4 = ""
                Else
                    xState4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("State4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Zip4")) Then
                    xZip4 = ""
                Else
                    xZip4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Zip4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Phone4")) Then
                    xPhone4 = ""
                Else
                    xPhone4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Phone4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Fax4")) Then
                    xFax4 = ""
                Else
                    xFax4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Fax4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Email4")) Then
                    xEmail4 = ""
                Else
                    xEmail4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Email4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Website4")) Then
                    xWebsite4 = ""
                Else
                    xWebsite4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Website4")
                End If

                ' Logo4 and Graphic4 keep the bare file names. The full paths sent to the movie
                ' are built from them into xLogo and xGraphic further down.
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Logo4")) Then
                    xLogo4 = ""
                Else
                    xLogo4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Logo4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Graphic4")) Then
                    xGraphic4 = ""
                Else
                    xGraphic4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Graphic4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("PageTitle4")) Then
                    xPageTitle4 = ""
                Else
                    xPageTitle4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("PageTitle4")
                End If

                ' Desc4_1 to Desc4_10 feed variables Desc1 to Desc10. Price and Product below
                ' follow the same numbering.
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_1")) Then
                    xDesc4_1 = ""
                Else
                    xDesc4_1 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_1")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_2")) Then
                    xDesc4_2 = ""
                Else
                    xDesc4_2 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_2")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_3")) Then
                    xDesc4_3 = ""
                Else
                    xDesc4_3 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_3")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_4")) Then
                    xDesc4_4 = ""
                Else
                    xDesc4_4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_5")) Then
                    xDesc4_5 = ""
                Else
                    xDesc4_5 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_5")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_6")) Then
                    xDesc4_6 = ""
                Else
                    xDesc4_6 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_6")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_7")) Then
                    xDesc4_7 = ""
                Else
                    xDesc4_7 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_7")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_8")) Then
                    xDesc4_8 = ""
                Else
                    xDesc4_8 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_8")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_9")) Then
                    xDesc4_9 = ""
                Else
                    xDesc4_9 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_9")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_10")) Then
                    xDesc4_10 = ""
                Else
                    xDesc4_10 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Desc4_10")
                End If

                ' Prices are held and sent as text. No numeric parsing or formatting happens
                ' anywhere in this method.
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_1")) Then
                    xPrice4_1 = ""
                Else
                    xPrice4_1 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_1")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_2")) Then
                    xPrice4_2 = ""
                Else
                    xPrice4_2 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_2")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_3")) Then
                    xPrice4_3 = ""
                Else
                    xPrice4_3 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_3")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_4")) Then
                    xPrice4_4 = ""
                Else
                    xPrice4_4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_5")) Then
                    xPrice4_5 = ""
                Else
                    xPrice4_5 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_5")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_6")) Then
                    xPrice4_6 = ""
                Else
                    xPrice4_6 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_6")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_7")) Then
                    xPrice4_7 = ""
                Else
                    xPrice4_7 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_7")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_8")) Then
                    xPrice4_8 = ""
                Else
                    xPrice4_8 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_8")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_9")) Then
                    xPrice4_9 = ""
                Else
                    xPrice4_9 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_9")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_10")) Then
                    xPrice4_10 = ""
                Else
                    xPrice4_10 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Price4_10")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_1")) Then
                    xProduct4_1 = ""
                Else
                    xProduct4_1 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_1")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_2")) Then
                    xProduct4_2 = ""
                Else
                    xProduct4_2 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_2")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_3")) Then
                    xProduct4_3 = ""
                Else
                    xProduct4_3 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_3")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_4")) Then
                    xProduct4_4 = ""
                Else
                    xProduct4_4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_5")) Then
                    xProduct4_5 = ""
                Else
                    xProduct4_5 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_5")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_6")) Then
                    xProduct4_6 = ""
                Else
                    xProduct4_6 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_6")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_7")) Then
                    xProduct4_7 = ""
                Else
                    xProduct4_7 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_7")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_8")) Then
                    xProduct4_8 = ""
                Else
                    xProduct4_8 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_8")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_9")) Then
                    xProduct4_9 = ""
                Else
                    xProduct4_9 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_9")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_10")) Then
                    xProduct4_10 = ""
                Else
                    xProduct4_10 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Product4_10")
                End If

                ' Unlike the logo, the Image fields are overwritten in place with their full paths
                ' a few lines below. After this method, they hold paths, not bare file names.
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_1")) Then
                    xImage4_1 = ""
                Else
                    xImage4_1 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_1")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_2")) Then
                    xImage4_2 = ""
                Else
                    xImage4_2 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_2")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_3")) Then
                    xImage4_3 = ""
                Else
                    xImage4_3 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_3")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_4")) Then
                    xImage4_4 = ""
                Else
                    xImage4_4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_4")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_5")) Then
                    xImage4_5 = ""
                Else
                    xImage4_5 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_5")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_6")) Then
                    xImage4_6 = ""
                Else
                    xImage4_6 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_6")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_7")) Then
                    xImage4_7 = ""
                Else
                    xImage4_7 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_7")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_8")) Then
                    xImage4_8 = ""
                Else
                    xImage4_8 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_8")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_9")) Then
                    xImage4_9 = ""
                Else
                    xImage4_9 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_9")
                End If

                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_10")) Then
                    xImage4_10 = ""
                Else
                    xImage4_10 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Image4_10")
                End If

                ' The audio name later gets its folder prefix only when it is longer than three
                ' characters. For example, "a.mp3" (5 characters) is prefixed, while "" or "abc"
                ' is passed unchanged.
                If IsDBNull(oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = oMyDataSet4.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If

                ' The image folder is added even when the column was empty. For example, with
                ' xMapPath "C:\Site", a logo "a.png" becomes "C:\Site\Manager\Images\a.png", but
                ' an empty logo becomes "C:\Site\Manager\Images\", a folder path.
                xLogo = (xMapPath & "\Manager\Images\" & xLogo4)
                xGraphic = (xMapPath & "\Manager\Images\" & xGraphic4)
                ' The prefix cannot pile up across calls, because each Image field was just
                ' reloaded from the row above before it is prefixed again.
                xImage4_1 = (xMapPath & "\Manager\Images\" & xImage4_1)
                xImage4_2 = (xMapPath & "\Manager\Images\" & xImage4_2)
                xImage4_3 = (xMapPath & "\Manager\Images\" & xImage4_3)
                xImage4_4 = (xMapPath & "\Manager\Images\" & xImage4_4)
                xImage4_5 = (xMapPath & "\Manager\Images\" & xImage4_5)
                xImage4_6 = (xMapPath & "\Manager\Images\" & xImage4_6)
                xImage4_7 = (xMapPath & "\Manager\Images\" & xImage4_7)
                xImage4_8 = (xMapPath & "\Manager\Images\" & xImage4_8)
                xImage4_9 = (xMapPath & "\Manager\Images\" & xImage4_9)
                xImage4_10 = (xMapPath & "\Manager\Images\" & xImage4_10)
                ' Audio lives in its own folder, unlike the images; an empty column stays empty
                ' here.
                If Len(xAudio4) > 3 Then xAudio4 = (xMapPath & "\Manager\Audio\" & xAudio4)

                ' This inner Try keeps player failures apart from data failures. Fields loaded
                ' above stay assigned even if the movie fails to load or play.
                Try
                    ' The movie path is built from the Flash folder under xMapPath and the
                    ' AdFileName4 column. An empty column yields the bare folder path.
                    Dim xAdMoviePath4 As String = (xMapPath & "\Manager\Flash\" & xAdFileName4)

                    ' The colour string from PanelD_BGColor, such as "#000000", goes straight to
                    ' the control's background colour property.
                    AxShockwaveFlash4.BGColor = xPanelD_BGColor

                    ' The running movie is stopped before Movie is replaced. The variables are set
                    ' after Movie is assigned, so they go to the newly loaded movie, not the
                    ' previous one.
                    AxShockwaveFlash4.Stop()
                    AxShockwaveFlash4.Movie = xAdMoviePath4

                    ' The first argument of each SetVariable call is the variable name the movie
                    ' sees. Changing the text of any name here changes which variable the movie
                    ' receives.
                    AxShockwaveFlash4.SetVariable("BusinessName", (xBusinessName4))
                    AxShockwaveFlash4.SetVariable("Email", (xEmail4))
                    ' Logo and Image receive the full paths in xLogo and xGraphic, not the raw
                    ' Logo4 and Graphic4 names.
                    AxShockwaveFlash4.SetVariable("Logo", (xLogo))
                    AxShockwaveFlash4.SetVariable("Address", (xAdd4_1))
                    AxShockwaveFlash4.SetVariable("Address2", (xAdd4_2))
                    AxShockwaveFlash4.SetVariable("Image", (xGraphic))
                    AxShockwaveFlash4.SetVariable("City", (xCity4))
                    AxShockwaveFlash4.SetVariable("State", (xState4))
                    AxShockwaveFlash4.SetVariable("Zip", (xZip4))
                    AxShockwaveFlash4.SetVariable("Phone", (xPhone4))
                    AxShockwaveFlash4.SetVariable("Website", (xWebsite4))

                    ' Description1 to Description3 come from the Description4_n columns, which are
                    ' separate from the Desc4_n columns sent below.
                    AxShockwaveFlash4.SetVariable("Description1", (xDescription4_1))
                    AxShockwaveFlash4.SetVariable("Description2", (xDescription4_2))
                    AxShockwaveFlash4.SetVariable("Description3", (xDescription4_3))

                    'Note: Web Page URL uses a nonflash URL and cannot be sent as a variable
                    AxShockwaveFlash4.SetVariable("PageTitle", (xPageTitle4))

                    ' Ten Desc variables are always sent. An empty column still sends "", which
                    ' overwrites any earlier value in the movie.
                    AxShockwaveFlash4.SetVariable("Desc1", (xDesc4_1))
                    AxShockwaveFlash4.SetVariable("Desc2", (xDesc4_2))
                    AxShockwaveFlash4.SetVariable("Desc3", (xDesc4_3))
                    AxShockwaveFlash4.SetVariable("Desc4", (xDesc4_4))
                    AxShockwaveFlash4.SetVariable("Desc5", (xDesc4_5))
                    AxShockwaveFlash4.SetVariable("Desc6", (xDesc4_6))
                    AxShockwaveFlash4.SetVariable("Desc7", (xDesc4_7))
                    AxShockwaveFlash4.SetVariable("Desc8", (xDesc4_8))
                    AxShockwaveFlash4.SetVariable("Desc9", (xDesc4_9))
                    AxShockwaveFlash4.SetVariable("Desc10", (xDesc4_10))

                    ' Price1 to Price10 are passed as the raw strings from the row.
                    AxShockwaveFlash4.SetVariable("Price1", (xPrice4_1))
                    AxShockwaveFlash4.SetVariable("Price2", (xPrice4_2))
                    AxShockwaveFlash4.SetVariable("Price3", (xPrice4_3))
                    AxShockwaveFlash4.SetVariable("Price4", (xPrice4_4))
                    AxShockwaveFlash4.SetVariable("Price5", (xPrice4_5))
                    AxShockwaveFlash4.SetVariable("Price6", (xPrice4_6))
                    AxShockwaveFlash4.SetVariable("Price7", (xPrice4_7))
                    AxShockwaveFlash4.SetVariable("Price8", (xPrice4_8))
                    AxShockwaveFlash4.SetVariable("Price9", (xPrice4_9))
                    AxShockwaveFlash4.SetVariable("Price10", (xPrice4_10))

                    ' Product1 to Product10 follow the same column-to-variable numbering as Price
                    ' and Desc.
                    AxShockwaveFlash4.SetVariable("Product1", (xProduct4_1))
                    AxShockwaveFlash4.SetVariable("Product2", (xProduct4_2))
                    AxShockwaveFlash4.SetVariable("Product3", (xProduct4_3))
                    AxShockwaveFlash4.SetVariable("Product4", (xProduct4_4))
                    AxShockwaveFlash4.SetVariable("Product5", (xProduct4_5))
                    AxShockwaveFlash4.SetVariable("Product6", (xProduct4_6))
                    AxShockwaveFlash4.SetVariable("Product7", (xProduct4_7))
                    AxShockwaveFlash4.SetVariable("Product8", (xProduct4_8))
                    AxShockwaveFlash4.SetVariable("Product9", (xProduct4_9))
                    AxShockwaveFlash4.SetVariable("Product10", (xProduct4_10))

                    ' Each Image variable gets a full path, or the bare image folder path when its
                    ' column was empty.
                    AxShockwaveFlash4.SetVariable("Image1", (xImage4_1))
                    AxShockwaveFlash4.SetVariable("Image2", (xImage4_2))
                    AxShockwaveFlash4.SetVariable("Image3", (xImage4_3))
                    AxShockwaveFlash4.SetVariable("Image4", (xImage4_4))
                    AxShockwaveFlash4.SetVariable("Image5", (xImage4_5))
                    AxShockwaveFlash4.SetVariable("Image6", (xImage4_6))
                    AxShockwaveFlash4.SetVariable("Image7", (xImage4_7))
                    AxShockwaveFlash4.SetVariable("Image8", (xImage4_8))
                    AxShockwaveFlash4.SetVariable("Image9", (xImage4_9))
                    AxShockwaveFlash4.SetVariable("Image10", (xImage4_10))

                    ' Audio1 receives the prefixed path, or the name unchanged when it was three
                    ' characters or fewer, including "".
                    AxShockwaveFlash4.SetVariable("Audio1", (xAudio4))

                    ' Playback starts only after every variable is set. If any SetVariable call
                    ' throws, Play is skipped and the Catch below runs.
                    AxShockwaveFlash4.Play()
                Catch ex As Exception
                    ' The message is written to the console and then passed to the status log
                    ' through the shared xFunctionName and xValue fields, which this overwrites.
                    Console.WriteLine(ex.Message)
                    ' The tag "Demo_Template4_1" marks a failure while loading or driving the
                    ' movie, as opposed to "Demo_Template4_2" below.
                    xFunctionName = "Demo_Template4_1"
                    xValue = ("Error: " & ex.Message)
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try


            End If

        Catch ex As Exception
            ' This outer Catch covers failures in showing or sizing the player, in the query, and
            ' in reading any column. Any fields assigned before the failure keep their new values.
            Console.WriteLine(ex.Message)
            ' The tag "Demo_Template4_2" marks a failure in sizing, the query or the field
            ' loading, before the movie step is reached.
            xFunctionName = "Demo_Template4_2"
            xValue = ("Error: " & ex.Message)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

#End Region

End Class
