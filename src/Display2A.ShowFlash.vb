' Loads one campaign record from the database and plays it as a Flash movie in the form's Flash
' control, then moves the display cycle on. The control is shown and sized first. Next, the
' Campaign row matching xCampaignID is copied into a long run of class-level fields, with database
' nulls turned into empty strings. File names are then expanded into full paths under xMapPath,
' the movie is loaded from the Flash folder, and the field values are passed to the movie as named
' variables before playback starts. Failures go to the status log under two tags, one for the
' load-and-play stage and one for the rest, and ResetAdSpread, MoveNext and FadeIn follow on
' success and after either catch.
Imports System.Data.SqlClient
Imports WMPLib
Imports AxShockwaveFlashObjects

Partial Public Class Display2A
    Inherits Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its input is xCampaignID plus the layout fields
    ''' xDisplayFill, xDisplayPanelA_W, xDisplayPanelA_H and xMapPath. Its result is the Flash
    ''' control's new movie and the campaign fields it overwrites, which stay set for code that runs
    ''' after it.
    ''' </summary>
    Private Sub ShowFlash()
        ' Outer handler. Any exception raised from here up to the EnterDisplayLog call skips the
        ' rest of this block, including the display log entry. Control still reaches the closing
        ' three calls after the catch.
        Try
            ' The control is made visible before it is sized and loaded, so it shows in the panel
            ' whatever the database step below returns.
            AxShockwaveFlash1.Show()

            ' With xDisplayFill set, the control docks to fill its container and the stored panel
            ' size is ignored. Otherwise docking is cleared first, because an explicit Size and
            ' Location have no effect while Dock is Fill.
            If xDisplayFill = True Then
                AxShockwaveFlash1.Dock = DockStyle.Fill
            Else
                AxShockwaveFlash1.Dock = DockStyle.None
                ' The fixed size comes from the panel width and height fields, and the control is
                ' pinned to the top-left corner. For example, a width of 800 and a height of 600
                ' give an 800 by 600 movie area at (0, 0).
                AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
                AxShockwaveFlash1.Location = New Point(0, 0)
            End If

            ' A new connection is built from the application setting on every call.
            ' SqlDataAdapter.Fill opens a closed connection and closes it again when done, so no
            ' explicit Open is needed here.
            Dim conString As String = My.Settings.ixsaVexConnectionString
            Dim conn As SqlConnection = New SqlConnection(conString)
            ' SELECT * returns every column. Each column name read below must exist in the
            ' Campaign table, or Item throws and the outer catch stops the copying partway,
            ' leaving some fields holding the new campaign's values and the rest holding the
            ' previous one's.
            Dim xFindRecord As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim da As SqlDataAdapter = New SqlDataAdapter(xFindRecord, conn)
            ' Concatenating with an empty string turns xCampaignID into a String parameter value,
            ' and a Nothing ID becomes an empty string instead of a null. The value is sent as a
            ' parameter, not spliced into the SQL text.
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", "" & xCampaignID)
            Dim ds As DataSet = New DataSet
            ' Rows land in a table named daCampaignView inside the new DataSet, and every read
            ' below looks the table up by that name.
            da.Fill(ds, "daCampaignView")
            ' Only Rows(0) is read below, so when more than one row matches, the rest are ignored.
            Dim count As Integer = ds.Tables("daCampaignView").Rows.Count

            ' With no matching row, all the field copying and the Flash load are skipped. The
            ' fields keep the values from the previous call and the control keeps its current
            ' movie, yet EnterDisplayLog further down still runs with the old xCampaignName.
            If count > 0 Then
                ' Each block below follows the same rule: a database null becomes an empty string,
                ' and any other value is converted implicitly from Object to the field's type.
                ' This gives the path building and SetVariable calls later a value instead of
                ' DBNull.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = ds.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = ds.Tables("daCampaignView").Rows(0).Item("AdFileName2")
                End If
                ' The AdName column fills two fields, xCampaignName here and xAdName just below.
                ' xCampaignName is the one written to the display log at the end.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = ds.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = ds.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = ds.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = ds.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                ' This is the only column whose null gets a non-empty default. The fixed color
                ' string is assigned to the movie's BGColor below, so a null column still yields a
                ' usable background value.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) Then
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = ds.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Description")) Then
                    xDescription = ""
                Else
                    xDescription = ds.Tables("daCampaignView").Rows(0).Item("Description")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Description2")) Then
                    xDescription2 = ""
                Else
                    xDescription2 = ds.Tables("daCampaignView").Rows(0).Item("Description2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Description3")) Then
                    xDescription3 = ""
                Else
                    xDescription3 = ds.Tables("daCampaignView").Rows(0).Item("Description3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("BusinessName")) Then
                    xBusinessName = ""
                Else
                    xBusinessName = ds.Tables("daCampaignView").Rows(0).Item("BusinessName")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Add1")) Then
                    xAdd1 = ""
                Else
                    xAdd1 = ds.Tables("daCampaignView").Rows(0).Item("Add1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Add2")) Then
                    xAdd2 = ""
                Else
                    xAdd2 = ds.Tables("daCampaignView").Rows(0).Item("Add2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("City")) Then
                    xCity = ""
                Else
                    xCity = ds.Tables("daCampaignView").Rows(0).Item("City")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("State")) Then
                    xState = ""
                Else
                    xState = ds.Tables("daCampaignView").Rows(0).Item("State")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Zip")) Then
                    xZip = ""
                Else
                    xZip = ds.Tables("daCampaignView").Rows(0).Item("Zip")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Phone")) Then
                    xPhone = ""
                Else
                    xPhone = ds.Tables("daCampaignView").Rows(0).Item("Phone")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Fax")) Then
                    xFax = ""
                Else
                    xFax = ds.Tables("daCampaignView").Rows(0).Item("Fax")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Email")) Then
                    xEmail = ""
                Else
                    xEmail = ds.Tables("daCampaignView").Rows(0).Item("Email")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Website")) Then
                    xWebsite = ""
                Else
                    xWebsite = ds.Tables("daCampaignView").Rows(0).Item("Website")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Logo")) Then
                    xLogo = ""
                Else
                    xLogo = ds.Tables("daCampaignView").Rows(0).Item("Logo")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Graphic")) Then
                    xGraphic = ""
                Else
                    xGraphic = ds.Tables("daCampaignView").Rows(0).Item("Graphic")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("PageTitle")) Then
                    xPageTitle = ""
                Else
                    xPageTitle = ds.Tables("daCampaignView").Rows(0).Item("PageTitle")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc1")) Then
                    xDesc1 = ""
                Else
                    xDesc1 = ds.Tables("daCampaignView").Rows(0).Item("Desc1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc2")) Then
                    xDesc2 = ""
                Else
                    xDesc2 = ds.Tables("daCampaignView").Rows(0).Item("Desc2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc3")) Then
                    xDesc3 = ""
                Else
                    xDesc3 = ds.Tables("daCampaignView").Rows(0).Item("Desc3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc4")) Then
                    xDesc4 = ""
                Else
                    xDesc4 = ds.Tables("daCampaignView").Rows(0).Item("Desc4")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc5")) Then
                    xDesc5 = ""
                Else
                    xDesc5 = ds.Tables("daCampaignView").Rows(0).Item("Desc5")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc6")) Then
                    xDesc6 = ""
                Else
                    xDesc6 = ds.Tables("daCampaignView").Rows(0).Item("Desc6")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc7")) Then
                    xDesc7 = ""
                Else
                    xDesc7 = ds.Tables("daCampaignView").Rows(0).Item("Desc7")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc8")) Then
                    xDesc8 = ""
                Else
                    xDesc8 = ds.Tables("daCampaignView").Rows(0).Item("Desc8")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc9")) Then
                    xDesc9 = ""
                Else
                    xDesc9 = ds.Tables("daCampaignView").Rows(0).Item("Desc9")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Desc10")) Then
                    xDesc10 = ""
                Else
                    xDesc10 = ds.Tables("daCampaignView").Rows(0).Item("Desc10")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price1")) Then
                    xPrice1 = ""
                Else
                    xPrice1 = ds.Tables("daCampaignView").Rows(0).Item("Price1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price2")) Then
                    xPrice2 = ""
                Else
                    xPrice2 = ds.Tables("daCampaignView").Rows(0).Item("Price2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price3")) Then
                    xPrice3 = ""
                Else
                    xPrice3 = ds.Tables("daCampaignView").Rows(0).Item("Price3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price4")) Then
                    xPrice4 = ""
                Else
                    xPrice4 = ds.Tables("daCampaignView").Rows(0).Item("Price4")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price5")) Then
                    xPrice5 = ""
                Else
                    xPrice5 = ds.Tables("daCampaignView").Rows(0).Item("Price5")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price6")) Then
                    xPrice6 = ""
                Else
                    xPrice6 = ds.Tables("daCampaignView").Rows(0).Item("Price6")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price7")) Then
                    xPrice7 = ""
                Else
                    xPrice7 = ds.Tables("daCampaignView").Rows(0).Item("Price7")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price8")) Then
                    xPrice8 = ""
                Else
                    xPrice8 = ds.Tables("daCampaignView").Rows(0).Item("Price8")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price9")) Then
                    xPrice9 = ""
                Else
                    xPrice9 = ds.Tables("daCampaignView").Rows(0).Item("Price9")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Price10")) Then
                    xPrice10 = ""
                Else
                    xPrice10 = ds.Tables("daCampaignView").Rows(0).Item("Price10")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product1")) Then
                    xProduct1 = ""
                Else
                    xProduct1 = ds.Tables("daCampaignView").Rows(0).Item("Product1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product2")) Then
                    xProduct2 = ""
                Else
                    xProduct2 = ds.Tables("daCampaignView").Rows(0).Item("Product2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product3")) Then
                    xProduct3 = ""
                Else
                    xProduct3 = ds.Tables("daCampaignView").Rows(0).Item("Product3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product4")) Then
                    xProduct4 = ""
                Else
                    xProduct4 = ds.Tables("daCampaignView").Rows(0).Item("Product4")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product5")) Then
                    xProduct5 = ""
                Else
                    xProduct5 = ds.Tables("daCampaignView").Rows(0).Item("Product5")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product6")) Then
                    xProduct6 = ""
                Else
                    xProduct6 = ds.Tables("daCampaignView").Rows(0).Item("Product6")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product7")) Then
                    xProduct7 = ""
                Else
                    xProduct7 = ds.Tables("daCampaignView").Rows(0).Item("Product7")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product8")) Then
                    xProduct8 = ""
                Else
                    xProduct8 = ds.Tables("daCampaignView").Rows(0).Item("Product8")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product9")) Then
                    xProduct9 = ""
                Else
                    xProduct9 = ds.Tables("daCampaignView").Rows(0).Item("Product9")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Product10")) Then
                    xProduct10 = ""
                Else
                    xProduct10 = ds.Tables("daCampaignView").Rows(0).Item("Product10")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image1")) Then
                    xImage1 = ""
                Else
                    xImage1 = ds.Tables("daCampaignView").Rows(0).Item("Image1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image2")) Then
                    xImage2 = ""
                Else
                    xImage2 = ds.Tables("daCampaignView").Rows(0).Item("Image2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image3")) Then
                    xImage3 = ""
                Else
                    xImage3 = ds.Tables("daCampaignView").Rows(0).Item("Image3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image4")) Then
                    xImage4 = ""
                Else
                    xImage4 = ds.Tables("daCampaignView").Rows(0).Item("Image4")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image5")) Then
                    xImage5 = ""
                Else
                    xImage5 = ds.Tables("daCampaignView").Rows(0).Item("Image5")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image6")) Then
                    xImage6 = ""
                Else
                    xImage6 = ds.Tables("daCampaignView").Rows(0).Item("Image6")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image7")) Then
                    xImage7 = ""
                Else
                    xImage7 = ds.Tables("daCampaignView").Rows(0).Item("Image7")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image8")) Then
                    xImage8 = ""
                Else
                    xImage8 = ds.Tables("daCampaignView").Rows(0).Item("Image8")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image9")) Then
                    xImage9 = ""
                Else
                    xImage9 = ds.Tables("daCampaignView").Rows(0).Item("Image9")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Image10")) Then
                    xImage10 = ""
                Else
                    xImage10 = ds.Tables("daCampaignView").Rows(0).Item("Image10")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0).Item("Audio1")) Then
                    xAudio1 = ""
                Else
                    xAudio1 = ds.Tables("daCampaignView").Rows(0).Item("Audio1")
                End If
                ' Every image-type field gets the Images folder prefix, even when it is empty. For
                ' example, with xMapPath "C:\Site" and xLogo "logo.png", the result is
                ' "C:\Site\Manager\Images\logo.png", while an empty xLogo becomes
                ' "C:\Site\Manager\Images\" with a trailing separator.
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
                ' Audio is prefixed only when the name is longer than three characters. For
                ' example, "a.mp3" (length 5) becomes "C:\Site\Manager\Audio\a.mp3", but an empty
                ' value (length 0) stays empty, so the movie gets an empty Audio1 and not a bare
                ' folder path.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1
                ' Inner handler, which covers only loading and playing the movie. If it fails, the
                ' failure is logged under its own tag and execution continues to EnterDisplayLog,
                ' so the display still counts as logged.
                Try
                    ' The movie file is looked up in the Flash folder under xMapPath. An empty
                    ' AdFileName gives just the folder path, which then reaches Movie unchanged.
                    Dim xAdFilePath As String = xMapPath & "\Manager\Flash\" & xAdFileName
                    ' The background is set before the new movie is assigned, and the current
                    ' movie is stopped, so the old content stops before the Movie source changes.
                    AxShockwaveFlash1.BGColor = xPanelA_BGColor
                    AxShockwaveFlash1.Stop()
                    ' Assigning Movie loads the new file. The SetVariable calls come after this
                    ' line, so they act on the movie loaded here and not on the one it replaces.
                    AxShockwaveFlash1.Movie = xAdFilePath
                    ' The first argument of each call is the variable name inside the movie, which
                    ' does not always match the column. Address gets Add1, Image gets the Graphic
                    ' path, and Description1 gets the Description column.
                    AxShockwaveFlash1.SetVariable("BusinessName", xBusinessName)
                    AxShockwaveFlash1.SetVariable("Email", xEmail)
                    AxShockwaveFlash1.SetVariable("Logo", xLogo)
                    AxShockwaveFlash1.SetVariable("Address", xAdd1)
                    AxShockwaveFlash1.SetVariable("Image", xGraphic)
                    AxShockwaveFlash1.SetVariable("City", xCity)
                    AxShockwaveFlash1.SetVariable("State", xState)
                    AxShockwaveFlash1.SetVariable("Zip", xZip)
                    AxShockwaveFlash1.SetVariable("Phone", xPhone)
                    AxShockwaveFlash1.SetVariable("Website", xWebsite)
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
                    ' The ten image variables receive the full paths built above, so each one
                    ' already includes the Images folder.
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
                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
                    ' Playback starts only after every variable has been set. An exception in any
                    ' earlier SetVariable call jumps to the catch, and Play is never reached for
                    ' this campaign.
                    AxShockwaveFlash1.Play()
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                    ' xFunctionName and xValue are shared fields, overwritten here just before the
                    ' status log call. The tag DSP2A_Template_1 marks a failure in the
                    ' load-and-play stage, as opposed to the outer tag below.
                    xFunctionName = "DSP2A_Template_1"
                    xValue = "Error: " + ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If

            ' Records the campaign name and xDuration. This runs on a successful load, after an
            ' inner load failure, and when no row matched. It does not run when the connection,
            ' query or field copying throws.
            EnterDisplayLog(xCampaignName, xDuration)

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' The tag DSP2A_Template_2 marks a failure anywhere in the outer block, such as a
            ' connection error, a missing column or a failed conversion. That failure also skips
            ' the display log entry above.
            xFunctionName = "DSP2A_Template_2"
            xValue = "Error: " + ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' These three calls run after the outer handler, so they follow success and both logged
        ' failures alike, in this order: ResetAdSpread first, then MoveNext, then FadeIn.
        ResetAdSpread()

        MoveNext()
        FadeIn()

    End Sub

End Class
