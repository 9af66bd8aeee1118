' Loads one campaign record and feeds it into the third Flash player on the display form.
' ShowFlash3 shows the player and lays it out. It then queries the Campaign table for the row
' whose CampaignID equals xCampaignID and copies its columns into form-level fields, turning
' database nulls into empty strings. Next it turns stored file names into paths under xMapPath,
' points the player at the campaign's movie, passes the fields to the movie as named variables and
' starts playback. Failures are not rethrown; they go to the console and to the main form's status
' log, tagged by the stage that failed.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports WMPLib
Imports System.String
Imports System.Web
Imports Dart.PowerTCP.Ftp.FtpConnection
Imports EACompression

Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

#Region "Template3"

    ''' <summary>
    ''' Nothing is returned; the results are the form fields set here and the state of
    ''' AxShockwaveFlash3. The method reads xDisplayFill, xDisplayPanelC_W, xDisplayPanelC_H,
    ''' xCampaignID and xMapPath, so those must be set before it is called. Fields are overwritten
    ''' only when a row is found; with no matching row they keep the previous campaign's values and
    ''' the player keeps its previous movie.
    ''' </summary>
    Private Sub ShowFlash3()
        Try
            ' The player is shown before any data is loaded, so it stays visible even when the
            ' query fails or finds no row.
            AxShockwaveFlash3.Show()

            ' With fill on, the player covers its whole container. Otherwise docking is switched
            ' off first, because a docked control ignores an explicit size and location. The
            ' player is then given the panel C width and height and pinned to the top-left corner,
            ' e.g. 800 by 600 at (0, 0).
            If xDisplayFill = True Then
                AxShockwaveFlash3.Dock = DockStyle.Fill
            Else
                AxShockwaveFlash3.Dock = DockStyle.None
                AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
                AxShockwaveFlash3.Location = New Point(0, 0)
            End If

            ' The connection is never opened explicitly; SqlDataAdapter.Fill opens a closed
            ' connection for the fill and closes it again afterwards.
            Dim connString3 As String = My.Settings.ixsaVexConnectionString
            Dim myConnection As SqlClient.SqlConnection
            myConnection = New SqlClient.SqlConnection(connString3)
            Dim strSQL3 As String

            ' All columns are selected because the blocks below read many of them by name. If any
            ' of those names is missing from the result, the indexer throws and the outer handler
            ' logs the error, with the fields read before that point already updated.
            strSQL3 = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim myCommand3 As New SqlClient.SqlDataAdapter(strSQL3, myConnection)
            ' CStr turns the ID into text, so AddWithValue creates a string-typed parameter
            ' whatever the type of xCampaignID.
            myCommand3.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds3 As New DataSet

            ' The rows land in a table named daCampaignView inside ds3, and every read below looks
            ' the table up by that name.
            myCommand3.Fill(ds3, "daCampaignView")
            Dim i3 As Integer
            Dim intUB As Integer
            ' The count is used only as a guard. i3 stays 0, so when several rows share the ID,
            ' only the first row returned is read.
            intUB = ds3.Tables("daCampaignView").Rows.Count
            i3 = 0
            ' With zero rows, the whole load-and-play step is skipped and nothing is logged.
            If intUB > 0 Then

                ' Every column follows this pattern: DBNull becomes an empty string, and any other
                ' value is assigned straight from the row as an Object, relying on implicit
                ' conversion to the field's type.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = ds3.Tables("daCampaignView").Rows(i3)("AdvertiserTitle")
                End If

                ' AdFileName3 holds the movie file name; it is later joined to xMapPath and
                ' "\Manager\Flash\" to form the path loaded into the player.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("AdFileName3")) = True Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = ds3.Tables("daCampaignView").Rows(i3)("AdFileName3")
                End If

                ' The AdName column feeds two fields, xCampaignName here and xAdName in the next
                ' block, so after a load both hold the same value.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds3.Tables("daCampaignView").Rows(i3)("AdName")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = ds3.Tables("daCampaignView").Rows(i3)("AdName")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("MediaType3")) = True Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = ds3.Tables("daCampaignView").Rows(i3)("MediaType3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = ds3.Tables("daCampaignView").Rows(i3)("Template")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = ds3.Tables("daCampaignView").Rows(i3)("Layout")
                End If

                ' Unlike the other columns, a null background colour does not become empty; it
                ' defaults to "#000000", so the player's BGColor below still receives a colour
                ' string when the column is unset.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("PanelC_BGColor")) = True Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = ds3.Tables("daCampaignView").Rows(i3)("PanelC_BGColor")
                End If

                ' The three Description3_n columns reach the movie as Description1 to
                ' Description3; they are separate from the ten Desc3_n columns read further down.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Description3_1")) = True Then
                    xDescription3_1 = ""
                Else
                    xDescription3_1 = ds3.Tables("daCampaignView").Rows(i3)("Description3_1")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Description3_2")) = True Then
                    xDescription3_2 = ""
                Else
                    xDescription3_2 = ds3.Tables("daCampaignView").Rows(i3)("Description3_2")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Description3_3")) = True Then
                    xDescription3_3 = ""
                Else
                    xDescription3_3 = ds3.Tables("daCampaignView").Rows(i3)("Description3_3")
                End If

                ' The contact columns from BusinessName3 onward are passed to the movie under
                ' names without the 3 suffix, e.g. City3 as City and Add3_1 as Address.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("BusinessName3")) = True Then
                    xBusinessName3 = ""
                Else
                    xBusinessName3 = ds3.Tables("daCampaignView").Rows(i3)("BusinessName3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Add3_1")) = True Then
                    xAdd3_1 = ""
                Else
                    xAdd3_1 = ds3.Tables("daCampaignView").Rows(i3)("Add3_1")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Add3_2")) = True Then
                    xAdd3_2 = ""
                Else
                    xAdd3_2 = ds3.Tables("daCampaignView").Rows(i3)("Add3_2")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("City3")) = True Then
                    xCity3 = ""
                Else
                    xCity3 = ds3.Tables("daCampaignView").Rows(i3)("City3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("State3")) = True Then
                    xState3 = ""
                Else
                    xState3 = ds3.Tables("daCampaignView").Rows(i3)("State3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Zip3")) = True Then
                    xZip3 = ""
                Else
                    xZip3 = ds3.Tables("daCampaignView").Rows(i3)("Zip3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Phone3")) = True Then
                    xPhone3 = ""
                Else
                    xPhone3 = ds3.Tables("daCampaignView").Rows(i3)("Phone3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Fax3")) = True Then
                    xFax3 = ""
                Else
                    xFax3 = ds3.Tables("daCampaignView").Rows(i3)("Fax3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Email3")) = True Then
                    xEmail3 = ""
                Else
                    xEmail3 = ds3.Tables("daCampaignView").Rows(i3)("Email3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Website3")) = True Then
                    xWebsite3 = ""
                Else
                    xWebsite3 = ds3.Tables("daCampaignView").Rows(i3)("Website3")
                End If

                ' Logo3 and Graphic3 keep the bare stored names. Their full paths go into the
                ' separate fields xLogo and xGraphic below, so these two fields are not touched by
                ' the path step.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Logo3")) = True Then
                    xLogo3 = ""
                Else
                    xLogo3 = ds3.Tables("daCampaignView").Rows(i3)("Logo3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Graphic3")) = True Then
                    xGraphic3 = ""
                Else
                    xGraphic3 = ds3.Tables("daCampaignView").Rows(i3)("Graphic3")
                End If

                ' PageTitle3 reaches the movie as the PageTitle variable.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("PageTitle3")) = True Then
                    xPageTitle3 = ""
                Else
                    xPageTitle3 = ds3.Tables("daCampaignView").Rows(i3)("PageTitle3")
                End If

                ' Desc, Price, Product and Image each come as ten numbered columns. Column n of
                ' each group fills the field with the same suffix and is later passed to the movie
                ' as Desc n, Price n, Product n or Image n.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Desc3_1")) = True Then
                    xDesc3_1 = ""
                Else
                    xDesc3_1 = ds3.Tables("daCampaignView").Rows(i3)("Desc3_1")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Desc3_2")) = True Then
                    xDesc3_2 = ""
                Else
                    xDesc3_2 = ds3.Tables("daCampaignView").Rows(i3)("Desc3_2")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Desc3_3")) = True Then
                    xDesc3_3 = ""
                Else
                    xDesc3_3 = ds3.Tables("daCampaignView").Rows(i3)("Desc3_3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Desc3_4")) = True Then
                    xDesc3_4 = ""
                Else
                    xDesc3_4 = ds3.Tables("daCampaignView").Rows(i3)("Desc3_4")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Desc3_5")) = True Then
                    xDesc3_5 = ""
                Else
                    xDesc3_5 = ds3.Tables("daCampaignView").Rows(i3)("Desc3_5")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Desc3_6")) = True Then
                    xDesc3_6 = ""
                Else
                    xDesc3_6 = ds3.Tables("daCampaignView").Rows(i3)("Desc3_6")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Desc3_7")) = True Then
                    xDesc3_7 = ""
                Else
                    xDesc3_7 = ds3.Tables("daCampaignView").Rows(i3)("Desc3_7")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Desc3_8")) = True Then
                    xDesc3_8 = ""
                Else
                    xDesc3_8 = ds3.Tables("daCampaignView").Rows(i3)("Desc3_8")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Desc3_9")) = True Then
                    xDesc3_9 = ""
                Else
                    xDesc3_9 = ds3.Tables("daCampaignView").Rows(i3)("Desc3_9")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Desc3_10")) = True Then
                    xDesc3_10 = ""
                Else
                    xDesc3_10 = ds3.Tables("daCampaignView").Rows(i3)("Desc3_10")
                End If

                ' An unset price becomes an empty string here rather than zero, so the movie
                ' receives an empty value for it.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Price3_1")) = True Then
                    xPrice3_1 = ""
                Else
                    xPrice3_1 = ds3.Tables("daCampaignView").Rows(i3)("Price3_1")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Price3_2")) = True Then
                    xPrice3_2 = ""
                Else
                    xPrice3_2 = ds3.Tables("daCampaignView").Rows(i3)("Price3_2")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Price3_3")) = True Then
                    xPrice3_3 = ""
                Else
                    xPrice3_3 = ds3.Tables("daCampaignView").Rows(i3)("Price3_3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Price3_4")) = True Then
                    xPrice3_4 = ""
                Else
                    xPrice3_4 = ds3.Tables("daCampaignView").Rows(i3)("Price3_4")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Price3_5")) = True Then
                    xPrice3_5 = ""
                Else
                    xPrice3_5 = ds3.Tables("daCampaignView").Rows(i3)("Price3_5")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Price3_6")) = True Then
                    xPrice3_6 = ""
                Else
                    xPrice3_6 = ds3.Tables("daCampaignView").Rows(i3)("Price3_6")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Price3_7")) = True Then
                    xPrice3_7 = ""
                Else
                    xPrice3_7 = ds3.Tables("daCampaignView").Rows(i3)("Price3_7")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Price3_8")) = True Then
                    xPrice3_8 = ""
                Else
                    xPrice3_8 = ds3.Tables("daCampaignView").Rows(i3)("Price3_8")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Price3_9")) = True Then
                    xPrice3_9 = ""
                Else
                    xPrice3_9 = ds3.Tables("daCampaignView").Rows(i3)("Price3_9")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Price3_10")) = True Then
                    xPrice3_10 = ""
                Else
                    xPrice3_10 = ds3.Tables("daCampaignView").Rows(i3)("Price3_10")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Product3_1")) = True Then
                    xProduct3_1 = ""
                Else
                    xProduct3_1 = ds3.Tables("daCampaignView").Rows(i3)("Product3_1")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Product3_2")) = True Then
                    xProduct3_2 = ""
                Else
                    xProduct3_2 = ds3.Tables("daCampaignView").Rows(i3)("Product3_2")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Product3_3")) = True Then
                    xProduct3_3 = ""
                Else
                    xProduct3_3 = ds3.Tables("daCampaignView").Rows(i3)("Product3_3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Product3_4")) = True Then
                    xProduct3_4 = ""
                Else
                    xProduct3_4 = ds3.Tables("daCampaignView").Rows(i3)("Product3_4")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Product3_5")) = True Then
                    xProduct3_5 = ""
                Else
                    xProduct3_5 = ds3.Tables("daCampaignView").Rows(i3)("Product3_5")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Product3_6")) = True Then
                    xProduct3_6 = ""
                Else
                    xProduct3_6 = ds3.Tables("daCampaignView").Rows(i3)("Product3_6")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Product3_7")) = True Then
                    xProduct3_7 = ""
                Else
                    xProduct3_7 = ds3.Tables("daCampaignView").Rows(i3)("Product3_7")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Product3_8")) = True Then
                    xProduct3_8 = ""
                Else
                    xProduct3_8 = ds3.Tables("daCampaignView").Rows(i3)("Product3_8")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Product3_9")) = True Then
                    xProduct3_9 = ""
                Else
                    xProduct3_9 = ds3.Tables("daCampaignView").Rows(i3)("Product3_9")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Product3_10")) = True Then
                    xProduct3_10 = ""
                Else
                    xProduct3_10 = ds3.Tables("daCampaignView").Rows(i3)("Product3_10")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Image3_1")) = True Then
                    xImage3_1 = ""
                Else
                    xImage3_1 = ds3.Tables("daCampaignView").Rows(i3)("Image3_1")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Image3_2")) = True Then
                    xImage3_2 = ""
                Else
                    xImage3_2 = ds3.Tables("daCampaignView").Rows(i3)("Image3_2")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Image3_3")) = True Then
                    xImage3_3 = ""
                Else
                    xImage3_3 = ds3.Tables("daCampaignView").Rows(i3)("Image3_3")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Image3_4")) = True Then
                    xImage3_4 = ""
                Else
                    xImage3_4 = ds3.Tables("daCampaignView").Rows(i3)("Image3_4")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Image3_5")) = True Then
                    xImage3_5 = ""
                Else
                    xImage3_5 = ds3.Tables("daCampaignView").Rows(i3)("Image3_5")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Image3_6")) = True Then
                    xImage3_6 = ""
                Else
                    xImage3_6 = ds3.Tables("daCampaignView").Rows(i3)("Image3_6")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Image3_7")) = True Then
                    xImage3_7 = ""
                Else
                    xImage3_7 = ds3.Tables("daCampaignView").Rows(i3)("Image3_7")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Image3_8")) = True Then
                    xImage3_8 = ""
                Else
                    xImage3_8 = ds3.Tables("daCampaignView").Rows(i3)("Image3_8")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Image3_9")) = True Then
                    xImage3_9 = ""
                Else
                    xImage3_9 = ds3.Tables("daCampaignView").Rows(i3)("Image3_9")
                End If

                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Image3_10")) = True Then
                    xImage3_10 = ""
                Else
                    xImage3_10 = ds3.Tables("daCampaignView").Rows(i3)("Image3_10")
                End If

                ' Audio3 is read like the other columns, but the path step below handles it
                ' differently from the images.
                If IsDBNull(ds3.Tables("daCampaignView").Rows(i3)("Audio3")) = True Then
                    xAudio3 = ""
                Else
                    xAudio3 = ds3.Tables("daCampaignView").Rows(i3)("Audio3")
                End If

                ' Every path is built the same way, even when the stored name is empty, so an
                ' empty column yields the bare folder path ending in a backslash. For example,
                ' xMapPath "C:\ixsaVex" and Logo3 "logo.png" give
                ' "C:\ixsaVex\Manager\Images\logo.png". Each suffix starts with a backslash,
                ' so xMapPath must not end with one.
                xLogo = xMapPath + "\Manager\Images\" + xLogo3
                xGraphic = xMapPath + "\Manager\Images\" + xGraphic3
                ' The ten image fields are rewritten in place, from bare names to full paths.
                ' After this method runs they hold paths, so prefixing them again without
                ' reloading from the database would double the folder part.
                xImage3_1 = xMapPath + "\Manager\Images\" + xImage3_1
                xImage3_2 = xMapPath + "\Manager\Images\" + xImage3_2
                xImage3_3 = xMapPath + "\Manager\Images\" + xImage3_3
                xImage3_4 = xMapPath + "\Manager\Images\" + xImage3_4
                xImage3_5 = xMapPath + "\Manager\Images\" + xImage3_5
                xImage3_6 = xMapPath + "\Manager\Images\" + xImage3_6
                xImage3_7 = xMapPath + "\Manager\Images\" + xImage3_7
                xImage3_8 = xMapPath + "\Manager\Images\" + xImage3_8
                xImage3_9 = xMapPath + "\Manager\Images\" + xImage3_9
                xImage3_10 = xMapPath + "\Manager\Images\" + xImage3_10
                ' The audio path is built only when the stored name is longer than three
                ' characters, so an empty Audio3 stays empty instead of becoming a bare folder
                ' path. For example, "a.mp3" (5 characters) becomes xMapPath +
                ' "\Manager\Audio\a.mp3", while "" or "abc" reaches the movie unchanged.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath + "\Manager\Audio\" + xAudio3

                ' This inner handler covers only the player calls. A failure here is logged as
                ' DSP2B_Template3_1, after every field has already been refreshed from the
                ' database.
                Try
                    ' The movie path is built like the image paths but under the Flash folder; an
                    ' empty AdFileName3 yields just the folder path.
                    Dim fmA3 As String = xMapPath + "\Manager\Flash\" + xAdFileName3

                    ' The background colour is applied before the movie is loaded.
                    Me.AxShockwaveFlash3.BGColor = xPanelC_BGColor
                    ' Playback is stopped before the new movie is assigned. The variables are set
                    ' only after Movie is assigned, so they go to the movie just loaded, and Play
                    ' comes last, once every value is in place.
                    Me.AxShockwaveFlash3.Stop()
                    Me.AxShockwaveFlash3.Movie = fmA3
                    ' SetVariable sets a variable by name in the loaded movie, so these string
                    ' names, not the form field names, are what the movie sees. Logo and Image
                    ' receive the full paths in xLogo and xGraphic, not the bare names.
                    Me.AxShockwaveFlash3.SetVariable("BusinessName", xBusinessName3)
                    Me.AxShockwaveFlash3.SetVariable("Email", xEmail3)
                    Me.AxShockwaveFlash3.SetVariable("Logo", xLogo)
                    Me.AxShockwaveFlash3.SetVariable("Address", xAdd3_1)
                    Me.AxShockwaveFlash3.SetVariable("Address2", xAdd3_2)
                    Me.AxShockwaveFlash3.SetVariable("Image", xGraphic)
                    Me.AxShockwaveFlash3.SetVariable("City", xCity3)
                    Me.AxShockwaveFlash3.SetVariable("State", xState3)
                    Me.AxShockwaveFlash3.SetVariable("Zip", xZip3)
                    Me.AxShockwaveFlash3.SetVariable("Phone", xPhone3)
                    Me.AxShockwaveFlash3.SetVariable("Website", xWebsite3)
                    Me.AxShockwaveFlash3.SetVariable("Description1", xDescription3_1)
                    Me.AxShockwaveFlash3.SetVariable("Description2", xDescription3_2)
                    Me.AxShockwaveFlash3.SetVariable("Description3", xDescription3_3)
                    Me.AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle3)
                    Me.AxShockwaveFlash3.SetVariable("Desc1", xDesc3_1)
                    Me.AxShockwaveFlash3.SetVariable("Desc2", xDesc3_2)
                    Me.AxShockwaveFlash3.SetVariable("Desc3", xDesc3_3)
                    Me.AxShockwaveFlash3.SetVariable("Desc4", xDesc3_4)
                    Me.AxShockwaveFlash3.SetVariable("Desc5", xDesc3_5)
                    Me.AxShockwaveFlash3.SetVariable("Desc6", xDesc3_6)
                    Me.AxShockwaveFlash3.SetVariable("Desc7", xDesc3_7)
                    Me.AxShockwaveFlash3.SetVariable("Desc8", xDesc3_8)
                    Me.AxShockwaveFlash3.SetVariable("Desc9", xDesc3_9)
                    Me.AxShockwaveFlash3.SetVariable("Desc10", xDesc3_10)
                    Me.AxShockwaveFlash3.SetVariable("Price1", xPrice3_1)
                    Me.AxShockwaveFlash3.SetVariable("Price2", xPrice3_2)
                    Me.AxShockwaveFlash3.SetVariable("Price3", xPrice3_3)
                    Me.AxShockwaveFlash3.SetVariable("Price4", xPrice3_4)
                    Me.AxShockwaveFlash3.SetVariable("Price5", xPrice3_5)
                    Me.AxShockwaveFlash3.SetVariable("Price6", xPrice3_6)
                    Me.AxShockwaveFlash3.SetVariable("Price7", xPrice3_7)
                    Me.AxShockwaveFlash3.SetVariable("Price8", xPrice3_8)
                    Me.AxShockwaveFlash3.SetVariable("Price9", xPrice3_9)
                    Me.AxShockwaveFlash3.SetVariable("Price10", xPrice3_10)
                    Me.AxShockwaveFlash3.SetVariable("Product1", xProduct3_1)
                    Me.AxShockwaveFlash3.SetVariable("Product2", xProduct3_2)
                    Me.AxShockwaveFlash3.SetVariable("Product3", xProduct3_3)
                    Me.AxShockwaveFlash3.SetVariable("Product4", xProduct3_4)
                    Me.AxShockwaveFlash3.SetVariable("Product5", xProduct3_5)
                    Me.AxShockwaveFlash3.SetVariable("Product6", xProduct3_6)
                    Me.AxShockwaveFlash3.SetVariable("Product7", xProduct3_7)
                    Me.AxShockwaveFlash3.SetVariable("Product8", xProduct3_8)
                    Me.AxShockwaveFlash3.SetVariable("Product9", xProduct3_9)
                    Me.AxShockwaveFlash3.SetVariable("Product10", xProduct3_10)
                    ' Image1 to Image10 receive the full paths built above, including the bare
                    ' folder path for any image column that was empty.
                    Me.AxShockwaveFlash3.SetVariable("Image1", xImage3_1)
                    Me.AxShockwaveFlash3.SetVariable("Image2", xImage3_2)
                    Me.AxShockwaveFlash3.SetVariable("Image3", xImage3_3)
                    Me.AxShockwaveFlash3.SetVariable("Image4", xImage3_4)
                    Me.AxShockwaveFlash3.SetVariable("Image5", xImage3_5)
                    Me.AxShockwaveFlash3.SetVariable("Image6", xImage3_6)
                    Me.AxShockwaveFlash3.SetVariable("Image7", xImage3_7)
                    Me.AxShockwaveFlash3.SetVariable("Image8", xImage3_8)
                    Me.AxShockwaveFlash3.SetVariable("Image9", xImage3_9)
                    Me.AxShockwaveFlash3.SetVariable("Image10", xImage3_10)
                    ' Audio1 receives either a full audio path or the raw stored value when that
                    ' value was three characters or shorter.
                    Me.AxShockwaveFlash3.SetVariable("Audio1", xAudio3)
                    Me.AxShockwaveFlash3.Play()
                Catch ex As Exception
                    ' The error goes both to the console and to the status log on the main form.
                    ' xFunctionName and xValue are form-level fields set just before the call, so
                    ' they still hold this error after the method returns.
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP2B_Template3_1"
                    xValue = "Error: " & ex.Message
                    My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
                End Try

            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' The outer handler catches failures in layout, connection, query and column reads.
            ' The tag DSP2B_Template3_2 separates them from player failures logged as _1, and
            ' after such a failure the player calls are never reached.
            xFunctionName = "DSP2B_Template3_2"
            xValue = "Error: " & ex.Message
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

#End Region

End Class
