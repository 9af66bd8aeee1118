' Loads one campaign row from the Campaign table and plays its Flash ad in the form's
' AxShockwaveFlash3 control. ShowFlash3 first shows and sizes the control, then queries by
' xCampaignID. It copies each column of the first matching row into a form field, turning NULL
' into an empty string (or black for the background colour), and builds full paths under xMapPath
' from the file-name columns. It then sets the background, loads the movie from Manager\Flash,
' passes the fields to it as Flash variables and starts playback. Two nested handlers log failures
' through Main.UpdateStatusLog under different tags, so the tag shows whether the movie stage or
' an earlier step failed.
Imports System.Security.Permissions
Imports System.Management
Imports System.Drawing
Imports System.Net.Sockets
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Math
Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads xDisplayFill, xDisplayPanelC_W, xDisplayPanelC_H, xCampaignID and xMapPath, and writes
    ''' the campaign fields. After a successful call those fields hold this campaign's values, with
    ''' image paths already expanded.
    ''' </summary>
    Private Sub ShowFlash3()
        Try
            ' The control is shown and laid out before the query runs, so it is on screen even
            ' when no row matches or the query throws.
            AxShockwaveFlash3.Show()

            ' The layout is chosen again on every call, so a change to xDisplayFill between calls
            ' switches the mode.
            If xDisplayFill = True Then
                AxShockwaveFlash3.Dock = Windows.Forms.DockStyle.Fill
            Else
                ' Dock must be reset to None first. While it is docked to Fill, the parent governs
                ' Size and Location, and the values set below would not hold.
                AxShockwaveFlash3.Dock = Windows.Forms.DockStyle.None
                AxShockwaveFlash3.Size = New System.Drawing.Size(xDisplayPanelC_W, xDisplayPanelC_H)
                ' (0, 0) is the parent's top-left client corner. With xDisplayPanelC_W = 800 and
                ' xDisplayPanelC_H = 600, the control covers the rectangle from (0, 0) to (800,
                ' 600).
                AxShockwaveFlash3.Location = New System.Drawing.Point(0, 0)
            End If

            Dim daConnectionString As String
            ' The connection string comes from the application settings, so configuration decides
            ' which database is read.
            daConnectionString = My.Settings.ixsaVexConnectionString
            ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
            ' for the query and closes it again afterwards.
            Dim daConnection As SqlConnection = New SqlConnection(daConnectionString)
            Dim daSQLString As String

            ' The campaign ID is bound as a parameter rather than spliced into the SQL text.
            ' SELECT * means every column named below must exist in the result, because the
            ' DataRow indexer throws for an unknown column name and the outer handler then logs
            ' it.
            daSQLString = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim da As SqlDataAdapter = New SqlDataAdapter(daSQLString, daConnection)
            ' AddWithValue infers the parameter type from its value, so the ID is sent as text:
            ' for example, xCampaignID = 42 is sent as "42".
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", Convert.ToString(xCampaignID))
            Dim ds As DataSet = New DataSet
            ' The result table is named "daCampaignView", and every lookup below uses that exact
            ' name, so renaming it here means changing all of them.
            da.Fill(ds, "daCampaignView")
            Dim ct As Integer
            ' ct counts the matching rows, but only row 0 is ever read; any further matches are
            ' ignored.
            ct = ds.Tables("daCampaignView").Rows.Count

            ' When no row matches, nothing below runs. The campaign fields keep whatever an
            ' earlier call left in them, no movie is loaded, and the control keeps its previous
            ' content at its new size.
            If ct > 0 Then
                ' Every column follows this pattern. A NULL becomes a default, and any other value
                ' is assigned to the field, so later concatenation and SetVariable never receive
                ' DBNull.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdFileName3")) Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = ds.Tables("daCampaignView").Rows(0)("AdFileName3")
                End If
                ' AdName is read twice: here into xCampaignName and in the next block into
                ' xAdName, so both fields always hold the same value.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = ds.Tables("daCampaignView").Rows(0)("AdName")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("MediaType3")) Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = ds.Tables("daCampaignView").Rows(0)("MediaType3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = ds.Tables("daCampaignView").Rows(0)("Template")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = ds.Tables("daCampaignView").Rows(0)("Layout")
                End If
                ' This is the one column whose NULL default is not empty. "#000000" is used so
                ' that BGColor below always receives a colour string.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = ds.Tables("daCampaignView").Rows(0)("PanelC_BGColor")
                End If

                ' The three Description3_n columns become the movie variables Description1 to
                ' Description3.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Description3_1")) Then
                    xDescription3_1 = ""
                Else
                    xDescription3_1 = ds.Tables("daCampaignView").Rows(0)("Description3_1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Description3_2")) Then
                    xDescription3_2 = ""
                Else
                    xDescription3_2 = ds.Tables("daCampaignView").Rows(0)("Description3_2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Description3_3")) Then
                    xDescription3_3 = ""
                Else
                    xDescription3_3 = ds.Tables("daCampaignView").Rows(0)("Description3_3")
                End If
                ' The business, address and contact columns feed the movie variables BusinessName,
                ' Address, Address2, City, State, Zip, Phone, Email and Website.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("BusinessName3")) Then
                    xBusinessName3 = ""
                Else
                    xBusinessName3 = ds.Tables("daCampaignView").Rows(0)("BusinessName3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Add3_1")) Then
                    xAdd3_1 = ""
                Else
                    xAdd3_1 = ds.Tables("daCampaignView").Rows(0)("Add3_1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Add3_2")) Then
                    xAdd3_2 = ""
                Else
                    xAdd3_2 = ds.Tables("daCampaignView").Rows(0)("Add3_2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("City3")) Then
                    xCity3 = ""
                Else
                    xCity3 = ds.Tables("daCampaignView").Rows(0)("City3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("State3")) Then
                    xState3 = ""
                Else
                    xState3 = ds.Tables("daCampaignView").Rows(0)("State3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Zip3")) Then
                    xZip3 = ""
                Else
                    xZip3 = ds.Tables("daCampaignView").Rows(0)("Zip3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Phone3")) Then
                    xPhone3 = ""
                Else
                    xPhone3 = ds.Tables("daCampaignView").Rows(0)("Phone3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Fax3")) Then
                    xFax3 = ""
                Else
                    xFax3 = ds.Tables("daCampaignView").Rows(0)("Fax3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Email3")) Then
                    xEmail3 = ""
                Else
                    xEmail3 = ds.Tables("daCampaignView").Rows(0)("Email3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Website3")) Then
                    xWebsite3 = ""
                Else
                    xWebsite3 = ds.Tables("daCampaignView").Rows(0)("Website3")
                End If
                ' Logo3 and Graphic3 keep bare file names here. The full paths are built into
                ' xLogo and xGraphic once all columns are read.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Logo3")) Then
                    xLogo3 = ""
                Else
                    xLogo3 = ds.Tables("daCampaignView").Rows(0)("Logo3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Graphic3")) Then
                    xGraphic3 = ""
                Else
                    xGraphic3 = ds.Tables("daCampaignView").Rows(0)("Graphic3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("PageTitle3")) Then
                    xPageTitle3 = ""
                Else
                    xPageTitle3 = ds.Tables("daCampaignView").Rows(0)("PageTitle3")
                End If

                ' The Desc, Price, Product and Image groups each have ten columns, and index n
                ' maps to the movie variables Desc n, Price n, Product n and Image n.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Desc3_1")) Then
                    xDesc3_1 = ""
                Else
                    xDesc3_1 = ds.Tables("daCampaignView").Rows(0)("Desc3_1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Desc3_2")) Then
                    xDesc3_2 = ""
                Else
                    xDesc3_2 = ds.Tables("daCampaignView").Rows(0)("Desc3_2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Desc3_3")) Then
                    xDesc3_3 = ""
                Else
                    xDesc3_3 = ds.Tables("daCampaignView").Rows(0)("Desc3_3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Desc3_4")) Then
                    xDesc3_4 = ""
                Else
                    xDesc3_4 = ds.Tables("daCampaignView").Rows(0)("Desc3_4")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Desc3_5")) Then
                    xDesc3_5 = ""
                Else
                    xDesc3_5 = ds.Tables("daCampaignView").Rows(0)("Desc3_5")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Desc3_6")) Then
                    xDesc3_6 = ""
                Else
                    xDesc3_6 = ds.Tables("daCampaignView").Rows(0)("Desc3_6")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Desc3_7")) Then
                    xDesc3_7 = ""
                Else
                    xDesc3_7 = ds.Tables("daCampaignView").Rows(0)("Desc3_7")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Desc3_8")) Then
                    xDesc3_8 = ""
                Else
                    xDesc3_8 = ds.Tables("daCampaignView").Rows(0)("Desc3_8")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Desc3_9")) Then
                    xDesc3_9 = ""
                Else
                    xDesc3_9 = ds.Tables("daCampaignView").Rows(0)("Desc3_9")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Desc3_10")) Then
                    xDesc3_10 = ""
                Else
                    xDesc3_10 = ds.Tables("daCampaignView").Rows(0)("Desc3_10")
                End If

                ' A NULL price becomes an empty string, not zero, so the movie receives an empty
                ' value for it.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Price3_1")) Then
                    xPrice3_1 = ""
                Else
                    xPrice3_1 = ds.Tables("daCampaignView").Rows(0)("Price3_1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Price3_2")) Then
                    xPrice3_2 = ""
                Else
                    xPrice3_2 = ds.Tables("daCampaignView").Rows(0)("Price3_2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Price3_3")) Then
                    xPrice3_3 = ""
                Else
                    xPrice3_3 = ds.Tables("daCampaignView").Rows(0)("Price3_3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Price3_4")) Then
                    xPrice3_4 = ""
                Else
                    xPrice3_4 = ds.Tables("daCampaignView").Rows(0)("Price3_4")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Price3_5")) Then
                    xPrice3_5 = ""
                Else
                    xPrice3_5 = ds.Tables("daCampaignView").Rows(0)("Price3_5")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Price3_6")) Then
                    xPrice3_6 = ""
                Else
                    xPrice3_6 = ds.Tables("daCampaignView").Rows(0)("Price3_6")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Price3_7")) Then
                    xPrice3_7 = ""
                Else
                    xPrice3_7 = ds.Tables("daCampaignView").Rows(0)("Price3_7")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Price3_8")) Then
                    xPrice3_8 = ""
                Else
                    xPrice3_8 = ds.Tables("daCampaignView").Rows(0)("Price3_8")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Price3_9")) Then
                    xPrice3_9 = ""
                Else
                    xPrice3_9 = ds.Tables("daCampaignView").Rows(0)("Price3_9")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Price3_10")) Then
                    xPrice3_10 = ""
                Else
                    xPrice3_10 = ds.Tables("daCampaignView").Rows(0)("Price3_10")
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Product3_1")) Then
                    xProduct3_1 = ""
                Else
                    xProduct3_1 = ds.Tables("daCampaignView").Rows(0)("Product3_1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Product3_2")) Then
                    xProduct3_2 = ""
                Else
                    xProduct3_2 = ds.Tables("daCampaignView").Rows(0)("Product3_2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Product3_3")) Then
                    xProduct3_3 = ""
                Else
                    xProduct3_3 = ds.Tables("daCampaignView").Rows(0)("Product3_3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Product3_4")) Then
                    xProduct3_4 = ""
                Else
                    xProduct3_4 = ds.Tables("daCampaignView").Rows(0)("Product3_4")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Product3_5")) Then
                    xProduct3_5 = ""
                Else
                    xProduct3_5 = ds.Tables("daCampaignView").Rows(0)("Product3_5")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Product3_6")) Then
                    xProduct3_6 = ""
                Else
                    xProduct3_6 = ds.Tables("daCampaignView").Rows(0)("Product3_6")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Product3_7")) Then
                    xProduct3_7 = ""
                Else
                    xProduct3_7 = ds.Tables("daCampaignView").Rows(0)("Product3_7")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Product3_8")) Then
                    xProduct3_8 = ""
                Else
                    xProduct3_8 = ds.Tables("daCampaignView").Rows(0)("Product3_8")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Product3_9")) Then
                    xProduct3_9 = ""
                Else
                    xProduct3_9 = ds.Tables("daCampaignView").Rows(0)("Product3_9")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Product3_10")) Then
                    xProduct3_10 = ""
                Else
                    xProduct3_10 = ds.Tables("daCampaignView").Rows(0)("Product3_10")
                End If

                ' The Image3_n fields hold bare file names at this point and are overwritten with
                ' full paths further down.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_1")) Then
                    xImage3_1 = ""
                Else
                    xImage3_1 = ds.Tables("daCampaignView").Rows(0)("Image3_1")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_2")) Then
                    xImage3_2 = ""
                Else
                    xImage3_2 = ds.Tables("daCampaignView").Rows(0)("Image3_2")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_3")) Then
                    xImage3_3 = ""
                Else
                    xImage3_3 = ds.Tables("daCampaignView").Rows(0)("Image3_3")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_4")) Then
                    xImage3_4 = ""
                Else
                    xImage3_4 = ds.Tables("daCampaignView").Rows(0)("Image3_4")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_5")) Then
                    xImage3_5 = ""
                Else
                    xImage3_5 = ds.Tables("daCampaignView").Rows(0)("Image3_5")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_6")) Then
                    xImage3_6 = ""
                Else
                    xImage3_6 = ds.Tables("daCampaignView").Rows(0)("Image3_6")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_7")) Then
                    xImage3_7 = ""
                Else
                    xImage3_7 = ds.Tables("daCampaignView").Rows(0)("Image3_7")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_8")) Then
                    xImage3_8 = ""
                Else
                    xImage3_8 = ds.Tables("daCampaignView").Rows(0)("Image3_8")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_9")) Then
                    xImage3_9 = ""
                Else
                    xImage3_9 = ds.Tables("daCampaignView").Rows(0)("Image3_9")
                End If
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_10")) Then
                    xImage3_10 = ""
                Else
                    xImage3_10 = ds.Tables("daCampaignView").Rows(0)("Image3_10")
                End If
                ' Audio3 is read like the other columns. Its path is built separately after the
                ' image paths, with its own length rule.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = ds.Tables("daCampaignView").Rows(0)("Audio3")
                End If

                ' The prefix is added even when the column was NULL, so the template then receives
                ' the folder path itself. For example, with xMapPath = "C:\ixsaVex" and Logo3
                ' = "shop.png", xLogo is "C:\ixsaVex\Manager\Images\shop.png". With Logo3
                ' NULL, xLogo is "C:\ixsaVex\Manager\Images\".
                xLogo = xMapPath & "\Manager\Images\" & xLogo3
                ' xGraphic is sent to the movie as "Image", separately from the numbered Image1 to
                ' Image10.
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic3

                ' Each image field is overwritten in place with its full path. Every call first
                ' re-reads these fields from the row, so repeated calls do not stack the prefix.
                ' For example, "sofa.jpg" becomes xMapPath & "\Manager\Images\sofa.jpg".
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

                ' Audio comes from Manager\Audio, not Manager\Images. Unlike the images, a NULL
                ' Audio3 stays empty.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

                ' The inner handler covers only work on the Flash control. The query and field
                ' reads have already succeeded when it fires, so its tag singles out a failure
                ' while loading the movie or setting variables. Variables set before the failing
                ' call stay set, and Play is not reached.
                Try
                    Dim xFlashPath3 As String
                    ' With xMapPath = "C:\ixsaVex" and AdFileName3 = "promo.swf", the path is
                    ' "C:\ixsaVex\Manager\Flash\promo.swf". A NULL AdFileName3 leaves only the
                    ' folder path.
                    xFlashPath3 = xMapPath & "\Manager\Flash\" & xAdFileName3

                    ' BGColor takes the colour string read above, which is "#000000" when the
                    ' column was NULL.
                    AxShockwaveFlash3.BGColor = xPanelC_BGColor
                    ' The current movie is stopped before Movie is reassigned, so the previous ad
                    ' is halted before the new file replaces it.
                    AxShockwaveFlash3.Stop()
                    ' Assigning Movie loads the file. The variables are set only after this, so
                    ' they apply to the newly loaded movie.
                    AxShockwaveFlash3.Movie = xFlashPath3

                    ' The first argument of each SetVariable is the variable name the movie reads.
                    ' These names drop the panel digit 3, so Add3_1 is passed as "Address" and
                    ' Add3_2 as "Address2".
                    AxShockwaveFlash3.SetVariable("BusinessName", xBusinessName3)
                    AxShockwaveFlash3.SetVariable("Email", xEmail3)
                    AxShockwaveFlash3.SetVariable("Logo", xLogo)
                    AxShockwaveFlash3.SetVariable("Address", xAdd3_1)
                    AxShockwaveFlash3.SetVariable("Address2", xAdd3_2)
                    AxShockwaveFlash3.SetVariable("Image", xGraphic)
                    AxShockwaveFlash3.SetVariable("City", xCity3)
                    AxShockwaveFlash3.SetVariable("State", xState3)
                    AxShockwaveFlash3.SetVariable("Zip", xZip3)
                    AxShockwaveFlash3.SetVariable("Phone", xPhone3)
                    AxShockwaveFlash3.SetVariable("Website", xWebsite3)

                    ' Description3_1 to Description3_3 are renumbered to Description1 to
                    ' Description3, while PageTitle3 is passed as "PageTitle".
                    AxShockwaveFlash3.SetVariable("Description1", xDescription3_1)
                    AxShockwaveFlash3.SetVariable("Description2", xDescription3_2)
                    AxShockwaveFlash3.SetVariable("Description3", xDescription3_3)
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle3)

                    ' Each numbered group is passed in index order, so column Desc3_7 reaches the
                    ' movie as Desc7. The same holds for the Price, Product and Image groups
                    ' below.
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

                    ' These values are the full Manager\Images paths built above, not the raw
                    ' column values.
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

                    ' Audio1 gets a Manager\Audio path only when xAudio3 is longer than three
                    ' characters. For example, "jingle.mp3" becomes a full path, while "abc" is
                    ' passed unchanged.
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)

                    ' Play is called last, after every variable is in place.
                    AxShockwaveFlash3.Play()
                Catch exception As System.Exception
                    ' The message goes to the console and is also recorded through the status log
                    ' call below.
                    System.Console.WriteLine(exception.Message)

                    ' xFunctionName and xValue are not locals, so each error overwrites them
                    ' before they are passed to the log. The "_1" tag marks a failure in the Flash
                    ' stage.
                    xFunctionName = "DSP1A_Template3_1"
                    ' For example, an exception message "File not found" is logged as "Error: File
                    ' not found".
                    xValue = "Error: " & exception.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If
        Catch exception As System.Exception
            ' The outer handler catches failures from showing or sizing the control, the query, a
            ' missing column, or building the paths. An exception raised by the inner handler's
            ' own logging also lands here.
            System.Console.WriteLine(exception.Message)

            ' The "_2" tag separates these failures from the Flash-stage failures logged as "_1",
            ' so the log shows which stage failed.
            xFunctionName = "DSP1A_Template3_2"
            xValue = "Error: " & exception.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
