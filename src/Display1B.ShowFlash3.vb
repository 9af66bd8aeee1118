' Shows the third Flash ad panel of the display form. It makes the player visible, sizes it, loads
' one Campaign row by the form's current campaign ID, and copies that row's text, price, product,
' image and audio columns into form-level fields. Those fields are turned into file paths where
' needed and pushed into the Flash movie as named variables before playback starts. The method
' reads shared state set elsewhere on the form (xDisplayFill, the panel C width and height,
' xCampaignID and xMapPath), so these must be set before it runs. Query errors and player errors
' are caught separately and logged under two different tags.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data
Imports System.Management

Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads campaign data for panel C and starts its Flash movie. Its only results are the updated
    ''' form fields and the player state. No exception reaches the caller, because every failure
    ''' ends in one of the two catch blocks below.
    ''' </summary>
    Private Sub ShowFlash3()
        Try
            ' The player is made visible before any data is read. If the query fails or finds no
            ' row, it stays shown with whatever movie and settings it had from an earlier call.
            AxShockwaveFlash3.Show()

            'Flash Cast Fill Boolean 
            If xDisplayFill = True Then
                ' Fill mode stretches the player over its whole parent container and ignores the
                ' campaign's panel size.
                AxShockwaveFlash3.Dock = DockStyle.Fill
            Else
                ' Docking is cleared first so that the explicit size and location below take
                ' effect; a docked control has its bounds set by the layout instead.
                AxShockwaveFlash3.Dock = DockStyle.None
                ' The width and height come from the panel C form fields. If either is zero, the
                ' player gets zero size in that direction and shows nothing.
                AxShockwaveFlash3.Size = New System.Drawing.Size(xDisplayPanelC_W, xDisplayPanelC_H)  'Set the size to the panel size from the campaign data
                ' Pins the player to the top-left corner of its container.
                AxShockwaveFlash3.Location = New System.Drawing.Point(0, 0)
            End If

            'Connect to Database
            Dim xConnectionString As String = My.Settings.ixsaVexConnectionString
            ' The connection is not opened here. SqlDataAdapter.Fill opens a closed connection for
            ' the query and closes it again afterwards.
            Dim xConnection As New SqlConnection(xConnectionString)

            ' SELECT * returns every column, and each column read below must exist in the Campaign
            ' table. A missing column makes Item throw, and the outer catch then logs the error.
            Dim xCommand As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim xDataAdapter As New SqlDataAdapter(xCommand, xConnection)
            ' CStr turns the ID into text. The two-argument If puts in an empty string only when
            ' that conversion yields Nothing, so the parameter always has a value. Because the ID
            ' travels as a parameter, it is never joined into the SQL text.
            xDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", If(CStr(xCampaignID), ""))
            Dim xDataSet As New DataSet
            ' Results go into a table named daCampaignView inside a new DataSet. Each call
            ' therefore starts from an empty result set instead of adding rows to an earlier one.
            xDataAdapter.Fill(xDataSet, "daCampaignView")
            ' Only the first row is read below. If several rows share the ID, the others are
            ' ignored.
            Dim xCount As Integer = xDataSet.Tables("daCampaignView").Rows.Count

            ' With zero rows the whole block is skipped: no field changes, no path is built, the
            ' player is not reloaded and nothing is logged.
            If xCount > 0 Then

                ' Every column gets this same guard. A database NULL arrives as DBNull.Value and
                ' is replaced by a default, so the fields hold text for the path building and
                ' SetVariable calls later. Columns are read one at a time. If a column is absent,
                ' Item throws partway through: fields earlier in the list then hold the new
                ' campaign's values, later ones keep their old values, and the outer catch logs
                ' the error.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = xDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                ' AdFileName3 is the movie file name joined to the Flash folder further down. An
                ' empty value leaves the movie path pointing at the folder itself.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")) Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = xDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")
                End If

                ' The AdName column is read here and again in the next block, so xCampaignName and
                ' xAdName end up with the same value.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = xDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = xDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                ' MediaType3, Template and Layout, like AdvertiserTitle above, are stored in form
                ' fields, but this method does not pass them to the player.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")) Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = xDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = xDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = xDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' Unlike the other columns, a NULL background color falls back to "#000000"
                ' instead of an empty string. The BGColor assignment below therefore always gets a
                ' color string.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = xDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If

                ' Description3_1 to Description3_3 go to the movie as Description1 to
                ' Description3. They are separate from the Desc3_n columns read further down.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Description3_1")) Then
                    xDescription3_1 = ""
                Else
                    xDescription3_1 = xDataSet.Tables("daCampaignView").Rows(0).Item("Description3_1")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Description3_2")) Then
                    xDescription3_2 = ""
                Else
                    xDescription3_2 = xDataSet.Tables("daCampaignView").Rows(0).Item("Description3_2")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Description3_3")) Then
                    xDescription3_3 = ""
                Else
                    xDescription3_3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Description3_3")
                End If

                ' The contact columns (business name, two address lines, city, state, zip, phone,
                ' email and website) each map to one Flash variable below. Fax3 is also read but
                ' is not sent.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("BusinessName3")) Then
                    xBusinessName3 = ""
                Else
                    xBusinessName3 = xDataSet.Tables("daCampaignView").Rows(0).Item("BusinessName3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Add3_1")) Then
                    xAdd3_1 = ""
                Else
                    xAdd3_1 = xDataSet.Tables("daCampaignView").Rows(0).Item("Add3_1")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Add3_2")) Then
                    xAdd3_2 = ""
                Else
                    xAdd3_2 = xDataSet.Tables("daCampaignView").Rows(0).Item("Add3_2")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("City3")) Then
                    xCity3 = ""
                Else
                    xCity3 = xDataSet.Tables("daCampaignView").Rows(0).Item("City3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("State3")) Then
                    xState3 = ""
                Else
                    xState3 = xDataSet.Tables("daCampaignView").Rows(0).Item("State3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Zip3")) Then
                    xZip3 = ""
                Else
                    xZip3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Zip3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Phone3")) Then
                    xPhone3 = ""
                Else
                    xPhone3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Phone3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Fax3")) Then
                    xFax3 = ""
                Else
                    xFax3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Fax3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Email3")) Then
                    xEmail3 = ""
                Else
                    xEmail3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Email3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Website3")) Then
                    xWebsite3 = ""
                Else
                    xWebsite3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Website3")
                End If

                ' Logo3 and Graphic3 hold bare file names. Their full paths are built separately
                ' into xLogo and xGraphic, so these two fields keep the raw names.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Logo3")) Then
                    xLogo3 = ""
                Else
                    xLogo3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Logo3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Graphic3")) Then
                    xGraphic3 = ""
                Else
                    xGraphic3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Graphic3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("PageTitle3")) Then
                    xPageTitle3 = ""
                Else
                    xPageTitle3 = xDataSet.Tables("daCampaignView").Rows(0).Item("PageTitle3")
                End If

                ' The Desc, Price, Product and Image groups each have ten columns, numbered 1 to
                ' 10. Column suffix 3_n is sent to the movie as DescN, PriceN, ProductN or ImageN.
                ' Changing a group's count means editing the reads, the image path step and the
                ' SetVariable list together.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_1")) Then
                    xDesc3_1 = ""
                Else
                    xDesc3_1 = xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_1")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_2")) Then
                    xDesc3_2 = ""
                Else
                    xDesc3_2 = xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_2")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_3")) Then
                    xDesc3_3 = ""
                Else
                    xDesc3_3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_4")) Then
                    xDesc3_4 = ""
                Else
                    xDesc3_4 = xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_4")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_5")) Then
                    xDesc3_5 = ""
                Else
                    xDesc3_5 = xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_5")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_6")) Then
                    xDesc3_6 = ""
                Else
                    xDesc3_6 = xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_6")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_7")) Then
                    xDesc3_7 = ""
                Else
                    xDesc3_7 = xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_7")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_8")) Then
                    xDesc3_8 = ""
                Else
                    xDesc3_8 = xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_8")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_9")) Then
                    xDesc3_9 = ""
                Else
                    xDesc3_9 = xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_9")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_10")) Then
                    xDesc3_10 = ""
                Else
                    xDesc3_10 = xDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_10")
                End If

                ' Prices are stored and sent as they come from the column; no numeric formatting
                ' is applied here.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_1")) Then
                    xPrice3_1 = ""
                Else
                    xPrice3_1 = xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_1")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_2")) Then
                    xPrice3_2 = ""
                Else
                    xPrice3_2 = xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_2")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_3")) Then
                    xPrice3_3 = ""
                Else
                    xPrice3_3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_4")) Then
                    xPrice3_4 = ""
                Else
                    xPrice3_4 = xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_4")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_5")) Then
                    xPrice3_5 = ""
                Else
                    xPrice3_5 = xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_5")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_6")) Then
                    xPrice3_6 = ""
                Else
                    xPrice3_6 = xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_6")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_7")) Then
                    xPrice3_7 = ""
                Else
                    xPrice3_7 = xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_7")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_8")) Then
                    xPrice3_8 = ""
                Else
                    xPrice3_8 = xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_8")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_9")) Then
                    xPrice3_9 = ""
                Else
                    xPrice3_9 = xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_9")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_10")) Then
                    xPrice3_10 = ""
                Else
                    xPrice3_10 = xDataSet.Tables("daCampaignView").Rows(0).Item("Price3_10")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_1")) Then
                    xProduct3_1 = ""
                Else
                    xProduct3_1 = xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_1")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_2")) Then
                    xProduct3_2 = ""
                Else
                    xProduct3_2 = xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_2")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_3")) Then
                    xProduct3_3 = ""
                Else
                    xProduct3_3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_4")) Then
                    xProduct3_4 = ""
                Else
                    xProduct3_4 = xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_4")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_5")) Then
                    xProduct3_5 = ""
                Else
                    xProduct3_5 = xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_5")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_6")) Then
                    xProduct3_6 = ""
                Else
                    xProduct3_6 = xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_6")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_7")) Then
                    xProduct3_7 = ""
                Else
                    xProduct3_7 = xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_7")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_8")) Then
                    xProduct3_8 = ""
                Else
                    xProduct3_8 = xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_8")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_9")) Then
                    xProduct3_9 = ""
                Else
                    xProduct3_9 = xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_9")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_10")) Then
                    xProduct3_10 = ""
                Else
                    xProduct3_10 = xDataSet.Tables("daCampaignView").Rows(0).Item("Product3_10")
                End If

                ' The image columns hold file names only. Further down, these fields are
                ' overwritten with full paths.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_1")) Then
                    xImage3_1 = ""
                Else
                    xImage3_1 = xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_1")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_2")) Then
                    xImage3_2 = ""
                Else
                    xImage3_2 = xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_2")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_3")) Then
                    xImage3_3 = ""
                Else
                    xImage3_3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_3")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_4")) Then
                    xImage3_4 = ""
                Else
                    xImage3_4 = xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_4")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_5")) Then
                    xImage3_5 = ""
                Else
                    xImage3_5 = xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_5")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_6")) Then
                    xImage3_6 = ""
                Else
                    xImage3_6 = xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_6")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_7")) Then
                    xImage3_7 = ""
                Else
                    xImage3_7 = xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_7")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_8")) Then
                    xImage3_8 = ""
                Else
                    xImage3_8 = xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_8")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_9")) Then
                    xImage3_9 = ""
                Else
                    xImage3_9 = xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_9")
                End If

                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_10")) Then
                    xImage3_10 = ""
                Else
                    xImage3_10 = xDataSet.Tables("daCampaignView").Rows(0).Item("Image3_10")
                End If

                ' A NULL Audio3 becomes an empty string, and the length test further down leaves
                ' it without a folder prefix.
                If IsDBNull(xDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = xDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If


                'create the path to the files for this ad
                xLogo = xMapPath & "\Manager\Images\" & xLogo3
                ' The logo and graphic paths go into xLogo and xGraphic. For example, with
                ' xMapPath "C:\Ads" and a logo named "logo.png", the result is
                ' "C:\Ads\Manager\Images\logo.png". An empty name still gets the prefix, giving
                ' "C:\Ads\Manager\Images\".
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic3

                ' Unlike the logo and graphic, the image fields are overwritten in place with
                ' their full paths. This is correct across repeated calls only because the fields
                ' were just refilled from the database. Running these lines without that refill
                ' would prefix a path that already has the prefix.
                xImage3_1 = xMapPath & "\Manager\Images\" & xImage3_1
                xImage3_2 = xMapPath & "\Manager\Images\" & xImage3_2
                xImage3_3 = xMapPath & "\Manager\Images\" & xImage3_3
                xImage3_4 = xMapPath & "\Manager\Images\" & xImage3_4
                xImage3_5 = xMapPath & "\Manager\Images\" & xImage3_5
                xImage3_6 = xMapPath & "\Manager\Images\" & xImage3_6
                xImage3_7 = xMapPath & "\Manager\Images\" & xImage3_7
                xImage3_8 = xMapPath & "\Manager\Images\" & xImage3_8
                xImage3_9 = xMapPath & "\Manager\Images\" & xImage3_9
                xImage3_10 = xMapPath & "\Manager\Images\" & xImage3_10

                ' Audio gets a path only when its value is longer than three characters.
                ' "intro.mp3" (9 characters) becomes "C:\Ads\Manager\Audio\intro.mp3". An empty
                ' value stays empty, so the movie receives an empty Audio1 instead of a bare
                ' folder path.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

                ' This inner Try keeps player failures apart from data failures. An error here is
                ' logged with its own tag and does not reach the outer catch, so the fields loaded
                ' above keep their new values.
                Try

                    ' Built from the same base folder as the images, but under Manager\Flash.
                    Dim xFlashFilePath As String = xMapPath & "\Manager\Flash\" & xAdFileName3

                    ' The background color is applied before the new movie is loaded.
                    AxShockwaveFlash3.BGColor = xPanelC_BGColor
                    ' Stopping first halts whatever the player was showing before the new file is
                    ' assigned.
                    AxShockwaveFlash3.Stop()
                    ' Assigning Movie loads the file. The SetVariable calls that follow are meant
                    ' for this new movie, so they must come after this line.
                    AxShockwaveFlash3.Movie = xFlashFilePath
                    ' The variable names are fixed text and do not follow the field names. For
                    ' example, Address2 carries xAdd3_2, and Email and Phone carry the panel 3
                    ' fields.
                    AxShockwaveFlash3.SetVariable("BusinessName", xBusinessName3)
                    AxShockwaveFlash3.SetVariable("Email", xEmail3)
                    ' Logo receives the full path built above, not the bare Logo3 name.
                    AxShockwaveFlash3.SetVariable("Logo", xLogo)
                    AxShockwaveFlash3.SetVariable("Address", xAdd3_1)
                    AxShockwaveFlash3.SetVariable("Address2", xAdd3_2)
                    ' Image carries the graphic path. The numbered variables Image1 to Image10
                    ' further down carry the ten image paths.
                    AxShockwaveFlash3.SetVariable("Image", xGraphic)
                    AxShockwaveFlash3.SetVariable("City", xCity3)
                    AxShockwaveFlash3.SetVariable("State", xState3)
                    AxShockwaveFlash3.SetVariable("Zip", xZip3)
                    AxShockwaveFlash3.SetVariable("Phone", xPhone3)
                    AxShockwaveFlash3.SetVariable("Website", xWebsite3)
                    ' The three Description variables take the Description3_n columns, not the
                    ' Desc3_n columns sent next.
                    AxShockwaveFlash3.SetVariable("Description1", xDescription3_1)
                    AxShockwaveFlash3.SetVariable("Description2", xDescription3_2)
                    AxShockwaveFlash3.SetVariable("Description3", xDescription3_3)
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle3)
                    AxShockwaveFlash3.SetVariable("Desc1", xDesc3_1)
                    AxShockwaveFlash3.SetVariable("Desc2", xDesc3_2)
                    AxShockwaveFlash3.SetVariable("Desc3", xDesc3_3)
                    AxShockwaveFlash3.SetVariable("Desc4", xDesc3_4)
                    AxShockwaveFlash3.SetVariable("Desc5", xDesc3_5)
                    AxShockwaveFlash3.SetVariable("Desc6", xDesc3_6)
                    AxShockwaveFlash3.SetVariable("Desc7", xDesc3_7)
                    AxShockwaveFlash3.SetVariable("Desc8", xDesc3_8)
                    AxShockwaveFlash3.SetVariable("Desc9", xDesc3_9)
                    AxShockwaveFlash3.SetVariable("Desc10", xDesc3_10)
                    ' Price1 to Price10 pair by number with the Product variables sent next.
                    AxShockwaveFlash3.SetVariable("Price1", xPrice3_1)
                    AxShockwaveFlash3.SetVariable("Price2", xPrice3_2)
                    AxShockwaveFlash3.SetVariable("Price3", xPrice3_3)
                    AxShockwaveFlash3.SetVariable("Price4", xPrice3_4)
                    AxShockwaveFlash3.SetVariable("Price5", xPrice3_5)
                    AxShockwaveFlash3.SetVariable("Price6", xPrice3_6)
                    AxShockwaveFlash3.SetVariable("Price7", xPrice3_7)
                    AxShockwaveFlash3.SetVariable("Price8", xPrice3_8)
                    AxShockwaveFlash3.SetVariable("Price9", xPrice3_9)
                    AxShockwaveFlash3.SetVariable("Price10", xPrice3_10)
                    AxShockwaveFlash3.SetVariable("Product1", xProduct3_1)
                    AxShockwaveFlash3.SetVariable("Product2", xProduct3_2)
                    AxShockwaveFlash3.SetVariable("Product3", xProduct3_3)
                    AxShockwaveFlash3.SetVariable("Product4", xProduct3_4)
                    AxShockwaveFlash3.SetVariable("Product5", xProduct3_5)
                    AxShockwaveFlash3.SetVariable("Product6", xProduct3_6)
                    AxShockwaveFlash3.SetVariable("Product7", xProduct3_7)
                    AxShockwaveFlash3.SetVariable("Product8", xProduct3_8)
                    AxShockwaveFlash3.SetVariable("Product9", xProduct3_9)
                    AxShockwaveFlash3.SetVariable("Product10", xProduct3_10)
                    ' Each ImageN gets a full path. An empty image name arrives as the bare Images
                    ' folder path.
                    AxShockwaveFlash3.SetVariable("Image1", xImage3_1)
                    AxShockwaveFlash3.SetVariable("Image2", xImage3_2)
                    AxShockwaveFlash3.SetVariable("Image3", xImage3_3)
                    AxShockwaveFlash3.SetVariable("Image4", xImage3_4)
                    AxShockwaveFlash3.SetVariable("Image5", xImage3_5)
                    AxShockwaveFlash3.SetVariable("Image6", xImage3_6)
                    AxShockwaveFlash3.SetVariable("Image7", xImage3_7)
                    AxShockwaveFlash3.SetVariable("Image8", xImage3_8)
                    AxShockwaveFlash3.SetVariable("Image9", xImage3_9)
                    AxShockwaveFlash3.SetVariable("Image10", xImage3_10)
                    ' Audio1 gets either the full audio path or the unchanged short value from the
                    ' length test above.
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)
                    ' Playback starts only after every variable has been set on the loaded movie.
                    AxShockwaveFlash3.Play()

                Catch ex As Exception
                    ' The message also goes to the console before it is logged.
                    System.Console.WriteLine(ex.Message)
                    ' The tag DSP1B_Template3_1 marks failures while setting up or starting the
                    ' player. xFunctionName and xValue are form-level fields, so their previous
                    ' contents are overwritten here.
                    xFunctionName = "DSP1B_Template3_1"
                    xValue = "Error: " & ex.Message
                    ' The status log receives the tag and the prefixed message.
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try

            End If

        Catch ex As Exception
            System.Console.WriteLine(ex.Message)
            ' The tag DSP1B_Template3_2 marks failures outside the player block: showing or sizing
            ' the control, connecting, running the query or reading a column.
            xFunctionName = "DSP1B_Template3_2"
            xValue = "Error: " & ex.Message
            ' Logged the same way as the inner catch, so the two cases differ only by their tag.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
