' Loads one campaign's row from the Campaign table and plays its Flash movie in the
' AxShockwaveFlash3 control. ShowFlash3 first lays out the control. It then copies the needed
' columns into shared form fields, turning database nulls into empty strings. Next it prefixes
' stored file names with xMapPath to build full paths. Finally it points the control at the movie
' file, pushes the fields into it as Flash variables and starts playback. Query and copy failures
' are caught apart from failures while driving the control, and each is logged under its own
' function name through Main.UpdateStatusLog. xCampaignID, xMapPath and the panel size fields are
' only read here, so they must hold the wanted values before the call.
Imports System.IO
Imports System.IO.Path

Imports System.Data
Imports System.Data.SqlClient

Partial Public Class Display
    Inherits System.Windows.Forms.Form


    '########## Begin Template 3 - Square 1 ##########
    Private Sub ShowFlash3()
        ' The outer Try covers layout, the query and the column copy. Any exception here stops the
        ' rest of the method and is logged as DSP_Template3_2, such as a connection failure or a
        ' column name missing from the result. Fields assigned before the failing column keep
        ' their new values, while later fields keep what they held from an earlier call.
        Try
            AxShockwaveFlash3.Show()
            ' Layout runs before the query, so the control is shown even when no campaign row is
            ' found or the query fails, and it still holds whatever movie it had loaded before.
            If xDisplayFill = True Then
                AxShockwaveFlash3.Dock = DockStyle.Fill
            Else
                ' Without fill, the control is sized to xDisplayPanelC_W by xDisplayPanelC_H and
                ' pinned to the top-left of its container. Dock is cleared first because a docked
                ' control takes its size from the container instead.
                AxShockwaveFlash3.Dock = DockStyle.None
                AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
                AxShockwaveFlash3.Location = New Point(0, 0)
            End If
            Dim cString As String = My.Settings.ixsaVexConnectionString
            ' The connection is never opened here: SqlDataAdapter.Fill opens a closed connection
            ' for the query and closes it again afterwards.
            Dim cn As New SqlConnection(cString)
            Dim cmd As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim da As New SqlDataAdapter(cmd, cn)
            ' The campaign ID goes in as a named parameter, not as part of the SQL text. Because
            ' the value passes through CStr, AddWithValue sends it as a string parameter.
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", If(CStr(xCampaignID), ""))
            Dim ds As New DataSet
            ' Fill stores the result as a table named daCampaignView inside the DataSet, and every
            ' later lookup uses that exact name. If several rows match, only the first is read
            ' below.
            da.Fill(ds, "daCampaignView")
            Dim rowCount As Integer = ds.Tables("daCampaignView").Rows.Count
            ' When no row matches, nothing below runs: no field changes, no movie is loaded and
            ' nothing is logged.
            If rowCount > 0 Then
                ' Each column follows the same pattern: a database null becomes an empty string,
                ' and any other value is assigned to the field, so later code and the Flash
                ' variables never receive DBNull. A column name that is not in the result makes
                ' the row indexer throw, which ends up in the outer Catch.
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
                ' AdName fills two fields, xCampaignName here and xAdName in the next block, so
                ' after a full load both hold the same text.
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
                ' The background color is the one column with a non-empty default. A null gives
                ' "#000000", which is later written to the control's BGColor, so the control never
                ' gets an empty color string.
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = ds.Tables("daCampaignView").Rows(0)("PanelC_BGColor")
                End If
                '################## Print data from the recordsource #################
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
                ' The contact columns from BusinessName3 through Graphic3 are copied as stored.
                ' Logo3 and Graphic3 hold bare file names that get a folder prefix further down.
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
                '################## Print data from the recordsource #################
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("PageTitle3")) Then
                    xPageTitle3 = ""
                Else
                    xPageTitle3 = ds.Tables("daCampaignView").Rows(0)("PageTitle3")
                End If
                ' The numbered groups Desc3_n, Price3_n, Product3_n and Image3_n each have ten
                ' slots. Slot n of each group is later sent as Descn, Pricen, Productn and Imagen,
                ' so keeping the numbering aligned keeps one item's text, price, product and
                ' picture on the same index.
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
                '################## Print data from the recordsource #################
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
                '################## Print data from the recordsource #################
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
                '################## Print data from the recordsource #################
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Image3_1")) Then
                    ' A null image becomes empty here, but unlike audio it is still prefixed
                    ' below. An unused slot therefore reaches the movie as the bare Images folder
                    ' path.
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
                '################## Print data from the recordsource #################
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = ds.Tables("daCampaignView").Rows(0)("Audio3")
                End If
                '################## Insert virtual directory into the path #################
                xLogo = xMapPath & "\Manager\Images\" & xLogo3
                ' Logo and graphic paths go into xLogo and xGraphic, so xLogo3 and xGraphic3 keep
                ' the bare names, while the Image fields are overwritten in place. For example,
                ' with xMapPath "C:\Site" and Image3_1 "shoe.jpg", xImage3_1 becomes
                ' "C:\Site\Manager\Images\shoe.jpg", and a blank name yields
                ' "C:\Site\Manager\Images\".
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic3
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
                ' Audio is prefixed only when its name is longer than three characters, so the
                ' empty value left by a null stays empty. For example, "a.mp3" becomes xMapPath &
                ' "\Manager\Audio\a.mp3", while "abc" is passed on unchanged.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3
                ' The inner Try isolates errors raised while driving the Flash control and logs
                ' them as DSP_Template3_1, so they can be told apart from query errors. The fields
                ' loaded above stay set either way.
                Try
                    ' The movie file comes from AdFileName3 under the Flash folder. A null
                    ' AdFileName3 leaves this path pointing at the folder itself.
                    Dim xFlashDirectory As String = xMapPath & "\Manager\Flash\" & xAdFileName3
                    ' The color is applied before the new movie is assigned, using the "#000000"
                    ' default when the column was null.
                    AxShockwaveFlash3.BGColor = xPanelC_BGColor
                    ' The running movie is stopped before Movie is reassigned, so the previous
                    ' advert is not left playing during the switch.
                    AxShockwaveFlash3.Stop()
                    ' Assigning Movie makes the control load the new file. The SetVariable calls
                    ' come after it so the values go to the movie just loaded rather than the one
                    ' that was stopped.
                    AxShockwaveFlash3.Movie = xFlashDirectory
                    ' The Flash variable names drop the panel number: BusinessName receives
                    ' xBusinessName3, Address and Address2 receive the two address lines, and so
                    ' on. These names must match the variables the movie file reads.
                    AxShockwaveFlash3.SetVariable("BusinessName", xBusinessName3)
                    AxShockwaveFlash3.SetVariable("Email", xEmail3)
                    ' Logo and, a few lines down, Image receive the prefixed paths from xLogo and
                    ' xGraphic, not the bare names still held in xLogo3 and xGraphic3.
                    AxShockwaveFlash3.SetVariable("Logo", xLogo)
                    AxShockwaveFlash3.SetVariable("Address", xAdd3_1)
                    AxShockwaveFlash3.SetVariable("Address2", xAdd3_2)
                    AxShockwaveFlash3.SetVariable("Image", xGraphic)
                    AxShockwaveFlash3.SetVariable("City", xCity3)
                    AxShockwaveFlash3.SetVariable("State", xState3)
                    AxShockwaveFlash3.SetVariable("Zip", xZip3)
                    AxShockwaveFlash3.SetVariable("Phone", xPhone3)
                    AxShockwaveFlash3.SetVariable("Website", xWebsite3)
                    ' Description1 to Description3 come from the Description3_n columns and are a
                    ' separate set from Desc1 to Desc10, which come from the Desc3_n columns.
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
                    ' Audio1 gets either the full path built above or the short value that the
                    ' length test left unchanged, including an empty string.
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)
                    ' Play is the last step, so playback starts only after every variable has been
                    ' assigned.
                    AxShockwaveFlash3.Play()
                Catch ex As Exception
                    ' Each error is written to the console and also recorded through
                    ' Main.UpdateStatusLog. xFunctionName and xValue are shared fields overwritten
                    ' just before the call, so afterwards they hold the most recent error.
                    System.Console.WriteLine(ex.Message)
                    xFunctionName = "DSP_Template3_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If
        Catch ex As Exception
            ' This handler covers layout, query and column-copy failures. Its tag,
            ' DSP_Template3_2, separates these entries from the control errors logged by the inner
            ' handler.
            System.Console.WriteLine(ex.Message)
            xFunctionName = "DSP_Template3_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    '########## End Template 3 - Square 1 ##########

End Class
