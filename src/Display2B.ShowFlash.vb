Imports System.Data.SqlClient

Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one campaign row by xCampaignID and copies its columns into the x fields, defaulting
    ''' nulls. It turns the image and audio names into full paths, hands everything to the Flash
    ''' movie and plays it. It then logs the showing and always moves on to the next ad.
    ''' </summary>
    Private Sub ShowFlash()
        ' ShowPanel calls this method only for the key "Template1", meaning AdType "Template" in
        ' panel 1. ShowPanel walks the panels from the highest number down, so this runs after
        ' panels 2 to 4 have been started. An exception anywhere in this block jumps to the outer
        ' Catch, which skips EnterDisplayLog, but ResetAdSpread, MoveNext and FadeIn at the end
        ' still run.
        Try
            ' Showing comes before sizing and loading, so the control stays visible for the rest
            ' of the method whatever happens below, including when no row is found.
            AxShockwaveFlash1.Show()

            ' In fill mode the control tracks the form's size. Otherwise it is pinned to the
            ' top-left corner at the configured panel width and height.
            If xDisplayFill = True Then
                ' xDisplayFill is True only when LayoutPanels in ShowDisplay returned a single
                ' panel (xShowPanels = 1). In that case the control takes its whole container and
                ' the panel A width and height captured in ShowDisplay are not used.
                AxShockwaveFlash1.Dock = Windows.Forms.DockStyle.Fill
            Else
                ' Dock has to go back to None first. While a control is docked, its container sets
                ' its bounds and would replace the Size and Location assigned next. This also
                ' undoes a Fill left from an earlier single-panel item, since the same control is
                ' reused from item to item.
                AxShockwaveFlash1.Dock = Windows.Forms.DockStyle.None
                ' These are DisplayPanelA's width and height as read in ShowDisplay right after
                ' LayoutPanels. A panel A laid out at 960 by 540 gives the movie a 960 by 540
                ' area.
                AxShockwaveFlash1.Size = New Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
                ' Location is relative to the control's parent, so (0, 0) is the parent's top-left
                ' corner, not the screen's.
                AxShockwaveFlash1.Location = New Drawing.Point(0, 0)
            End If

            ' A new connection object is built on every call, so nothing from one item's query is
            ' carried into the next.
            Dim cn As SqlConnection
            Dim cnString As String
            ' The connection string is read from the application settings on each call. A
            ' malformed or unreachable connection makes the constructor or Fill throw, which lands
            ' in the outer Catch.
            cnString = My.Settings.ixsaVexConnectionString
            cn = New SqlConnection(cnString)

            ' The adapter, dataset and count are all local, so each call works only on the row
            ' fetched by its own query.
            Dim myAdapter As SqlDataAdapter
            Dim myDataset As DataSet
            Dim mySQL As String
            Dim intCount As Integer
            ' SELECT * brings back every Campaign column, and each column read by name below must
            ' be among them. A DataRow lookup of a missing column name throws and sends control to
            ' the outer Catch partway through the copying. The fields before it are then updated
            ' and the rest keep the previous item's values.
            mySQL = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            ' The adapter opens the closed connection for Fill and closes it again afterwards, so
            ' no explicit Open or Close is needed.
            myAdapter = New SqlDataAdapter(mySQL, cn)
            ' AddWithValue types the parameter from the .NET value, and CStr makes that a String,
            ' so the ID is sent as text and the server converts it when comparing it with
            ' CampaignID. Because a parameter is used, the statement text in mySQL never changes
            ' with the ID.
            myAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            ' A new DataSet per call means the table filled next holds only this query's rows,
            ' never rows left from an earlier item.
            myDataset = New DataSet
            ' The table name given here is the key every lookup below uses, so it must stay
            ' identical in all of them.
            myAdapter.Fill(myDataset, "daCampaignView")

            ' Only row 0 is read below. If more than one row matched the CampaignID, the extra
            ' rows are ignored.
            intCount = myDataset.Tables("daCampaignView").Rows.Count

            ' With no matching row, none of the x fields are assigned and no movie is loaded. The
            ' control keeps showing whatever it last played.
            If intCount > 0 Then
                ' Each column follows the same rule: a DBNull becomes "" so the assignment cannot
                ' fail on a null. Any other value is converted implicitly to the field's type.
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    ' The Item value is an Object, so this assignment relies on Visual Basic's
                    ' implicit conversion. A value that cannot convert to the field's type throws
                    ' here and ends the copying in the outer Catch.
                    xAdvertiserTitle = myDataset.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    ' xAdFileName is the movie's file name. It is joined to the Flash folder
                    ' further down to form xMovieFile.
                    xAdFileName = myDataset.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = myDataset.Tables("daCampaignView").Rows(0).Item("AdFileName2")
                End If
                ' AdName fills both xCampaignName and xAdName. xCampaignName is the value written
                ' to the display log.
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    ' ShowDisplay passed xCampaignName to ReadItem before this method ran. This
                    ' assignment sets it again from this query's row, and whatever it holds when
                    ' EnterDisplayLog runs is what gets logged.
                    xCampaignName = ""
                Else
                    xCampaignName = myDataset.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                ' The same AdName cell is tested and read a second time for xAdName, so after a
                ' found row both fields hold the same text.
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = myDataset.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = myDataset.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = myDataset.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                ' xLayout is among the fields ShowDisplay handed to ReadItem and LayoutPanels. The
                ' panels were already laid out before this line, and nothing in this method lays
                ' them out again, so the new value does not change the current layout.
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = myDataset.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) Then
                    ' PanelA_BGColor is the only column with a non-empty fallback. A null colour
                    ' becomes black "#000000", so BGColor below is never given an empty string
                    ' from a null.
                    xPanelA_BGColor = "#000000"
                Else
                    ' The colour string goes to the control's BGColor unchanged, so a stored value
                    ' has to be in a form the control accepts, as the "#000000" fallback is.
                    xPanelA_BGColor = myDataset.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Description")) Then
                    xDescription = ""
                Else
                    xDescription = myDataset.Tables("daCampaignView").Rows(0).Item("Description")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Description2")) Then
                    xDescription2 = ""
                Else
                    xDescription2 = myDataset.Tables("daCampaignView").Rows(0).Item("Description2")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Description3")) Then
                    xDescription3 = ""
                Else
                    xDescription3 = myDataset.Tables("daCampaignView").Rows(0).Item("Description3")
                End If
                ' Apart from the path prefixing of Logo, Graphic, the images and the audio below,
                ' every text column handed to the movie is passed exactly as read here.
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("BusinessName")) Then
                    xBusinessName = ""
                Else
                    xBusinessName = myDataset.Tables("daCampaignView").Rows(0).Item("BusinessName")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Add1")) Then
                    xAdd1 = ""
                Else
                    xAdd1 = myDataset.Tables("daCampaignView").Rows(0).Item("Add1")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Add2")) Then
                    xAdd2 = ""
                Else
                    xAdd2 = myDataset.Tables("daCampaignView").Rows(0).Item("Add2")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("City")) Then
                    xCity = ""
                Else
                    xCity = myDataset.Tables("daCampaignView").Rows(0).Item("City")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("State")) Then
                    xState = ""
                Else
                    xState = myDataset.Tables("daCampaignView").Rows(0).Item("State")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Zip")) Then
                    xZip = ""
                Else
                    xZip = myDataset.Tables("daCampaignView").Rows(0).Item("Zip")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Phone")) Then
                    xPhone = ""
                Else
                    xPhone = myDataset.Tables("daCampaignView").Rows(0).Item("Phone")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Fax")) Then
                    xFax = ""
                Else
                    xFax = myDataset.Tables("daCampaignView").Rows(0).Item("Fax")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Email")) Then
                    xEmail = ""
                Else
                    xEmail = myDataset.Tables("daCampaignView").Rows(0).Item("Email")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Website")) Then
                    xWebsite = ""
                Else
                    xWebsite = myDataset.Tables("daCampaignView").Rows(0).Item("Website")
                End If
                ' Logo and Graphic are stored as bare file names. They become paths under
                ' Manager\Images only after all columns have been read.
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Logo")) Then
                    xLogo = ""
                Else
                    xLogo = myDataset.Tables("daCampaignView").Rows(0).Item("Logo")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Graphic")) Then
                    xGraphic = ""
                Else
                    xGraphic = myDataset.Tables("daCampaignView").Rows(0).Item("Graphic")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("PageTitle")) Then
                    xPageTitle = ""
                Else
                    xPageTitle = myDataset.Tables("daCampaignView").Rows(0).Item("PageTitle")
                End If
                ' Desc1 to Desc10, Price1 to Price10 and Product1 to Product10 are three sets of
                ' ten numbered slots. Each is passed to the movie under its own column name, and a
                ' null slot reaches the movie as an empty string.
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Desc1")) Then
                    xDesc1 = ""
                Else
                    xDesc1 = myDataset.Tables("daCampaignView").Rows(0).Item("Desc1")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Desc2")) Then
                    xDesc2 = ""
                Else
                    xDesc2 = myDataset.Tables("daCampaignView").Rows(0).Item("Desc2")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Desc3")) Then
                    xDesc3 = ""
                Else
                    xDesc3 = myDataset.Tables("daCampaignView").Rows(0).Item("Desc3")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Desc4")) Then
                    xDesc4 = ""
                Else
                    xDesc4 = myDataset.Tables("daCampaignView").Rows(0).Item("Desc4")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Desc5")) Then
                    xDesc5 = ""
                Else
                    xDesc5 = myDataset.Tables("daCampaignView").Rows(0).Item("Desc5")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Desc6")) Then
                    xDesc6 = ""
                Else
                    xDesc6 = myDataset.Tables("daCampaignView").Rows(0).Item("Desc6")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Desc7")) Then
                    xDesc7 = ""
                Else
                    xDesc7 = myDataset.Tables("daCampaignView").Rows(0).Item("Desc7")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Desc8")) Then
                    xDesc8 = ""
                Else
                    xDesc8 = myDataset.Tables("daCampaignView").Rows(0).Item("Desc8")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Desc9")) Then
                    xDesc9 = ""
                Else
                    xDesc9 = myDataset.Tables("daCampaignView").Rows(0).Item("Desc9")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Desc10")) Then
                    xDesc10 = ""
                Else
                    xDesc10 = myDataset.Tables("daCampaignView").Rows(0).Item("Desc10")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Price1")) Then
                    xPrice1 = ""
                Else
                    xPrice1 = myDataset.Tables("daCampaignView").Rows(0).Item("Price1")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Price2")) Then
                    xPrice2 = ""
                Else
                    xPrice2 = myDataset.Tables("daCampaignView").Rows(0).Item("Price2")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Price3")) Then
                    xPrice3 = ""
                Else
                    xPrice3 = myDataset.Tables("daCampaignView").Rows(0).Item("Price3")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Price4")) Then
                    xPrice4 = ""
                Else
                    xPrice4 = myDataset.Tables("daCampaignView").Rows(0).Item("Price4")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Price5")) Then
                    xPrice5 = ""
                Else
                    xPrice5 = myDataset.Tables("daCampaignView").Rows(0).Item("Price5")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Price6")) Then
                    xPrice6 = ""
                Else
                    xPrice6 = myDataset.Tables("daCampaignView").Rows(0).Item("Price6")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Price7")) Then
                    xPrice7 = ""
                Else
                    xPrice7 = myDataset.Tables("daCampaignView").Rows(0).Item("Price7")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Price8")) Then
                    xPrice8 = ""
                Else
                    xPrice8 = myDataset.Tables("daCampaignView").Rows(0).Item("Price8")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Price9")) Then
                    xPrice9 = ""
                Else
                    xPrice9 = myDataset.Tables("daCampaignView").Rows(0).Item("Price9")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Price10")) Then
                    xPrice10 = ""
                Else
                    xPrice10 = myDataset.Tables("daCampaignView").Rows(0).Item("Price10")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Product1")) Then
                    xProduct1 = ""
                Else
                    xProduct1 = myDataset.Tables("daCampaignView").Rows(0).Item("Product1")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Product2")) Then
                    xProduct2 = ""
                Else
                    xProduct2 = myDataset.Tables("daCampaignView").Rows(0).Item("Product2")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Product3")) Then
                    xProduct3 = ""
                Else
                    xProduct3 = myDataset.Tables("daCampaignView").Rows(0).Item("Product3")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Product4")) Then
                    xProduct4 = ""
                Else
                    xProduct4 = myDataset.Tables("daCampaignView").Rows(0).Item("Product4")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Product5")) Then
                    xProduct5 = ""
                Else
                    xProduct5 = myDataset.Tables("daCampaignView").Rows(0).Item("Product5")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Product6")) Then
                    xProduct6 = ""
                Else
                    xProduct6 = myDataset.Tables("daCampaignView").Rows(0).Item("Product6")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Product7")) Then
                    xProduct7 = ""
                Else
                    xProduct7 = myDataset.Tables("daCampaignView").Rows(0).Item("Product7")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Product8")) Then
                    xProduct8 = ""
                Else
                    xProduct8 = myDataset.Tables("daCampaignView").Rows(0).Item("Product8")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Product9")) Then
                    xProduct9 = ""
                Else
                    xProduct9 = myDataset.Tables("daCampaignView").Rows(0).Item("Product9")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Product10")) Then
                    xProduct10 = ""
                Else
                    xProduct10 = myDataset.Tables("daCampaignView").Rows(0).Item("Product10")
                End If
                ' Image1 to Image10 are read as bare names relative to the Images folder. The
                ' prefixing below assumes that and does no check of its own.
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Image1")) Then
                    xImage1 = ""
                Else
                    xImage1 = myDataset.Tables("daCampaignView").Rows(0).Item("Image1")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Image2")) Then
                    xImage2 = ""
                Else
                    xImage2 = myDataset.Tables("daCampaignView").Rows(0).Item("Image2")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Image3")) Then
                    xImage3 = ""
                Else
                    xImage3 = myDataset.Tables("daCampaignView").Rows(0).Item("Image3")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Image4")) Then
                    xImage4 = ""
                Else
                    xImage4 = myDataset.Tables("daCampaignView").Rows(0).Item("Image4")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Image5")) Then
                    xImage5 = ""
                Else
                    xImage5 = myDataset.Tables("daCampaignView").Rows(0).Item("Image5")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Image6")) Then
                    xImage6 = ""
                Else
                    xImage6 = myDataset.Tables("daCampaignView").Rows(0).Item("Image6")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Image7")) Then
                    xImage7 = ""
                Else
                    xImage7 = myDataset.Tables("daCampaignView").Rows(0).Item("Image7")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Image8")) Then
                    xImage8 = ""
                Else
                    xImage8 = myDataset.Tables("daCampaignView").Rows(0).Item("Image8")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Image9")) Then
                    xImage9 = ""
                Else
                    xImage9 = myDataset.Tables("daCampaignView").Rows(0).Item("Image9")
                End If
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Image10")) Then
                    xImage10 = ""
                Else
                    xImage10 = myDataset.Tables("daCampaignView").Rows(0).Item("Image10")
                End If
                ' Audio1 is the last column read. From here on, every x field this method assigns
                ' holds either this row's value or its null fallback.
                If IsDBNull(myDataset.Tables("daCampaignView").Rows(0).Item("Audio1")) Then
                    xAudio1 = ""
                Else
                    xAudio1 = myDataset.Tables("daCampaignView").Rows(0).Item("Audio1")
                End If

                ' Every path gets the folder prefix, even when its column was null or empty. With
                ' xMapPath "C:\Player" and an empty Image3, the movie receives
                ' "C:\Player\Manager\Images\" rather than "". So the movie cannot test for an
                ' empty string to tell that a slot is unused.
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
                ' The twelve image fields (Logo, Graphic and Image1 to Image10) are prefixed in
                ' place, so they now hold full paths. The next call reads the bare names from the
                ' database again before prefixing, so the folder is never added twice. The audio
                ' line that follows uses Len(xAudio1) > 3 instead: "jingle.mp3" (10 characters)
                ' becomes "C:\Player\Manager\Audio\jingle.mp3", while a name of three characters
                ' or fewer is left as it is.
                xImage10 = xMapPath & "\Manager\Images\" & xImage10

                ' The audio path goes under "\Manager\Audio\" in xMapPath; unlike the images, an
                ' empty Audio1 stays empty.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

                ' This inner Try keeps failures of the Flash control calls apart from failures in
                ' reading the data. Its errors are logged as DSP2B_Template_1, and control still
                ' reaches EnterDisplayLog afterwards.
                Try
                    Dim xMovieFile As String
                    ' With xMapPath "C:\Player" and AdFileName "promo.swf", this is
                    ' "C:\Player\Manager\Flash\promo.swf". A null AdFileName leaves only the
                    ' folder path "C:\Player\Manager\Flash\".
                    xMovieFile = xMapPath & "\Manager\Flash\" & xAdFileName
                    ' BGColor is assigned from the row's colour before the movie is stopped and
                    ' replaced.
                    AxShockwaveFlash1.BGColor = xPanelA_BGColor
                    ' Stop halts the movie left by the previous item before the Movie assignment
                    ' replaces it.
                    AxShockwaveFlash1.Stop()
                    ' Assigning Movie loads a new movie, so Stop comes first and every SetVariable
                    ' comes after. Values set before this line would belong to the movie being
                    ' replaced.
                    AxShockwaveFlash1.Movie = xMovieFile
                    ' These first arguments are the variable names the Flash movie reads, so they
                    ' must match the movie exactly. Several differ from the column names: Add1 is
                    ' sent as "Address", Graphic as "Image", and Description as "Description1".
                    AxShockwaveFlash1.SetVariable("BusinessName", xBusinessName)
                    ' Each SetVariable pushes one string into the newly loaded movie under the
                    ' name given. If one of these calls throws, the ones after it and Play are
                    ' skipped for this item.
                    AxShockwaveFlash1.SetVariable("Email", xEmail)
                    ' Logo, and Image two lines below, receive the full paths built earlier, not
                    ' the bare names stored in the database.
                    AxShockwaveFlash1.SetVariable("Logo", xLogo)
                    AxShockwaveFlash1.SetVariable("Address", xAdd1)
                    ' Image carries xGraphic, while Image1 to Image10 further down carry the
                    ' numbered image columns. These are two separate sets of movie variables.
                    AxShockwaveFlash1.SetVariable("Image", xGraphic)
                    AxShockwaveFlash1.SetVariable("City", xCity)
                    AxShockwaveFlash1.SetVariable("State", xState)
                    AxShockwaveFlash1.SetVariable("Zip", xZip)
                    AxShockwaveFlash1.SetVariable("Phone", xPhone)
                    AxShockwaveFlash1.SetVariable("Website", xWebsite)
                    ' Description, Description2 and Description3 arrive in the movie as
                    ' Description1 to Description3, so the movie's numbering starts at 1 even
                    ' though the first column has no digit.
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
                    ' Price1 to Price10 line up by number with Desc1 to Desc10 and Product1 to
                    ' Product10. Every slot is set even when its column was null, in which case it
                    ' is sent as an empty string.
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
                    ' The ten image slots are sent in order after the text slots, each as the path
                    ' built earlier in this method.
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
                    ' Audio1 is a full path under Manager\Audio only when its name passed the
                    ' length test above. Otherwise it is sent as read, which can be an empty
                    ' string.
                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)

                    ' Play is called only after every variable is set, so the movie starts with
                    ' the campaign's data already in place.
                    AxShockwaveFlash1.Play()

                Catch ex2 As Exception
                    ' An error here means Play was not reached for this item. The message goes to
                    ' standard output and, on the next lines, to the status log.
                    Console.WriteLine(ex2.Message)
                    ' DSP2B_Template_1 marks errors in the Flash block, DSP2B_Template_2 errors in
                    ' the outer data block, and ShowDisplay uses DSP2B_ShowDisplay. The status log
                    ' therefore shows which stage failed.
                    xFunctionName = "DSP2B_Template_1"
                    xValue = "Error: " & ex2.Message
                    ' xFunctionName and xValue are form fields shared by every Catch here. Each
                    ' Catch sets them immediately before the status-log call that reads them.
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try

            End If
            ' The showing is logged whenever the outer block gets this far. That includes when no
            ' campaign row was found, and when the inner Flash block caught an error. With no row,
            ' xCampaignName still holds whatever it held before this call, because nothing above
            ' resets it.
            Call EnterDisplayLog(xCampaignName, xDuration)
        Catch ex As Exception
            ' Reaching this Catch means EnterDisplayLog was skipped, so no display-log entry is
            ' written for this item. The method still goes on to the rotation calls below.
            Console.WriteLine(ex.Message)
            ' This name is used only for errors from the query, the row copying or the path
            ' building, never for errors raised inside the Flash block.
            xFunctionName = "DSP2B_Template_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' This runs outside both Try blocks, so the rotation advances even when the query, the row
        ' lookup or the Flash load failed. A bad campaign is skipped rather than shown again.
        Call ResetAdSpread()

        ' ShowPanel's shared-renderer branch for panel 1 ends with this same ResetAdSpread,
        ' MoveNext, FadeIn sequence, while its Template1 case calls nothing after this method. So
        ' for a Flash item these calls are the only ones. An exception from them is not caught
        ' here; it reaches ShowDisplay's Catch, which logs DSP2B_ShowDisplay and calls MoveNext
        ' again.
        Call MoveNext()
        ' FadeIn comes last, after MoveNext, the same order ShowDisplay's no-content branch uses,
        ' so the new item is scheduled before this form fades in over Display2A.
        Call FadeIn()


    End Sub

End Class
