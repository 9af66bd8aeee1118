Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class Display1B
    Inherits Form

#Region " Show Flash "
    ''' <summary>
    ''' Shows the campaign in xCampaignID in the Flash control, logs the showing, then moves the
    ''' rotation on. The last three calls sit outside every Try, so they run even when loading or
    ''' playing this campaign failed, and the rotation never stalls on one bad campaign.
    ''' </summary>
    Private Sub ShowFlash()
        ' Everything from showing the control through reading the row and logging the showing sits
        ' in this Try. An exception here jumps to the outer Catch, which logs DSP1B_Template_2 and
        ' skips EnterDisplayLog. The rotation calls after End Try still run.
        Try
            ' The control is made visible first, on every call. If the query or a column read
            ' later throws, it stays visible with whatever movie it already held, because Movie is
            ' only replaced inside the inner Try.
            AxShockwaveFlash1.Show()

            ' Fill docking sizes the movie to the form. Otherwise it is pinned to the top-left
            ' corner at xDisplayPanelA_W by xDisplayPanelA_H.
            If xDisplayFill = True Then
                ' With Fill docking the parent's layout sets the control's bounds, so Size and
                ' Location are not touched in this branch.
                AxShockwaveFlash1.Dock = DockStyle.Fill
            Else
                ' Docking is cleared before Size and Location are set. If the control were still
                ' docked from an earlier call with Fill, the layout would override the explicit
                ' bounds.
                AxShockwaveFlash1.Dock = DockStyle.None
                ' The width and height are read from the shared fields on each showing, so a
                ' change to xDisplayPanelA_W or xDisplayPanelA_H takes effect the next time this
                ' method runs. For example, 1280 and 720 give a 1280 by 720 control anchored at
                ' 0,0.
                AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
                AxShockwaveFlash1.Location = New Point(0, 0)
            End If
            ' A new connection object is built on every showing, and nothing from it is kept
            ' between calls.
            Dim MyConnection As SqlConnection
            Dim strCnx As String
            ' The connection string comes from the application settings, so every campaign lookup
            ' uses the same database.
            strCnx = My.Settings.ixsaVexConnectionString
            ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
            ' for the query and closes it again.
            MyConnection = New SqlConnection(strCnx)

            Dim MySQL As String
            ' SELECT * returns every column of Campaign, and each column named in the reads below
            ' must exist in the result. A missing name makes the row lookup throw, which lands in
            ' the outer Catch. The fields read before it are then already overwritten and the
            ' later ones keep their old values.
            MySQL = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            ' The adapter is built from the query text and the connection, which gives it the
            ' SelectCommand that the parameter is added to next.
            Dim MyCommand As New SqlDataAdapter(MySQL, MyConnection)
            ' The ID is sent as a string parameter. SQL Server converts it to the CampaignID
            ' column type, and a value that cannot convert fails the query into the outer Catch.
            MyCommand.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            ' A fresh DataSet on each call means no row from an earlier campaign can be read by
            ' mistake.
            Dim MyDataSet As New DataSet()
            ' The table name given here must match every Tables("daCampaignView") lookup below.
            MyCommand.Fill(MyDataSet, "daCampaignView")
            Dim xRowsFound As Integer
            ' Only whether the count is zero matters below. If more than one row matched, every
            ' row after Rows(0) is ignored.
            xRowsFound = MyDataSet.Tables("daCampaignView").Rows.Count

            ' When no row matches, none of the fields below are assigned and the movie is not
            ' replaced. They keep whatever they held before, and EnterDisplayLog still runs with
            ' the current xCampaignName.
            If xRowsFound > 0 Then
                ' Only the first row is read. Each column maps DBNull to "", so every value later
                ' passed to SetVariable is a string and never Nothing. Non-string column values
                ' are converted by the implicit assignment to the String field.
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    ' Each column follows the same pattern. IsDBNull is tested first because
                    ' converting DBNull.Value to a String field throws, which would send control
                    ' to the outer Catch partway through the reads.
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = MyDataSet.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("AdFileName")) Then
                    ' An empty AdFileName is not rejected here. The movie path built later is then
                    ' just the Manager\Flash folder with nothing after it.
                    xAdFileName = ""
                Else
                    xAdFileName = MyDataSet.Tables("daCampaignView").Rows(0)("AdFileName")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = MyDataSet.Tables("daCampaignView").Rows(0)("AdFileName2")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("AdName")) Then
                    ' xCampaignName is what EnterDisplayLog receives, so a NULL AdName logs the
                    ' showing under "".
                    xCampaignName = ""
                Else
                    xCampaignName = MyDataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If

                ' xAdName and xCampaignName are both read from the AdName column, so the display
                ' log records the ad name.
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = MyDataSet.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("MediaType")) Then
                    xMediaType = ""
                Else
                    xMediaType = MyDataSet.Tables("daCampaignView").Rows(0)("MediaType")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = MyDataSet.Tables("daCampaignView").Rows(0)("Template")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = MyDataSet.Tables("daCampaignView").Rows(0)("Layout")
                End If

                ' A NULL background colour falls back to black, "#000000". Every other column
                ' falls back to "".
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("PanelA_BGColor")) Then
                    ' The stored text goes to BGColor unchanged, so the column is expected to hold
                    ' a colour in the same "#RRGGBB" form as this default.
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = MyDataSet.Tables("daCampaignView").Rows(0)("PanelA_BGColor")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Description")) Then
                    xDescription = ""
                Else
                    xDescription = MyDataSet.Tables("daCampaignView").Rows(0)("Description")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Description2")) Then
                    xDescription2 = ""
                Else
                    xDescription2 = MyDataSet.Tables("daCampaignView").Rows(0)("Description2")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Description3")) Then
                    xDescription3 = ""
                Else
                    xDescription3 = MyDataSet.Tables("daCampaignView").Rows(0)("Description3")
                End If

                ' BusinessName, City, State, Zip, Phone, Email, Website and PageTitle reach the
                ' movie under their own column names. Renaming one of these variables means
                ' changing the Flash templates too.
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("BusinessName")) Then
                    xBusinessName = ""
                Else
                    xBusinessName = MyDataSet.Tables("daCampaignView").Rows(0)("BusinessName")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Add1")) Then
                    xAdd1 = ""
                Else
                    xAdd1 = MyDataSet.Tables("daCampaignView").Rows(0)("Add1")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Add2")) Then
                    xAdd2 = ""
                Else
                    xAdd2 = MyDataSet.Tables("daCampaignView").Rows(0)("Add2")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("City")) Then
                    xCity = ""
                Else
                    xCity = MyDataSet.Tables("daCampaignView").Rows(0)("City")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("State")) Then
                    xState = ""
                Else
                    xState = MyDataSet.Tables("daCampaignView").Rows(0)("State")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Zip")) Then
                    xZip = ""
                Else
                    xZip = MyDataSet.Tables("daCampaignView").Rows(0)("Zip")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Phone")) Then
                    xPhone = ""
                Else
                    xPhone = MyDataSet.Tables("daCampaignView").Rows(0)("Phone")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Fax")) Then
                    xFax = ""
                Else
                    xFax = MyDataSet.Tables("daCampaignView").Rows(0)("Fax")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Email")) Then
                    xEmail = ""
                Else
                    xEmail = MyDataSet.Tables("daCampaignView").Rows(0)("Email")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Website")) Then
                    xWebsite = ""
                Else
                    xWebsite = MyDataSet.Tables("daCampaignView").Rows(0)("Website")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Logo")) Then
                    ' Logo, Graphic and Image1 to Image10 hold bare file names at this point. The
                    ' Manager\Images folder is prefixed to all of them only after the last column
                    ' has been read.
                    xLogo = ""
                Else
                    xLogo = MyDataSet.Tables("daCampaignView").Rows(0)("Logo")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Graphic")) Then
                    xGraphic = ""
                Else
                    xGraphic = MyDataSet.Tables("daCampaignView").Rows(0)("Graphic")
                End If

                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("PageTitle")) Then
                    xPageTitle = ""
                Else
                    xPageTitle = MyDataSet.Tables("daCampaignView").Rows(0)("PageTitle")
                End If

                ' Desc1 to Desc10, Price1 to Price10 and Product1 to Product10 map one to one onto
                ' movie variables with the same names. The numbering here must match the numbering
                ' in the SetVariable calls.
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Desc1")) Then
                    xDesc1 = ""
                Else
                    xDesc1 = MyDataSet.Tables("daCampaignView").Rows(0)("Desc1")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Desc2")) Then
                    xDesc2 = ""
                Else
                    xDesc2 = MyDataSet.Tables("daCampaignView").Rows(0)("Desc2")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Desc3")) Then
                    xDesc3 = ""
                Else
                    xDesc3 = MyDataSet.Tables("daCampaignView").Rows(0)("Desc3")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Desc4")) Then
                    xDesc4 = ""
                Else
                    xDesc4 = MyDataSet.Tables("daCampaignView").Rows(0)("Desc4")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Desc5")) Then
                    xDesc5 = ""
                Else
                    xDesc5 = MyDataSet.Tables("daCampaignView").Rows(0)("Desc5")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Desc6")) Then
                    xDesc6 = ""
                Else
                    xDesc6 = MyDataSet.Tables("daCampaignView").Rows(0)("Desc6")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Desc7")) Then
                    xDesc7 = ""
                Else
                    xDesc7 = MyDataSet.Tables("daCampaignView").Rows(0)("Desc7")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Desc8")) Then
                    xDesc8 = ""
                Else
                    xDesc8 = MyDataSet.Tables("daCampaignView").Rows(0)("Desc8")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Desc9")) Then
                    xDesc9 = ""
                Else
                    xDesc9 = MyDataSet.Tables("daCampaignView").Rows(0)("Desc9")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Desc10")) Then
                    xDesc10 = ""
                Else
                    xDesc10 = MyDataSet.Tables("daCampaignView").Rows(0)("Desc10")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Price1")) Then
                    xPrice1 = ""
                Else
                    ' A Price value that is not a string is stored in its plain string form by the
                    ' implicit conversion. No currency symbol or fixed decimals are added here.
                    xPrice1 = MyDataSet.Tables("daCampaignView").Rows(0)("Price1")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Price2")) Then
                    xPrice2 = ""
                Else
                    xPrice2 = MyDataSet.Tables("daCampaignView").Rows(0)("Price2")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Price3")) Then
                    xPrice3 = ""
                Else
                    xPrice3 = MyDataSet.Tables("daCampaignView").Rows(0)("Price3")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Price4")) Then
                    xPrice4 = ""
                Else
                    xPrice4 = MyDataSet.Tables("daCampaignView").Rows(0)("Price4")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Price5")) Then
                    xPrice5 = ""
                Else
                    xPrice5 = MyDataSet.Tables("daCampaignView").Rows(0)("Price5")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Price6")) Then
                    xPrice6 = ""
                Else
                    xPrice6 = MyDataSet.Tables("daCampaignView").Rows(0)("Price6")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Price7")) Then
                    xPrice7 = ""
                Else
                    xPrice7 = MyDataSet.Tables("daCampaignView").Rows(0)("Price7")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Price8")) Then
                    xPrice8 = ""
                Else
                    xPrice8 = MyDataSet.Tables("daCampaignView").Rows(0)("Price8")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Price9")) Then
                    xPrice9 = ""
                Else
                    xPrice9 = MyDataSet.Tables("daCampaignView").Rows(0)("Price9")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Price10")) Then
                    xPrice10 = ""
                Else
                    xPrice10 = MyDataSet.Tables("daCampaignView").Rows(0)("Price10")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Product1")) Then
                    xProduct1 = ""
                Else
                    ' The reads do not depend on each other, so their order does not matter. Only
                    ' the column names must match the table.
                    xProduct1 = MyDataSet.Tables("daCampaignView").Rows(0)("Product1")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Product2")) Then
                    xProduct2 = ""
                Else
                    xProduct2 = MyDataSet.Tables("daCampaignView").Rows(0)("Product2")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Product3")) Then
                    xProduct3 = ""
                Else
                    xProduct3 = MyDataSet.Tables("daCampaignView").Rows(0)("Product3")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Product4")) Then
                    xProduct4 = ""
                Else
                    xProduct4 = MyDataSet.Tables("daCampaignView").Rows(0)("Product4")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Product5")) Then
                    xProduct5 = ""
                Else
                    xProduct5 = MyDataSet.Tables("daCampaignView").Rows(0)("Product5")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Product6")) Then
                    xProduct6 = ""
                Else
                    xProduct6 = MyDataSet.Tables("daCampaignView").Rows(0)("Product6")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Product7")) Then
                    xProduct7 = ""
                Else
                    xProduct7 = MyDataSet.Tables("daCampaignView").Rows(0)("Product7")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Product8")) Then
                    xProduct8 = ""
                Else
                    xProduct8 = MyDataSet.Tables("daCampaignView").Rows(0)("Product8")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Product9")) Then
                    xProduct9 = ""
                Else
                    xProduct9 = MyDataSet.Tables("daCampaignView").Rows(0)("Product9")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Product10")) Then
                    xProduct10 = ""
                Else
                    xProduct10 = MyDataSet.Tables("daCampaignView").Rows(0)("Product10")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Image1")) Then
                    xImage1 = ""
                Else
                    xImage1 = MyDataSet.Tables("daCampaignView").Rows(0)("Image1")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Image2")) Then
                    xImage2 = ""
                Else
                    xImage2 = MyDataSet.Tables("daCampaignView").Rows(0)("Image2")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Image3")) Then
                    xImage3 = ""
                Else
                    xImage3 = MyDataSet.Tables("daCampaignView").Rows(0)("Image3")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Image4")) Then
                    xImage4 = ""
                Else
                    xImage4 = MyDataSet.Tables("daCampaignView").Rows(0)("Image4")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Image5")) Then
                    xImage5 = ""
                Else
                    xImage5 = MyDataSet.Tables("daCampaignView").Rows(0)("Image5")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Image6")) Then
                    xImage6 = ""
                Else
                    xImage6 = MyDataSet.Tables("daCampaignView").Rows(0)("Image6")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Image7")) Then
                    xImage7 = ""
                Else
                    xImage7 = MyDataSet.Tables("daCampaignView").Rows(0)("Image7")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Image8")) Then
                    xImage8 = ""
                Else
                    xImage8 = MyDataSet.Tables("daCampaignView").Rows(0)("Image8")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Image9")) Then
                    xImage9 = ""
                Else
                    xImage9 = MyDataSet.Tables("daCampaignView").Rows(0)("Image9")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Image10")) Then
                    xImage10 = ""
                Else
                    xImage10 = MyDataSet.Tables("daCampaignView").Rows(0)("Image10")
                End If
                If IsDBNull(MyDataSet.Tables("daCampaignView").Rows(0)("Audio1")) Then
                    ' Audio1 is the last column read. Unlike the image fields, it gets its folder
                    ' prefix only when it is long enough, as the length check below decides.
                    xAudio1 = ""
                Else
                    xAudio1 = MyDataSet.Tables("daCampaignView").Rows(0)("Audio1")
                End If

                ' The folder is prefixed even when the column was NULL or empty. For those the
                ' movie receives the bare folder path rather than "". For example, with xMapPath
                ' "C:\Site" and Logo "logo.png", this gives "C:\Site\Manager\Images\logo.png".
                ' With no logo it gives "C:\Site\Manager\Images\".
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

                ' Audio comes from the Audio folder. An empty Audio1 stays empty.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

                ' The inner Try covers only the calls on the control. Its Catch does not rethrow,
                ' so the outer Try never sees these errors.
                Try
                    ' For example, with xMapPath "C:\Site" and AdFileName "promo.swf", xFilePath
                    ' becomes "C:\Site\Manager\Flash\promo.swf". The name is used exactly as
                    ' stored, and no extension is added.
                    Dim xFilePath As String

                    ' Only AdFileName selects the movie. The file must sit in the Manager\Flash
                    ' folder under xMapPath.
                    xFilePath = xMapPath & "\Manager\Flash\" & xAdFileName


                    ' If BGColor throws on the stored value, Stop and the Movie assignment are
                    ' skipped. The previous movie is then neither stopped nor replaced, and none
                    ' of the variables below are sent.
                    AxShockwaveFlash1.BGColor = xPanelA_BGColor
                    ' The running ad is stopped before Movie is replaced, and the background is
                    ' set first, so the new movie opens on the campaign colour.
                    AxShockwaveFlash1.Stop()
                    ' Assigning Movie points the control at the new file. The SetVariable calls
                    ' follow straight after it, with no wait in between.
                    AxShockwaveFlash1.Movie = xFilePath

                    ' These calls must follow the Movie assignment so the values reach the new
                    ' movie and not the one just stopped. The variable names are what the Flash
                    ' templates read, and several differ from the field names. Address takes Add1,
                    ' Image takes Graphic, and Description1 takes Description.
                    AxShockwaveFlash1.SetVariable("BusinessName", xBusinessName)
                    ' Each value sent here was set during this call, because this block runs only
                    ' when a row was found.
                    AxShockwaveFlash1.SetVariable("Email", xEmail)
                    AxShockwaveFlash1.SetVariable("Logo", xLogo)
                    AxShockwaveFlash1.SetVariable("Address", xAdd1)
                    ' Only Graphic reaches the Image variable. Image1 to Image10 below are
                    ' separate variables with their own fields.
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

                    ' A failure in any one SetVariable call skips every call after it, including
                    ' Play, and the movie keeps only the variables sent so far.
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

                    ' Prices go across as the strings read above, so any formatting the movie
                    ' shows is whatever the column conversion produced.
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

                    ' Each of Image1 to Image10 carries a path that begins with the Manager\Images
                    ' folder, even when its column was NULL or empty.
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

                    ' Audio1 is prefixed only when it is longer than 3 characters. With xMapPath
                    ' "C:\Site", "ad.mp3" arrives as "C:\Site\Manager\Audio\ad.mp3". A value of 1
                    ' to 3 characters, such as "abc", is sent as it is, and an empty one is sent
                    ' as "".
                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)
                    ' Play comes last so the movie starts with every variable already set.
                    AxShockwaveFlash1.Play()

                Catch ex As Exception
                    ' The message is written to the console here and, through the lines below, to
                    ' the status log.
                    Console.WriteLine(ex.Message)

                    ' This tag marks failures in loading the movie or setting its variables.
                    ' DSP1B_Template_2 marks failures in the control setup or the database read.
                    xFunctionName = "DSP1B_Template_1"
                    ' xFunctionName and xValue are shared fields, and this Catch overwrites both
                    ' before passing them on. For example, an exception message "X" is logged as
                    ' "Error: X".
                    xValue = "Error: " & ex.Message
                    ' If this log call throws, the exception escapes the inner Catch into the
                    ' outer one. That logs it again as DSP1B_Template_2 and skips EnterDisplayLog.
                    Main.UpdateStatusLog(xFunctionName, xValue)

                End Try
            End If
            ' This runs after the inner Try, so the showing is logged even when the movie or its
            ' variables failed to load. It is skipped only when the query or the control setup
            ' above throws first.
            EnterDisplayLog(xCampaignName, xDuration)


        Catch ex As Exception
            ' Reached from a failure in the control setup, the query or the column reads.
            ' EnterDisplayLog also sits inside this Try, so its exceptions land here as well.
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP1B_Template_2"
            xValue = "Error: " & ex.Message
            ' This log call is outside any Try in this method. If it throws, the exception reaches
            ' the caller, and ResetAdSpread, MoveNext and FadeIn are all skipped.
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        'Ok, flash is up now, so let's get the next ad ready to go!
        ResetAdSpread()
        ' This call is not guarded, so an exception from ResetAdSpread, MoveNext or FadeIn reaches
        ' the caller instead of the status log.
        MoveNext()

        ' FadeIn runs after ResetAdSpread and MoveNext on every path that reaches the end of the
        ' method, whether or not this campaign loaded.
        FadeIn()

    End Sub

#End Region


End Class
