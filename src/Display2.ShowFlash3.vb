' Loads one campaign record for the third display panel and plays its Flash movie with that
' record's text, image and audio values. ShowFlash3 first shows and sizes AxShockwaveFlash3. It
' then queries the Campaign table by xCampaignID and copies the first row's columns into fields
' declared outside this method, turning nulls into empty strings or a default color. Next it
' expands file names into full paths under xMapPath\Manager, and finally loads the movie, passes
' the values in with SetVariable and calls Play. Failures are written to the console and to
' Main.UpdateStatusLog under one of two tags, depending on whether the query stage or the Flash
' stage failed.
Imports System
Imports System.IO
Imports System.Data.OleDb
Imports System.Security.Permissions
Imports System.Data
Imports System.Data.SqlClient
Imports System.Management
Imports WMPLib
Imports Dart.PowerTCP.Ftp
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

#Region "DIsplay Template 3"


    ''' <summary>
    ''' Shows the third Flash control and fills it from the campaign whose ID is in xCampaignID. It
    ''' returns nothing: its results are the fields it sets and the movie it starts. Every exception
    ''' is caught and logged inside this method, so callers never see a failure.
    ''' </summary>
    Private Sub ShowFlash3()
        ' Covers layout, the query and the column copying. Flash loading has its own inner
        ' handler, so its errors are logged under a different tag.
        Try

            ' The control becomes visible before any data is read, so it stays shown even when the
            ' query finds no row or throws.
            AxShockwaveFlash3.Show()

            ' With xDisplayFill set, the control docks to fill its parent. Otherwise it gets a
            ' fixed size from xDisplayPanelC_W and xDisplayPanelC_H at the top-left corner; for
            ' example, 800 and 600 give an 800 by 600 control at (0, 0).
            If xDisplayFill = True Then
                AxShockwaveFlash3.Dock = DockStyle.Fill
            Else
                ' Dock has to be None before Size and Location are applied, because a docked
                ' control's bounds are set by its container.
                AxShockwaveFlash3.Dock = DockStyle.None
                AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
                AxShockwaveFlash3.Location = New Point(0, 0)
            End If

            Dim dbCon2 As SqlConnection
            ' The connection string comes from the application settings. The connection is never
            ' opened explicitly, because Fill opens a closed connection itself and closes it again
            ' afterwards.
            Dim dbConStr2 = My.Settings.ixsaVexConnectionString
            dbCon2 = New SqlConnection(dbConStr2)
            ' Only rows whose CampaignID matches are read. The ID is supplied as a parameter
            ' rather than spliced into the SQL text.
            Dim daSql3 = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim Da3 As SqlDataAdapter
            Da3 = New SqlDataAdapter(daSql3, dbCon2)
            ' AddWithValue infers the parameter type from the value, so the converted campaign ID
            ' is sent as a string parameter.
            Da3.SelectCommand.Parameters.AddWithValue("@CampaignID", If(CStr(xCampaignID), ""))
            Dim Ds3 As DataSet
            Ds3 = New DataSet
            ' The table name given here is the key every later lookup uses. If it is changed here
            ' alone, Tables returns Nothing, the row access throws, and the outer handler logs the
            ' failure.
            Da3.Fill(Ds3, "daCampaignView")
            Dim iCount3 As Integer
            iCount3 = Ds3.Tables("daCampaignView").Rows.Count
            ' With zero rows, no field is touched and no movie is loaded, so the fields keep
            ' whatever an earlier call left in them. With several rows, only Rows(0) is used.
            If iCount3 > 0 Then
                ' Every column follows the same pattern: DBNull becomes an empty string and any
                ' other value is copied as is. A column name missing from the result throws, which
                ' abandons the remaining copies and skips the Flash step.
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = Ds3.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("AdFileName3")) Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = Ds3.Tables("daCampaignView").Rows(0).Item("AdFileName3")
                End If
                ' AdName feeds both xCampaignName and xAdName, so after this block the two fields
                ' hold the same value.
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = Ds3.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = Ds3.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("MediaType3")) Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = Ds3.Tables("daCampaignView").Rows(0).Item("MediaType3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = Ds3.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = Ds3.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                ' The background color alone gets a non-empty default on null, so BGColor is
                ' always given a color string rather than an empty one.
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = Ds3.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Description3_1")) Then
                    xDescription3_1 = ""
                Else
                    xDescription3_1 = Ds3.Tables("daCampaignView").Rows(0).Item("Description3_1")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Description3_2")) Then
                    xDescription3_2 = ""
                Else
                    xDescription3_2 = Ds3.Tables("daCampaignView").Rows(0).Item("Description3_2")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Description3_3")) Then
                    xDescription3_3 = ""
                Else
                    xDescription3_3 = Ds3.Tables("daCampaignView").Rows(0).Item("Description3_3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("BusinessName3")) Then
                    xBusinessName3 = ""
                Else
                    xBusinessName3 = Ds3.Tables("daCampaignView").Rows(0).Item("BusinessName3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Add3_1")) Then
                    xAdd3_1 = ""
                Else
                    xAdd3_1 = Ds3.Tables("daCampaignView").Rows(0).Item("Add3_1")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Add3_2")) Then
                    xAdd3_2 = ""
                Else
                    xAdd3_2 = Ds3.Tables("daCampaignView").Rows(0).Item("Add3_2")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("City3")) Then
                    xCity3 = ""
                Else
                    xCity3 = Ds3.Tables("daCampaignView").Rows(0).Item("City3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("State3")) Then
                    xState3 = ""
                Else
                    xState3 = Ds3.Tables("daCampaignView").Rows(0).Item("State3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Zip3")) Then
                    xZip3 = ""
                Else
                    xZip3 = Ds3.Tables("daCampaignView").Rows(0).Item("Zip3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Phone3")) Then
                    xPhone3 = ""
                Else
                    xPhone3 = Ds3.Tables("daCampaignView").Rows(0).Item("Phone3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Fax3")) Then
                    xFax3 = ""
                Else
                    xFax3 = Ds3.Tables("daCampaignView").Rows(0).Item("Fax3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Email3")) Then
                    xEmail3 = ""
                Else
                    xEmail3 = Ds3.Tables("daCampaignView").Rows(0).Item("Email3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Website3")) Then
                    xWebsite3 = ""
                Else
                    xWebsite3 = Ds3.Tables("daCampaignView").Rows(0).Item("Website3")
                End If
                ' Logo3 and Graphic3 keep the bare file names; the full paths go into xLogo and
                ' xGraphic below, leaving these two fields unchanged.
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Logo3")) Then
                    xLogo3 = ""
                Else
                    xLogo3 = Ds3.Tables("daCampaignView").Rows(0).Item("Logo3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Graphic3")) Then
                    xGraphic3 = ""
                Else
                    xGraphic3 = Ds3.Tables("daCampaignView").Rows(0).Item("Graphic3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("PageTitle3")) Then
                    xPageTitle3 = ""
                Else
                    xPageTitle3 = Ds3.Tables("daCampaignView").Rows(0).Item("PageTitle3")
                End If
                ' The Desc, Price, Product and Image columns come in groups of ten, numbered 1 to
                ' 10, and each group is later sent to the movie under matching numbered names.
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_1")) Then
                    xDesc3_1 = ""
                Else
                    xDesc3_1 = Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_1")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_2")) Then
                    xDesc3_2 = ""
                Else
                    xDesc3_2 = Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_2")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_3")) Then
                    xDesc3_3 = ""
                Else
                    xDesc3_3 = Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_4")) Then
                    xDesc3_4 = ""
                Else
                    xDesc3_4 = Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_4")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_5")) Then
                    xDesc3_5 = ""
                Else
                    xDesc3_5 = Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_5")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_6")) Then
                    xDesc3_6 = ""
                Else
                    xDesc3_6 = Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_6")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_7")) Then
                    xDesc3_7 = ""
                Else
                    xDesc3_7 = Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_7")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_8")) Then
                    xDesc3_8 = ""
                Else
                    xDesc3_8 = Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_8")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_9")) Then
                    xDesc3_9 = ""
                Else
                    xDesc3_9 = Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_9")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_10")) Then
                    xDesc3_10 = ""
                Else
                    xDesc3_10 = Ds3.Tables("daCampaignView").Rows(0).Item("Desc3_10")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Price3_1")) Then
                    xPrice3_1 = ""
                Else
                    xPrice3_1 = Ds3.Tables("daCampaignView").Rows(0).Item("Price3_1")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Price3_2")) Then
                    xPrice3_2 = ""
                Else
                    xPrice3_2 = Ds3.Tables("daCampaignView").Rows(0).Item("Price3_2")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Price3_3")) Then
                    xPrice3_3 = ""
                Else
                    xPrice3_3 = Ds3.Tables("daCampaignView").Rows(0).Item("Price3_3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Price3_4")) Then
                    xPrice3_4 = ""
                Else
                    xPrice3_4 = Ds3.Tables("daCampaignView").Rows(0).Item("Price3_4")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Price3_5")) Then
                    xPrice3_5 = ""
                Else
                    xPrice3_5 = Ds3.Tables("daCampaignView").Rows(0).Item("Price3_5")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Price3_6")) Then
                    xPrice3_6 = ""
                Else
                    xPrice3_6 = Ds3.Tables("daCampaignView").Rows(0).Item("Price3_6")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Price3_7")) Then
                    xPrice3_7 = ""
                Else
                    xPrice3_7 = Ds3.Tables("daCampaignView").Rows(0).Item("Price3_7")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Price3_8")) Then
                    xPrice3_8 = ""
                Else
                    xPrice3_8 = Ds3.Tables("daCampaignView").Rows(0).Item("Price3_8")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Price3_9")) Then
                    xPrice3_9 = ""
                Else
                    xPrice3_9 = Ds3.Tables("daCampaignView").Rows(0).Item("Price3_9")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Price3_10")) Then
                    xPrice3_10 = ""
                Else
                    xPrice3_10 = Ds3.Tables("daCampaignView").Rows(0).Item("Price3_10")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Product3_1")) Then
                    xProduct3_1 = ""
                Else
                    xProduct3_1 = Ds3.Tables("daCampaignView").Rows(0).Item("Product3_1")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Product3_2")) Then
                    xProduct3_2 = ""
                Else
                    xProduct3_2 = Ds3.Tables("daCampaignView").Rows(0).Item("Product3_2")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Product3_3")) Then
                    xProduct3_3 = ""
                Else
                    xProduct3_3 = Ds3.Tables("daCampaignView").Rows(0).Item("Product3_3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Product3_4")) Then
                    xProduct3_4 = ""
                Else
                    xProduct3_4 = Ds3.Tables("daCampaignView").Rows(0).Item("Product3_4")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Product3_5")) Then
                    xProduct3_5 = ""
                Else
                    xProduct3_5 = Ds3.Tables("daCampaignView").Rows(0).Item("Product3_5")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Product3_6")) Then
                    xProduct3_6 = ""
                Else
                    xProduct3_6 = Ds3.Tables("daCampaignView").Rows(0).Item("Product3_6")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Product3_7")) Then
                    xProduct3_7 = ""
                Else
                    xProduct3_7 = Ds3.Tables("daCampaignView").Rows(0).Item("Product3_7")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Product3_8")) Then
                    xProduct3_8 = ""
                Else
                    xProduct3_8 = Ds3.Tables("daCampaignView").Rows(0).Item("Product3_8")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Product3_9")) Then
                    xProduct3_9 = ""
                Else
                    xProduct3_9 = Ds3.Tables("daCampaignView").Rows(0).Item("Product3_9")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Product3_10")) Then
                    xProduct3_10 = ""
                Else
                    xProduct3_10 = Ds3.Tables("daCampaignView").Rows(0).Item("Product3_10")
                End If
                ' Each image field is overwritten in place with a full path further down, so after
                ' this method these fields hold paths, not bare names.
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Image3_1")) Then
                    xImage3_1 = ""
                Else
                    xImage3_1 = Ds3.Tables("daCampaignView").Rows(0).Item("Image3_1")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Image3_2")) Then
                    xImage3_2 = ""
                Else
                    xImage3_2 = Ds3.Tables("daCampaignView").Rows(0).Item("Image3_2")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Image3_3")) Then
                    xImage3_3 = ""
                Else
                    xImage3_3 = Ds3.Tables("daCampaignView").Rows(0).Item("Image3_3")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Image3_4")) Then
                    xImage3_4 = ""
                Else
                    xImage3_4 = Ds3.Tables("daCampaignView").Rows(0).Item("Image3_4")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Image3_5")) Then
                    xImage3_5 = ""
                Else
                    xImage3_5 = Ds3.Tables("daCampaignView").Rows(0).Item("Image3_5")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Image3_6")) Then
                    xImage3_6 = ""
                Else
                    xImage3_6 = Ds3.Tables("daCampaignView").Rows(0).Item("Image3_6")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Image3_7")) Then
                    xImage3_7 = ""
                Else
                    xImage3_7 = Ds3.Tables("daCampaignView").Rows(0).Item("Image3_7")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Image3_8")) Then
                    xImage3_8 = ""
                Else
                    xImage3_8 = Ds3.Tables("daCampaignView").Rows(0).Item("Image3_8")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Image3_9")) Then
                    xImage3_9 = ""
                Else
                    xImage3_9 = Ds3.Tables("daCampaignView").Rows(0).Item("Image3_9")
                End If
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Image3_10")) Then
                    xImage3_10 = ""
                Else
                    xImage3_10 = Ds3.Tables("daCampaignView").Rows(0).Item("Image3_10")
                End If
                ' Audio3 is read like the other columns; its path prefix is added below only when
                ' the value is longer than three characters.
                If IsDBNull(Ds3.Tables("daCampaignView").Rows(0).Item("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = Ds3.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If

                ' Each name is prefixed with the Images folder under xMapPath. With xMapPath
                ' C:\Site and a name logo.png the result is C:\Site\Manager\Images\logo.png. An
                ' empty name yields just C:\Site\Manager\Images\, so the movie always receives a
                ' non-empty path.
                xLogo = xMapPath & "\Manager\Images\" & xLogo3
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic3
                ' Prefixing happens only right after the names were reloaded from the row, so a
                ' repeated call does not stack the folder path twice.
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

                ' Audio is read from the Audio folder, not the Images folder. A null Audio3
                ' stays empty.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

                ' Inner handler: a failure while loading the movie or setting its variables is
                ' logged as DSP_Template3_1 and does not reach the outer handler.
                Try

                    'Display FLash File

                    Dim xDirFlsh3 As String = xMapPath & "\Manager\Flash\" & xAdFileName3

                    ' The background comes from the row's PanelC_BGColor, or from the default
                    ' chosen above when that column was null.
                    AxShockwaveFlash3.BGColor = xPanelC_BGColor

                    ' Current playback is stopped before Movie is pointed at the new file under
                    ' Manager\Flash. An empty AdFileName3 leaves the path as the Flash folder
                    ' itself.
                    AxShockwaveFlash3.Stop()
                    AxShockwaveFlash3.Movie = xDirFlsh3

                    ' Values are passed by name after the movie is assigned and before Play, so
                    ' they are in place when playback starts. The quoted names must match the
                    ' variables the movie reads, or the values are simply not used by it.
                    AxShockwaveFlash3.SetVariable("BusinessName", xBusinessName3)
                    AxShockwaveFlash3.SetVariable("Email", xEmail3)
                    ' Logo and Image receive the full paths built from Logo3 and Graphic3, not the
                    ' bare file names.
                    AxShockwaveFlash3.SetVariable("Logo", xLogo)

                    ' Address fields, city, state, zip, phone and website go through unchanged,
                    ' with null columns already turned into empty strings.
                    AxShockwaveFlash3.SetVariable("Address", xAdd3_1)
                    AxShockwaveFlash3.SetVariable("Address2", xAdd3_2)
                    AxShockwaveFlash3.SetVariable("Image", xGraphic)
                    AxShockwaveFlash3.SetVariable("City", xCity3)
                    AxShockwaveFlash3.SetVariable("State", xState3)
                    AxShockwaveFlash3.SetVariable("Zip", xZip3)
                    AxShockwaveFlash3.SetVariable("Phone", xPhone3)
                    AxShockwaveFlash3.SetVariable("Website", xWebsite3)

                    ' The panel number is dropped from the variable names; for example,
                    ' xDescription3_2 is sent as Description2.
                    AxShockwaveFlash3.SetVariable("Description1", xDescription3_1)
                    AxShockwaveFlash3.SetVariable("Description2", xDescription3_2)
                    AxShockwaveFlash3.SetVariable("Description3", xDescription3_3)

                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle3)

                    ' Desc1 to Desc10 take xDesc3_1 to xDesc3_10 in order. The Price, Product and
                    ' Image groups below follow the same one-to-one numbering.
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

                    ' The image variables receive the full paths built above, including the bare
                    ' folder path for any image column that was null.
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

                    ' Audio1 gets either the full Audio path or, for values of three characters or
                    ' fewer, the raw value. For example, a.mp3 becomes
                    ' xMapPath\Manager\Audio\a.mp3, while abc is sent unchanged.
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)

                    ' Play is called only after every variable above has been set without an
                    ' exception; any earlier failure jumps to the inner handler and the movie is
                    ' not started here.
                    AxShockwaveFlash3.Play()


                Catch objError As Exception
                    ' The message is written to the console first, then to the status log with the
                    ' tag for the Flash stage.
                    Console.WriteLine(objError.Message)
                    ' xFunctionName and xValue are fields set outside this method's scope, so they
                    ' are overwritten here just before being passed to the log.
                    xFunctionName = "DSP_Template3_1"
                    xValue = "Error: " & objError.Message
                    ' The tag lets the status log tell a Flash failure apart from a query failure,
                    ' which is logged as DSP_Template3_2.
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If
        Catch objError As Exception
            ' Outer handler: layout, query and copy failures end here. Columns copied before the
            ' failing one keep their new values, while the later fields keep the values from an
            ' earlier call.
            Console.WriteLine(objError.Message)
            xFunctionName = "DSP_Template3_2"
            xValue = "Error: " & objError.Message
            ' Same logging path as the inner handler, with the query-stage tag.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

#End Region

End Class
