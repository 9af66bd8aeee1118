' Plays one campaign's Flash movie on the form. It sizes the Flash control, reads the campaign row
' for xCampaignID from the database into the form's x-prefixed fields, turns the image and audio
' names into full paths under xMapPath, then loads the movie from the Flash folder, passes the
' fields into it with SetVariable and starts it. It then writes a display-log entry and arms
' DisplayTimer for xDuration plus one seconds. Everything goes through the form's shared fields,
' so xCampaignID, xMapPath, xDuration, xDisplayFill and the panel size must be set before the
' call. Errors go to the console and the status log instead of being raised.
#Region "Imports"

Imports ThemedWizard
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports System.Management
Imports System.Data.SqlDbType
Imports System.Drawing
Imports System.Drawing.Imaging
Imports AxWMPLib
Imports System.Windows.Forms
Imports System.Windows.Forms.Screen

#End Region

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

#Region "Campaign Player"

    ''' <summary>
    ''' Runs the steps in a fixed order: show and size the control, load the row, build the paths,
    ''' start the movie, write the log, arm the timer. Two nested Try blocks let a failure inside
    ''' the Flash part still reach the display log. A database or column failure skips both the
    ''' movie and the log. The timer is armed after both blocks, so it runs in every case the
    ''' handlers catch.
    ''' </summary>
    Private Sub ShowFlash()
        ' The outer handler covers the connection, the query and every column read. Any exception
        ' there skips the rest of the block, including EnterDisplayLog, and jumps to the
        ' DSP_Template_2 logging.
        Try

            ' The control is made visible before its Dock, Size and Location are set, so the
            ' layout below applies to a shown control.
            AxShockwaveFlash1.Show()

            ' With xDisplayFill True the control docks to fill its container. Otherwise Dock must
            ' be reset to None first, because a docked control ignores explicit Size and Location.
            ' That lets an earlier Fill call switch back to the fixed xDisplayPanelA_W by
            ' xDisplayPanelA_H panel.
            If xDisplayFill = True Then
                AxShockwaveFlash1.Dock = DockStyle.Fill
            Else
                AxShockwaveFlash1.Dock = DockStyle.None
                AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
                ' Pins the fixed-size control to the top-left corner of its container, so a 640 by
                ' 480 panel covers x 0 to 639 and y 0 to 479.
                AxShockwaveFlash1.Location = New System.Drawing.Point(0, 0)
            End If

            ' These locals exist only for the query. Every value read from the row is stored in
            ' form-level fields instead, so it is still there after the method returns.
            Dim cn As SqlConnection
            Dim cnString As String
            Dim daCampaignView As SqlDataAdapter
            Dim dsCampaignView As DataSet
            Dim strSQLCmd As String
            Dim intRows As Integer

            cnString = My.Settings.ixsaVexConnectionString
            cn = New SqlConnection(cnString)

            ' SELECT * returns every column, and the reads below pick them by name. Each named
            ' column must exist in the Campaign table; a missing one makes Item throw, and the
            ' outer handler then abandons the rest of the method.
            strSQLCmd = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"

            daCampaignView = New SqlDataAdapter(strSQLCmd, cn)
            ' The campaign id is bound as a parameter instead of being concatenated into the SQL
            ' text. AddWithValue types the parameter from the value it receives, which here is the
            ' string form produced by CStr.
            daCampaignView.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            dsCampaignView = New DataSet

            ' The result is stored under the table name "daCampaignView", and every later lookup
            ' uses that same string. Renaming it here means changing every
            ' Tables("daCampaignView") reference too.
            daCampaignView.Fill(dsCampaignView, "daCampaignView")

            ' A campaign id that matches nothing gives 0 rows rather than an error. Only Rows(0)
            ' is read below, so if several rows match, the first one returned wins.
            intRows = dsCampaignView.Tables("daCampaignView").Rows.Count

            ' When no row is found, the whole field-loading and movie block is skipped. The fields
            ' keep whatever the previous call left in them, and the control keeps its previous
            ' movie. EnterDisplayLog and the timer still run.
            If intRows > 0 Then

                ' Every column goes through the same pattern: DBNull becomes a default, otherwise
                ' the value is assigned to the field. Assigning DBNull straight to a String field
                ' would throw an invalid-cast exception, so removing a check would send a null
                ' column to the outer handler.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName2")) = True Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdFileName2")
                End If

                ' AdName is read twice, once into xCampaignName here and again into xAdName just
                ' below, so both fields always end up with the same value. xCampaignName is the
                ' one later passed to EnterDisplayLog.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = dsCampaignView.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) = True Then
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = dsCampaignView.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description")) = True Then
                    xDescription = ""
                Else
                    xDescription = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description2")) = True Then
                    xDescription2 = ""
                Else
                    xDescription2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description3")) = True Then
                    xDescription3 = ""
                Else
                    xDescription3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Description3")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("BusinessName")) = True Then
                    xBusinessName = ""
                Else
                    xBusinessName = dsCampaignView.Tables("daCampaignView").Rows(0).Item("BusinessName")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Add1")) = True Then
                    xAdd1 = ""
                Else
                    xAdd1 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Add1")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Add2")) = True Then
                    xAdd2 = ""
                Else
                    xAdd2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Add2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("City")) = True Then
                    xCity = ""
                Else
                    xCity = dsCampaignView.Tables("daCampaignView").Rows(0).Item("City")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("State")) = True Then
                    xState = ""
                Else
                    xState = dsCampaignView.Tables("daCampaignView").Rows(0).Item("State")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Zip")) = True Then
                    xZip = ""
                Else
                    xZip = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Zip")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Phone")) = True Then
                    xPhone = ""
                Else
                    xPhone = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Phone")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Fax")) = True Then
                    xFax = ""
                Else
                    xFax = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Fax")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Email")) = True Then
                    xEmail = ""
                Else
                    xEmail = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Email")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Website")) = True Then
                    xWebsite = ""
                Else
                    xWebsite = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Website")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Logo")) = True Then
                    xLogo = ""
                Else
                    xLogo = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Logo")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Graphic")) = True Then
                    xGraphic = ""
                Else
                    xGraphic = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Graphic")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("PageTitle")) = True Then
                    xPageTitle = ""
                Else
                    xPageTitle = dsCampaignView.Tables("daCampaignView").Rows(0).Item("PageTitle")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc1")) = True Then
                    xDesc1 = ""
                Else
                    xDesc1 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc1")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc2")) = True Then
                    xDesc2 = ""
                Else
                    xDesc2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc3")) = True Then
                    xDesc3 = ""
                Else
                    xDesc3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc3")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4")) = True Then
                    xDesc4 = ""
                Else
                    xDesc4 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc4")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc5")) = True Then
                    xDesc5 = ""
                Else
                    xDesc5 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc5")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc6")) = True Then
                    xDesc6 = ""
                Else
                    xDesc6 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc6")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc7")) = True Then
                    xDesc7 = ""
                Else
                    xDesc7 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc7")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc8")) = True Then
                    xDesc8 = ""
                Else
                    xDesc8 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc8")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc9")) = True Then
                    xDesc9 = ""
                Else
                    xDesc9 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc9")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc10")) = True Then
                    xDesc10 = ""
                Else
                    xDesc10 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Desc10")
                End If

                ' Prices are loaded into string fields like the other columns, and SetVariable
                ' passes them to the movie as text. Any numeric column therefore arrives as its
                ' string conversion.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price1")) = True Then
                    xPrice1 = ""
                Else
                    xPrice1 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price1")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price2")) = True Then
                    xPrice2 = ""
                Else
                    xPrice2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price3")) = True Then
                    xPrice3 = ""
                Else
                    xPrice3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price3")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4")) = True Then
                    xPrice4 = ""
                Else
                    xPrice4 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price4")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price5")) = True Then
                    xPrice5 = ""
                Else
                    xPrice5 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price5")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price6")) = True Then
                    xPrice6 = ""
                Else
                    xPrice6 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price6")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price7")) = True Then
                    xPrice7 = ""
                Else
                    xPrice7 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price7")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price8")) = True Then
                    xPrice8 = ""
                Else
                    xPrice8 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price8")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price9")) = True Then
                    xPrice9 = ""
                Else
                    xPrice9 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price9")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price10")) = True Then
                    xPrice10 = ""
                Else
                    xPrice10 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Price10")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product1")) = True Then
                    xProduct1 = ""
                Else
                    xProduct1 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product1")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product2")) = True Then
                    xProduct2 = ""
                Else
                    xProduct2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product3")) = True Then
                    xProduct3 = ""
                Else
                    xProduct3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product3")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4")) = True Then
                    xProduct4 = ""
                Else
                    xProduct4 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product4")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product5")) = True Then
                    xProduct5 = ""
                Else
                    xProduct5 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product5")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product6")) = True Then
                    xProduct6 = ""
                Else
                    xProduct6 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product6")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product7")) = True Then
                    xProduct7 = ""
                Else
                    xProduct7 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product7")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product8")) = True Then
                    xProduct8 = ""
                Else
                    xProduct8 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product8")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product9")) = True Then
                    xProduct9 = ""
                Else
                    xProduct9 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product9")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product10")) = True Then
                    xProduct10 = ""
                Else
                    xProduct10 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Product10")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image1")) = True Then
                    xImage1 = ""
                Else
                    xImage1 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image1")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image2")) = True Then
                    xImage2 = ""
                Else
                    xImage2 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image2")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image3")) = True Then
                    xImage3 = ""
                Else
                    xImage3 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image3")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4")) = True Then
                    xImage4 = ""
                Else
                    xImage4 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image4")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image5")) = True Then
                    xImage5 = ""
                Else
                    xImage5 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image5")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image6")) = True Then
                    xImage6 = ""
                Else
                    xImage6 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image6")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image7")) = True Then
                    xImage7 = ""
                Else
                    xImage7 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image7")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image8")) = True Then
                    xImage8 = ""
                Else
                    xImage8 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image8")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image9")) = True Then
                    xImage9 = ""
                Else
                    xImage9 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image9")
                End If

                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image10")) = True Then
                    xImage10 = ""
                Else
                    xImage10 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Image10")
                End If

                ' Audio1 is the last column read. The file-name columns that follow are still bare
                ' names and only become full paths in the next step.
                If IsDBNull(dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio1")) = True Then
                    xAudio1 = ""
                Else
                    xAudio1 = dsCampaignView.Tables("daCampaignView").Rows(0).Item("Audio1")
                End If

                ' The logo and graphic names become paths under xMapPath's Manager\Images folder.
                ' For example, xMapPath "D:\Player" and Logo "logo.png" give
                ' "D:\Player\Manager\Images\logo.png". An empty name still gets the prefix,
                ' leaving just the folder path ending in a backslash.
                xLogo = xMapPath & "\Manager\Images\" & xLogo
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic

                ' All ten image fields are prefixed unconditionally in the same way. A slot with
                ' no image therefore still sends the bare Images folder path to the movie rather
                ' than an empty string.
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

                ' Audio is prefixed only when the name is longer than three characters, unlike the
                ' images. "a.mp3" (length 5) becomes a path under Manager\Audio, while an empty
                ' value from a null column stays empty, so the movie can tell that no audio was
                ' given.
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

                ' The inner handler confines Flash control failures to this block. After logging,
                ' control falls through to EnterDisplayLog, so a movie that fails to load is still
                ' recorded as displayed.
                Try

                    Dim xFilePath As String

                    ' The movie file comes from the Manager\Flash folder under xMapPath, using
                    ' AdFileName. AdFileName2 is loaded above but not used for the path here.
                    xFilePath = xMapPath & "\Manager\Flash\" & xAdFileName

                    ' The background colour is applied before the new movie is assigned, so the
                    ' control shows the campaign's colour, or the black default, while the movie
                    ' loads.
                    AxShockwaveFlash1.BGColor = xPanelA_BGColor

                    ' Playback is stopped before Movie is replaced, so the old movie is halted
                    ' before the new file is loaded into the same control.
                    AxShockwaveFlash1.Stop()

                    ' Assigning Movie loads the new file. The SetVariable calls come after it so
                    ' their values go into this newly loaded movie rather than the one it
                    ' replaced.
                    AxShockwaveFlash1.Movie = xFilePath

                    ' Several Flash variable names differ from the column names. Add1 goes in as
                    ' "Address", Graphic as "Image", and Description as "Description1". Add2, Fax,
                    ' AdvertiserTitle, MediaType, Template and Layout are loaded above but not
                    ' passed to the movie here.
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

                    ' Play is called only after every variable is in place, so the movie starts
                    ' with all of its fields already populated.
                    AxShockwaveFlash1.Play()

                Catch ex As Exception

                    ' The message is printed to the console and also recorded through
                    ' Main.UpdateStatusLog. The label DSP_Template_1 marks a failure inside the
                    ' Flash block, as opposed to DSP_Template_2 for the outer one.
                    Console.WriteLine(ex.Message)

                    ' xFunctionName and xValue are form-level fields set just before the call.
                    ' They keep this error text after the method returns.
                    xFunctionName = "DSP_Template_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)

                End Try
            End If

            ' Runs whenever the outer block gets this far, including when no campaign row was
            ' found. In that case it logs whatever xCampaignName held from before. The duration
            ' goes in as a string through CStr.
            EnterDisplayLog(xCampaignName, CStr(xDuration))

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' The label DSP_Template_2 distinguishes these outer failures from the Flash-control
            ' errors logged as DSP_Template_1.
            xFunctionName = "DSP_Template_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

        ' The interval is in milliseconds and adds one second to the duration: xDuration 10 gives
        ' (10 + 1) * 1000 = 11000 ms. This line sits outside both Try blocks, and Timer.Interval
        ' rejects values below 1. So xDuration must be 0 or more, or the exception leaves the
        ' method unhandled.
        DisplayTimer.Interval = (xDuration + 1) * 1000
        ' Enabling the timer here, after either success or a caught failure, means the timer is
        ' armed even when the campaign fails to load.
        DisplayTimer.Enabled = True

    End Sub

#End Region

End Class
