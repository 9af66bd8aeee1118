' Loads one Campaign row for the current xCampaignID and shows its third-panel content in the
' third embedded Flash player. ShowFlash3 first shows and sizes the player, then fills a DataSet
' with a parameterized query. It copies each column of the first row into form-level fields,
' turning DBNull into an empty string, or into "#000000" for the background colour. It then
' prefixes the image and audio names with folders under xMapPath, loads the movie, sets its
' variables and plays it. Failures are printed to the console and passed to Main.UpdateStatusLog,
' with a tag for the stage that failed.
Partial Public Class DemoDisplay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the form fields xDisplayFill, xDisplayPanelC_W, xDisplayPanelC_H, xCampaignID and
    ''' xMapPath, and writes many campaign fields that stay set after it returns. The outer Try
    ''' covers layout, query and column reads, and the inner Try covers player setup, so the log tag
    ''' shows which of the two stages threw.
    ''' </summary>
    Private Sub ShowFlash3()
        Try

            ' The player is made visible before any data is read, so if the query fails it stays
            ' shown with whatever movie it already had.
            AxShockwaveFlash3.Show()
            ' In fill mode the parent's layout sizes the player. Otherwise it gets a fixed panel
            ' size at the top-left corner, e.g. W=640 and H=480 give a 640x480 control at (0,0).
            If xDisplayFill = True Then
                AxShockwaveFlash3.Dock = DockStyle.Fill
            Else
                ' Docking has to be cleared first, because while the control is docked the
                ' parent's layout overrides any Size and Location set on it.
                AxShockwaveFlash3.Dock = DockStyle.None
                AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
                AxShockwaveFlash3.Location = New Point(0, 0)
            End If

            ' The connection is never opened explicitly; SqlDataAdapter.Fill opens a closed
            ' connection itself and closes it again when it is done.
            Dim sConnectionString As String = My.Settings.ixsaVexConnectionString
            Dim sqlConnection As New SqlClient.SqlConnection(sConnectionString)
            ' SELECT * means every column named by the Item lookups below must exist in Campaign.
            ' A missing column makes Item throw, which the outer Catch handles after some fields
            ' have already been overwritten.
            Dim strSql As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim CampaignDataAdapter As New SqlClient.SqlDataAdapter(strSql, sqlConnection)
            ' The ID goes in as a parameter, not spliced into the SQL text. CStr sends it as text,
            ' so the server converts it when comparing it with CampaignID.
            CampaignDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim CampaignDataSet As New DataSet
            ' The table name given here, "daCampaignView", is the key that every lookup below
            ' uses, so the two must stay identical.
            CampaignDataAdapter.Fill(CampaignDataSet, "daCampaignView")
            Dim nRecords As Integer = CampaignDataSet.Tables("daCampaignView").Rows.Count

            ' With zero rows nothing is assigned and the player is left alone, so the fields keep
            ' the values from the previous call. If the ID matches several rows, only Rows(0) is
            ' used.
            If nRecords > 0 Then

                ' Each block writes both branches on one line with colons inside a block If.
                ' DBNull becomes "", and any other value is assigned as it comes from the row.
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = "" : Else : xAdvertiserTitle = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                ' AdFileName3 is the movie file name, which is later joined to the Flash folder to
                ' build the Movie path.
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")) Then
                    xAdFileName3 = "" : Else : xAdFileName3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")
                End If
                ' The AdName column is read twice, once here into xCampaignName and again in the
                ' next block into xAdName, so both fields always hold the same value.
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = "" : Else : xCampaignName = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = "" : Else : xAdName = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")) Then
                    xMediaType3 = "" : Else : xMediaType3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = "" : Else : xTemplate = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = "" : Else : xLayout = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                ' This is the only column with a non-empty default. A null colour becomes
                ' "#000000", so BGColor below always receives a colour string.
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000" : Else : xPanelC_BGColor = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If
                ' Description3_1 to Description3_3 are later passed as the movie variables
                ' Description1 to Description3.
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Description3_1")) Then
                    xDescription3_1 = "" : Else : xDescription3_1 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Description3_1")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Description3_2")) Then
                    xDescription3_2 = "" : Else : xDescription3_2 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Description3_2")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Description3_3")) Then
                    xDescription3_3 = "" : Else : xDescription3_3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Description3_3")
                End If
                ' These contact fields are passed to the movie under names without the 3 suffix,
                ' e.g. BusinessName3 becomes BusinessName and Add3_1 becomes Address.
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("BusinessName3")) Then
                    xBusinessName3 = "" : Else : xBusinessName3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("BusinessName3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Add3_1")) Then
                    xAdd3_1 = "" : Else : xAdd3_1 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Add3_1")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Add3_2")) Then
                    xAdd3_2 = "" : Else : xAdd3_2 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Add3_2")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("City3")) Then
                    xCity3 = "" : Else : xCity3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("City3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("State3")) Then
                    xState3 = "" : Else : xState3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("State3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Zip3")) Then
                    xZip3 = "" : Else : xZip3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Zip3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Phone3")) Then
                    xPhone3 = "" : Else : xPhone3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Phone3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Fax3")) Then
                    xFax3 = "" : Else : xFax3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Fax3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Email3")) Then
                    xEmail3 = "" : Else : xEmail3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Email3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Website3")) Then
                    xWebsite3 = "" : Else : xWebsite3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Website3")
                End If
                ' Logo3 and Graphic3 stay as bare file names. The prefixed paths go into the
                ' separate fields xLogo and xGraphic.
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Logo3")) Then
                    xLogo3 = "" : Else : xLogo3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Logo3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Graphic3")) Then
                    xGraphic3 = "" : Else : xGraphic3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Graphic3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("PageTitle3")) Then
                    xPageTitle3 = "" : Else : xPageTitle3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("PageTitle3")
                End If
                ' The Desc, Price, Product and Image columns form ten parallel slots. Slot n is
                ' sent as DescN, PriceN, ProductN and ImageN, e.g. Price3_4 becomes Price4.
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_1")) Then
                    xDesc3_1 = "" : Else : xDesc3_1 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_1")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_2")) Then
                    xDesc3_2 = "" : Else : xDesc3_2 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_2")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_3")) Then
                    xDesc3_3 = "" : Else : xDesc3_3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_4")) Then
                    xDesc3_4 = "" : Else : xDesc3_4 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_4")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_5")) Then
                    xDesc3_5 = "" : Else : xDesc3_5 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_5")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_6")) Then
                    xDesc3_6 = "" : Else : xDesc3_6 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_6")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_7")) Then
                    xDesc3_7 = "" : Else : xDesc3_7 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_7")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_8")) Then
                    xDesc3_8 = "" : Else : xDesc3_8 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_8")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_9")) Then
                    xDesc3_9 = "" : Else : xDesc3_9 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_9")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_10")) Then
                    xDesc3_10 = "" : Else : xDesc3_10 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_10")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_1")) Then
                    xPrice3_1 = "" : Else : xPrice3_1 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_1")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_2")) Then
                    xPrice3_2 = "" : Else : xPrice3_2 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_2")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_3")) Then
                    xPrice3_3 = "" : Else : xPrice3_3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_4")) Then
                    xPrice3_4 = "" : Else : xPrice3_4 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_4")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_5")) Then
                    xPrice3_5 = "" : Else : xPrice3_5 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_5")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_6")) Then
                    xPrice3_6 = "" : Else : xPrice3_6 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_6")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_7")) Then
                    xPrice3_7 = "" : Else : xPrice3_7 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_7")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_8")) Then
                    xPrice3_8 = "" : Else : xPrice3_8 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_8")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_9")) Then
                    xPrice3_9 = "" : Else : xPrice3_9 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_9")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_10")) Then
                    xPrice3_10 = "" : Else : xPrice3_10 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Price3_10")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_1")) Then
                    xProduct3_1 = "" : Else : xProduct3_1 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_1")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_2")) Then
                    xProduct3_2 = "" : Else : xProduct3_2 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_2")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_3")) Then
                    xProduct3_3 = "" : Else : xProduct3_3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_4")) Then
                    xProduct3_4 = "" : Else : xProduct3_4 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_4")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_5")) Then
                    xProduct3_5 = "" : Else : xProduct3_5 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_5")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_6")) Then
                    xProduct3_6 = "" : Else : xProduct3_6 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_6")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_7")) Then
                    xProduct3_7 = "" : Else : xProduct3_7 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_7")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_8")) Then
                    xProduct3_8 = "" : Else : xProduct3_8 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_8")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_9")) Then
                    xProduct3_9 = "" : Else : xProduct3_9 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_9")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_10")) Then
                    xProduct3_10 = "" : Else : xProduct3_10 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Product3_10")
                End If
                ' The Image3_n fields hold bare names here and are overwritten with full paths
                ' further down.
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_1")) Then
                    xImage3_1 = "" : Else : xImage3_1 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_1")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_2")) Then
                    xImage3_2 = "" : Else : xImage3_2 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_2")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_3")) Then
                    xImage3_3 = "" : Else : xImage3_3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_3")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_4")) Then
                    xImage3_4 = "" : Else : xImage3_4 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_4")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_5")) Then
                    xImage3_5 = "" : Else : xImage3_5 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_5")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_6")) Then
                    xImage3_6 = "" : Else : xImage3_6 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_6")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_7")) Then
                    xImage3_7 = "" : Else : xImage3_7 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_7")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_8")) Then
                    xImage3_8 = "" : Else : xImage3_8 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_8")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_9")) Then
                    xImage3_9 = "" : Else : xImage3_9 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_9")
                End If
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_10")) Then
                    xImage3_10 = "" : Else : xImage3_10 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Image3_10")
                End If
                ' Audio3 is only turned into a path if it passes the length check below.
                If IsDBNull(CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")) Then
                    xAudio3 = "" : Else : xAudio3 = CampaignDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If

                'Update file path 
                xLogo = xMapPath & "\Manager\Images\" & xLogo3
                ' Paths are built by plain concatenation. With xMapPath "C:\App" and Graphic3
                ' "pic.jpg" the result is "C:\App\Manager\Images\pic.jpg". An empty name gives the
                ' bare folder "C:\App\Manager\Images\", so the player gets a folder path rather
                ' than an empty one.
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic3
                ' The image fields are overwritten in place. The prefix is not doubled on repeated
                ' calls only because each call re-reads the bare names from the row first.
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
                ' Only names longer than three characters get the audio folder. An empty value
                ' stays "" and the movie receives no path, e.g. "a.mp3" has length 5 and becomes a
                ' full path, while "abc" is passed unchanged.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

                ' Player errors are caught here, separately from query errors, so a bad movie path
                ' or a rejected variable is logged under its own tag.
                Try
                    ' The movie path is built from the AdFileName3 column under the Flash folder.
                    ' An empty column gives just the folder path.
                    Dim Template3 As String = xMapPath & "\Manager\Flash\" & xAdFileName3
                    ' The background colour is applied before the new movie is loaded, so it is in
                    ' place when the movie starts.
                    AxShockwaveFlash3.BGColor = xPanelC_BGColor
                    ' The running movie is stopped before Movie is replaced. The variables are set
                    ' only after Movie is assigned, so they reach the newly loaded movie and not
                    ' the previous one.
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = Template3
                    ' The first argument of each SetVariable is the variable name the movie reads.
                    ' Renaming one here breaks that binding without any error being raised.
                    AxShockwaveFlash3.SetVariable("BusinessName", xBusinessName3)
                    AxShockwaveFlash3.SetVariable("Email", xEmail3)
                    ' Logo and Image get the prefixed xLogo and xGraphic paths, not the bare
                    ' xLogo3 and xGraphic3 names.
                    AxShockwaveFlash3.SetVariable("Logo", xLogo)
                    AxShockwaveFlash3.SetVariable("Address", xAdd3_1)
                    AxShockwaveFlash3.SetVariable("Address2", xAdd3_2)
                    AxShockwaveFlash3.SetVariable("Image", xGraphic)
                    AxShockwaveFlash3.SetVariable("City", xCity3)
                    AxShockwaveFlash3.SetVariable("State", xState3)
                    AxShockwaveFlash3.SetVariable("Zip", xZip3)
                    AxShockwaveFlash3.SetVariable("Phone", xPhone3)
                    AxShockwaveFlash3.SetVariable("Website", xWebsite3)
                    ' The three Description fields and PageTitle are passed as read, with ""
                    ' wherever the column was null.
                    AxShockwaveFlash3.SetVariable("Description1", xDescription3_1)
                    AxShockwaveFlash3.SetVariable("Description2", xDescription3_2)
                    AxShockwaveFlash3.SetVariable("Description3", xDescription3_3)
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle3)
                    ' Desc1 to Desc10 take slot values 1 to 10 in order. The Price, Product and
                    ' Image groups below follow the same numbering, so the slots stay aligned.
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
                    ' Each ImageN is a full path, or just the images folder when that slot's
                    ' column was empty or null.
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
                    ' Audio1 is either "", a full audio path, or a name of three characters or
                    ' fewer left unprefixed.
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)
                    ' Play is called last, after every variable has been set on the loaded movie.
                    AxShockwaveFlash3.Play()

                Catch ex As Exception
                    ' If this Catch runs, the player may be partly configured: whatever was set
                    ' before the failing call stays, and Play has not run.
                    Console.WriteLine(ex.Message)
                    ' xFunctionName and xValue are form fields reused as the log arguments, so
                    ' each error overwrites them before Main.UpdateStatusLog is called.
                    xFunctionName = "Demo_Template3_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If

        Catch ex As Exception
            ' This Catch handles failures in layout, the connection, Fill and the column lookups.
            ' Fields already assigned from the row keep their new values.
            Console.WriteLine(ex.Message)
            ' The _2 tag marks failures outside player setup, as opposed to the _1 tag used by the
            ' inner Catch.
            xFunctionName = "Demo_Template3_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
