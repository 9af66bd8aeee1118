' Loads the Campaign row for xCampaignID, shows it in an embedded Shockwave Flash control, then
' moves the display on to the next step. ShowFlash sizes the control and copies each column of the
' first returned row into a form-level field. A NULL column becomes an empty string, or a default
' colour for the background. Stored logo, graphic, image and audio names become paths under
' xMapPath, the movie named by AdFileName is loaded, and the fields are passed to it as movie
' variables before it plays. Errors go to Main.UpdateStatusLog under two tags, and ResetAdSpread,
' MoveNext and FadeIn run afterwards whether or not loading worked.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Media
Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

#Region "FLASH"
    ''' <summary>
    ''' Runs with no arguments and reads everything it needs from form fields: xDisplayFill,
    ''' xDisplayPanelA_W, xDisplayPanelA_H, xCampaignID, xMapPath and xDuration. It writes its
    ''' results back to form fields, so callers see the campaign's values through those fields, not
    ''' through a return value.
    ''' </summary>
    Private Sub ShowFlash()

        ' This outer Try covers layout, the query and the display log. If it fails, the status log
        ' gets the DSP1A_Template_2 tag and EnterDisplayLog is skipped, but the three calls after
        ' End Try still run.
        Try
            AxShockwaveFlash1.Show()
            ' With fill docking the control follows the form's client area. Otherwise it is given
            ' a fixed size from the panel dimensions and pinned to the top-left corner. Docking is
            ' set to None first so the explicit Size and Location are not overridden by a dock
            ' layout.
            If xDisplayFill = True Then
                AxShockwaveFlash1.Dock = DockStyle.Fill
            Else
                AxShockwaveFlash1.Dock = DockStyle.None
                AxShockwaveFlash1.Size = New System.Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
                AxShockwaveFlash1.Location = New Point(0, 0)
            End If

            Dim connection As SqlConnection
            Dim strConnectionString As String
            ' The connection string comes from application settings. The connection is never
            ' opened explicitly here, because SqlDataAdapter.Fill opens a closed connection itself
            ' and closes it again when done.
            strConnectionString = My.Settings.ixsaVexConnectionString
            connection = New SqlConnection(strConnectionString)
            Dim strSQL As String
            ' The campaign id is sent as a parameter rather than joined into the SQL text. CStr
            ' turns it into a string first, so SQL Server converts that string to the column's
            ' type when it compares.
            strSQL = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim da As New SqlDataAdapter(strSQL, connection)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds1 As New DataSet
            ' Fill names the result table daCampaignView, and every lookup below depends on that
            ' name. Renaming it in one place and not the others would throw and end up in the
            ' outer Catch.
            da.Fill(ds1, "daCampaignView")
            Dim rows As Integer
            rows = ds1.Tables("daCampaignView").Rows.Count
            ' Only the first row is read, even if more match. When no row matches, every field
            ' keeps the value it had from an earlier call, the movie is left unchanged, and
            ' EnterDisplayLog still runs with the old xCampaignName.
            If rows > 0 Then
                ' Each block below follows one pattern: a NULL column becomes an empty string,
                ' otherwise the Object value is assigned to the field. A missing column name makes
                ' Item throw, which leaves the fields read up to that point updated and sends
                ' control to the outer Catch.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds1.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = ds1.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                ' AdFileName2 is stored in xAdFileName2, but only AdFileName is used below to
                ' choose the movie.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = ds1.Tables("daCampaignView").Rows(0).Item("AdFileName2")
                End If

                ' The AdName column fills two fields, xCampaignName and xAdName, with the same
                ' value. xCampaignName is the one passed to EnterDisplayLog at the end.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds1.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = ds1.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = ds1.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = ds1.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = ds1.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                ' The background colour is the one column whose NULL gives a non-empty default.
                ' That keeps BGColor from being set to an empty string further down.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) Then
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = ds1.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Description")) Then
                    xDescription = ""
                Else
                    xDescription = ds1.Tables("daCampaignView").Rows(0).Item("Description")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Description2")) Then
                    xDescription2 = ""
                Else
                    xDescription2 = ds1.Tables("daCampaignView").Rows(0).Item("Description2")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Description3")) Then
                    xDescription3 = ""
                Else
                    xDescription3 = ds1.Tables("daCampaignView").Rows(0).Item("Description3")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("BusinessName")) Then
                    xBusinessName = ""
                Else
                    xBusinessName = ds1.Tables("daCampaignView").Rows(0).Item("BusinessName")
                End If
                ' Add1 and Add2 are both loaded, but only Add1 reaches the movie, under the
                ' variable name Address.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Add1")) Then
                    xAdd1 = ""
                Else
                    xAdd1 = ds1.Tables("daCampaignView").Rows(0).Item("Add1")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Add2")) Then
                    xAdd2 = ""
                Else
                    xAdd2 = ds1.Tables("daCampaignView").Rows(0).Item("Add2")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("City")) Then
                    xCity = ""
                Else
                    xCity = ds1.Tables("daCampaignView").Rows(0).Item("City")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("State")) Then
                    xState = ""
                Else
                    xState = ds1.Tables("daCampaignView").Rows(0).Item("State")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Zip")) Then
                    xZip = ""
                Else
                    xZip = ds1.Tables("daCampaignView").Rows(0).Item("Zip")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Phone")) Then
                    xPhone = ""
                Else
                    xPhone = ds1.Tables("daCampaignView").Rows(0).Item("Phone")
                End If
                ' Fax is loaded into xFax, and no SetVariable call below passes it to the movie.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Fax")) Then
                    xFax = ""
                Else
                    xFax = ds1.Tables("daCampaignView").Rows(0).Item("Fax")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Email")) Then
                    xEmail = ""
                Else
                    xEmail = ds1.Tables("daCampaignView").Rows(0).Item("Email")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Website")) Then
                    xWebsite = ""
                Else
                    xWebsite = ds1.Tables("daCampaignView").Rows(0).Item("Website")
                End If
                ' Logo and Graphic hold bare file names at this point. They are turned into full
                ' paths only after all columns are read.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Logo")) Then
                    xLogo = ""
                Else
                    xLogo = ds1.Tables("daCampaignView").Rows(0).Item("Logo")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Graphic")) Then
                    xGraphic = ""
                Else
                    xGraphic = ds1.Tables("daCampaignView").Rows(0).Item("Graphic")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("PageTitle")) Then
                    xPageTitle = ""
                Else
                    xPageTitle = ds1.Tables("daCampaignView").Rows(0).Item("PageTitle")
                End If
                ' Desc1 through Desc10 are kept apart from Description, Description2 and
                ' Description3, and each group goes to the movie under its own variable names.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Desc1")) Then
                    xDesc1 = ""
                Else
                    xDesc1 = ds1.Tables("daCampaignView").Rows(0).Item("Desc1")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Desc2")) Then
                    xDesc2 = ""
                Else
                    xDesc2 = ds1.Tables("daCampaignView").Rows(0).Item("Desc2")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Desc3")) Then
                    xDesc3 = ""
                Else
                    xDesc3 = ds1.Tables("daCampaignView").Rows(0).Item("Desc3")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Desc4")) Then
                    xDesc4 = ""
                Else
                    xDesc4 = ds1.Tables("daCampaignView").Rows(0).Item("Desc4")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Desc5")) Then
                    xDesc5 = ""
                Else
                    xDesc5 = ds1.Tables("daCampaignView").Rows(0).Item("Desc5")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Desc6")) Then
                    xDesc6 = ""
                Else
                    xDesc6 = ds1.Tables("daCampaignView").Rows(0).Item("Desc6")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Desc7")) Then
                    xDesc7 = ""
                Else
                    xDesc7 = ds1.Tables("daCampaignView").Rows(0).Item("Desc7")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Desc8")) Then
                    xDesc8 = ""
                Else
                    xDesc8 = ds1.Tables("daCampaignView").Rows(0).Item("Desc8")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Desc9")) Then
                    xDesc9 = ""
                Else
                    xDesc9 = ds1.Tables("daCampaignView").Rows(0).Item("Desc9")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Desc10")) Then
                    xDesc10 = ""
                Else
                    xDesc10 = ds1.Tables("daCampaignView").Rows(0).Item("Desc10")
                End If
                ' Prices are copied as they are, with no numeric formatting. Whatever the column
                ' holds reaches the movie's Price variables as text.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Price1")) Then
                    xPrice1 = ""
                Else
                    xPrice1 = ds1.Tables("daCampaignView").Rows(0).Item("Price1")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Price2")) Then
                    xPrice2 = ""
                Else
                    xPrice2 = ds1.Tables("daCampaignView").Rows(0).Item("Price2")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Price3")) Then
                    xPrice3 = ""
                Else
                    xPrice3 = ds1.Tables("daCampaignView").Rows(0).Item("Price3")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Price4")) Then
                    xPrice4 = ""
                Else
                    xPrice4 = ds1.Tables("daCampaignView").Rows(0).Item("Price4")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Price5")) Then
                    xPrice5 = ""
                Else
                    xPrice5 = ds1.Tables("daCampaignView").Rows(0).Item("Price5")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Price6")) Then
                    xPrice6 = ""
                Else
                    xPrice6 = ds1.Tables("daCampaignView").Rows(0).Item("Price6")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Price7")) Then
                    xPrice7 = ""
                Else
                    xPrice7 = ds1.Tables("daCampaignView").Rows(0).Item("Price7")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Price8")) Then
                    xPrice8 = ""
                Else
                    xPrice8 = ds1.Tables("daCampaignView").Rows(0).Item("Price8")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Price9")) Then
                    xPrice9 = ""
                Else
                    xPrice9 = ds1.Tables("daCampaignView").Rows(0).Item("Price9")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Price10")) Then
                    xPrice10 = ""
                Else
                    xPrice10 = ds1.Tables("daCampaignView").Rows(0).Item("Price10")
                End If
                ' Product1 through Product10 line up by number with Price1 through Price10 and
                ' Image1 through Image10. They are sent to the movie in three matching groups.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Product1")) Then
                    xProduct1 = ""
                Else
                    xProduct1 = ds1.Tables("daCampaignView").Rows(0).Item("Product1")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Product2")) Then
                    xProduct2 = ""
                Else
                    xProduct2 = ds1.Tables("daCampaignView").Rows(0).Item("Product2")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Product3")) Then
                    xProduct3 = ""
                Else
                    xProduct3 = ds1.Tables("daCampaignView").Rows(0).Item("Product3")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Product4")) Then
                    xProduct4 = ""
                Else
                    xProduct4 = ds1.Tables("daCampaignView").Rows(0).Item("Product4")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Product5")) Then
                    xProduct5 = ""
                Else
                    xProduct5 = ds1.Tables("daCampaignView").Rows(0).Item("Product5")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Product6")) Then
                    xProduct6 = ""
                Else
                    xProduct6 = ds1.Tables("daCampaignView").Rows(0).Item("Product6")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Product7")) Then
                    xProduct7 = ""
                Else
                    xProduct7 = ds1.Tables("daCampaignView").Rows(0).Item("Product7")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Product8")) Then
                    xProduct8 = ""
                Else
                    xProduct8 = ds1.Tables("daCampaignView").Rows(0).Item("Product8")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Product9")) Then
                    xProduct9 = ""
                Else
                    xProduct9 = ds1.Tables("daCampaignView").Rows(0).Item("Product9")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Product10")) Then
                    xProduct10 = ""
                Else
                    xProduct10 = ds1.Tables("daCampaignView").Rows(0).Item("Product10")
                End If
                ' Image columns hold file names relative to the Images folder, and they are
                ' prefixed with xMapPath a few lines below.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Image1")) Then
                    xImage1 = ""
                Else
                    xImage1 = ds1.Tables("daCampaignView").Rows(0).Item("Image1")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Image2")) Then
                    xImage2 = ""
                Else
                    xImage2 = ds1.Tables("daCampaignView").Rows(0).Item("Image2")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Image3")) Then
                    xImage3 = ""
                Else
                    xImage3 = ds1.Tables("daCampaignView").Rows(0).Item("Image3")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Image4")) Then
                    xImage4 = ""
                Else
                    xImage4 = ds1.Tables("daCampaignView").Rows(0).Item("Image4")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Image5")) Then
                    xImage5 = ""
                Else
                    xImage5 = ds1.Tables("daCampaignView").Rows(0).Item("Image5")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Image6")) Then
                    xImage6 = ""
                Else
                    xImage6 = ds1.Tables("daCampaignView").Rows(0).Item("Image6")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Image7")) Then
                    xImage7 = ""
                Else
                    xImage7 = ds1.Tables("daCampaignView").Rows(0).Item("Image7")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Image8")) Then
                    xImage8 = ""
                Else
                    xImage8 = ds1.Tables("daCampaignView").Rows(0).Item("Image8")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Image9")) Then
                    xImage9 = ""
                Else
                    xImage9 = ds1.Tables("daCampaignView").Rows(0).Item("Image9")
                End If
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Image10")) Then
                    xImage10 = ""
                Else
                    xImage10 = ds1.Tables("daCampaignView").Rows(0).Item("Image10")
                End If
                ' Audio1 is read like the other columns, but it gets a different folder prefix and
                ' a length check below.
                If IsDBNull(ds1.Tables("daCampaignView").Rows(0).Item("Audio1")) Then
                    xAudio1 = ""
                Else
                    xAudio1 = ds1.Tables("daCampaignView").Rows(0).Item("Audio1")
                End If

                ' Unlike the audio path, these prefixes are added with no length check. An empty
                ' name therefore becomes the folder path itself, for example xMapPath &
                ' "\Manager\Images\", and that is what the movie receives.
                xLogo = xMapPath & "\Manager\Images\" & xLogo
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic
                xImage1 = xMapPath & "\Manager\Images\" & xImage1
                xImage2 = xMapPath & "\Manager\Images\" & xImage2
                xImage3 = xMapPath & "\Manager\Images\" & xImage3
                xImage4 = xMapPath & "\Manager\Images\" & xImage4
                xImage5 = xMapPath & "\Manager\Images\" & xImage5
                xImage6 = xMapPath & "\Manager\Images\" & xImage6
                xImage7 = xMapPath & "\Manager\Images\" & xImage7
                xImage8 = xMapPath & "\Manager\Images\" & xImage8
                xImage9 = xMapPath & "\Manager\Images\" & xImage9
                xImage10 = xMapPath & "\Manager\Images\" & xImage10

                ' Audio files resolve under the Audio folder rather than Images. An empty Audio1
                ' stays empty here.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1
                ' This inner Try covers only loading and feeding the movie. A failure here is
                ' logged under DSP1A_Template_1, and control then carries on to EnterDisplayLog,
                ' so the display is still recorded even when the movie could not be set up.
                Try
                    Dim xURL As String
                    ' The movie file is looked up under the Flash folder of xMapPath. An empty
                    ' AdFileName resolves to the folder path alone.
                    xURL = xMapPath & "\Manager\Flash\" & xAdFileName
                    ' BGColor is set from the campaign colour, or from the default when the column
                    ' was NULL. This happens before the new movie is loaded.
                    AxShockwaveFlash1.BGColor = xPanelA_BGColor
                    ' The current movie is stopped before Movie is reassigned. The steps run in
                    ' order: stop, load, set variables, then play.
                    AxShockwaveFlash1.Stop()
                    ' The variables below are set after this assignment so they go into the newly
                    ' loaded movie and not the one it replaces.
                    AxShockwaveFlash1.Movie = xURL
                    ' Every value is pushed with SetVariable under a fixed variable name. The
                    ' movie must read these exact names, so renaming one here without changing the
                    ' movie would leave that value unset on its side.
                    AxShockwaveFlash1.SetVariable("BusinessName", xBusinessName)
                    AxShockwaveFlash1.SetVariable("Email", xEmail)
                    AxShockwaveFlash1.SetVariable("Logo", xLogo)
                    ' The Flash variable Address receives only the first address line.
                    AxShockwaveFlash1.SetVariable("Address", xAdd1)
                    ' The Flash variable Image receives the Graphic path. The numbered Image1 to
                    ' Image10 variables are sent separately below.
                    AxShockwaveFlash1.SetVariable("Image", xGraphic)
                    AxShockwaveFlash1.SetVariable("City", xCity)
                    AxShockwaveFlash1.SetVariable("State", xState)
                    AxShockwaveFlash1.SetVariable("Zip", xZip)
                    AxShockwaveFlash1.SetVariable("Phone", xPhone)
                    AxShockwaveFlash1.SetVariable("Website", xWebsite)
                    ' The Description column is sent as Description1, so the Flash names are
                    ' numbered from 1 while the form fields are xDescription, xDescription2 and
                    ' xDescription3.
                    AxShockwaveFlash1.SetVariable("Description1", xDescription)
                    AxShockwaveFlash1.SetVariable("Description2", xDescription2)
                    AxShockwaveFlash1.SetVariable("Description3", xDescription3)
                    AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                    AxShockwaveFlash1.SetVariable("Desc1", xDesc1)
                    AxShockwaveFlash1.SetVariable("Desc2", xDesc2)
                    AxShockwaveFlash1.SetVariable("Desc3", xDesc3)
                    AxShockwaveFlash1.SetVariable("Desc4", xDesc4)
                    AxShockwaveFlash1.SetVariable("Desc5", xDesc5)
                    AxShockwaveFlash1.SetVariable("Desc6", xDesc6)
                    AxShockwaveFlash1.SetVariable("Desc7", xDesc7)
                    AxShockwaveFlash1.SetVariable("Desc8", xDesc8)
                    AxShockwaveFlash1.SetVariable("Desc9", xDesc9)
                    AxShockwaveFlash1.SetVariable("Desc10", xDesc10)
                    AxShockwaveFlash1.SetVariable("Price1", xPrice1)
                    AxShockwaveFlash1.SetVariable("Price2", xPrice2)
                    AxShockwaveFlash1.SetVariable("Price3", xPrice3)
                    AxShockwaveFlash1.SetVariable("Price4", xPrice4)
                    AxShockwaveFlash1.SetVariable("Price5", xPrice5)
                    AxShockwaveFlash1.SetVariable("Price6", xPrice6)
                    AxShockwaveFlash1.SetVariable("Price7", xPrice7)
                    AxShockwaveFlash1.SetVariable("Price8", xPrice8)
                    AxShockwaveFlash1.SetVariable("Price9", xPrice9)
                    AxShockwaveFlash1.SetVariable("Price10", xPrice10)

                    AxShockwaveFlash1.SetVariable("Product1", xProduct1)
                    AxShockwaveFlash1.SetVariable("Product2", xProduct2)
                    AxShockwaveFlash1.SetVariable("Product3", xProduct3)
                    AxShockwaveFlash1.SetVariable("Product4", xProduct4)
                    AxShockwaveFlash1.SetVariable("Product5", xProduct5)
                    AxShockwaveFlash1.SetVariable("Product6", xProduct6)
                    AxShockwaveFlash1.SetVariable("Product7", xProduct7)
                    AxShockwaveFlash1.SetVariable("Product8", xProduct8)
                    AxShockwaveFlash1.SetVariable("Product9", xProduct9)
                    AxShockwaveFlash1.SetVariable("Product10", xProduct10)

                    ' All ten image variables are always sent, even when the column was NULL, and
                    ' in that case they carry the bare Images folder path.
                    AxShockwaveFlash1.SetVariable("Image1", xImage1)
                    AxShockwaveFlash1.SetVariable("Image2", xImage2)
                    AxShockwaveFlash1.SetVariable("Image3", xImage3)
                    AxShockwaveFlash1.SetVariable("Image4", xImage4)
                    AxShockwaveFlash1.SetVariable("Image5", xImage5)
                    AxShockwaveFlash1.SetVariable("Image6", xImage6)
                    AxShockwaveFlash1.SetVariable("Image7", xImage7)
                    AxShockwaveFlash1.SetVariable("Image8", xImage8)
                    AxShockwaveFlash1.SetVariable("Image9", xImage9)
                    AxShockwaveFlash1.SetVariable("Image10", xImage10)
                    ' Audio1 is sent either as a full path under the Audio folder, or as an empty
                    ' string or short value left as it stands.
                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)

                    ' Play starts the movie only after every variable above has been set.
                    AxShockwaveFlash1.Play()
                Catch ex As Exception
                    ' The error is written to the console and also recorded in the status log,
                    ' under a tag that marks this as a failure inside the movie setup.
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP1A_Template_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try

            End If
            ' Records that this campaign was shown, with xDuration. It runs after the inner Try
            ' whatever its outcome, but not when the query or a column read fails.
            EnterDisplayLog(xCampaignName, xDuration)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' This tag marks failures in layout, the database query or column reads, as distinct
            ' from DSP1A_Template_1 for movie setup.
            xFunctionName = "DSP1A_Template_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' These three calls sit outside both Try blocks, so the display cycle moves on whether the
        ' campaign loaded, was missing or failed. An exception thrown by any of them is not caught
        ' in this method.
        ResetAdSpread()
        ' MoveNext runs after ResetAdSpread and before FadeIn. This fixes the order in which the
        ' next step of the display cycle is prepared and shown.
        MoveNext()
        FadeIn()

    End Sub
#End Region

End Class
