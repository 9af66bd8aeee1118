' ShowFlash4 shows the fourth Flash control and fits it to the display area. It then reads one
' Campaign row for xCampaignID and copies its columns into variables declared outside this method,
' turning DBNull into defaults and file names into full paths under xMapPath\Manager. Last, it
' loads the Flash movie, hands it every value as a named variable, and plays it. Before calling,
' xCampaignID, xMapPath, xDisplayFill and the panel D width and height must already be set. Errors
' are written to the console and to Main.UpdateStatusLog with one of two tags, so a log line shows
' whether the data stage or the Flash stage failed.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Management
Imports System.Data.SqlClient
Imports Dart.PowerTCP.Ftp
Imports Microsoft


Partial Public Class Display1A
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes no arguments and returns nothing; its results are the loaded variables and the movie
    ''' playing on AxShockwaveFlash4. Each call reloads every value from the database, so the
    ''' variables always reflect the latest campaign row that was found.
    ''' </summary>
    Private Sub ShowFlash4()
        ' The outer Try covers layout, the query and the column reads; any failure there is logged
        ' as DSP1A_Template4_2 and is not rethrown, so the caller carries on as if the call
        ' succeeded.
        Try
            ' The control is made visible before it is laid out and before the movie is loaded, so
            ' it appears even if the query below fails.
            AxShockwaveFlash4.Show()
            ' With fill on, the control docks to its whole parent. Otherwise it gets the fixed
            ' panel D size at the top-left corner; for example, a width of 800 and a height of 600
            ' give an 800x600 control at (0,0).
            If xDisplayFill = True Then
                AxShockwaveFlash4.Dock = DockStyle.Fill
            Else
                ' Docking must be set to None first, because a docked control's Size and Location
                ' are managed by its parent and would override the values set next.
                AxShockwaveFlash4.Dock = DockStyle.None
                AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
                AxShockwaveFlash4.Location = New Point(0, 0)
            End If
            ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection
            ' for the query and closes it again afterwards.
            Dim xConn As String = My.Settings.ixsaVexConnectionString
            Dim xDBConnection As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection(xConn)
            ' SELECT * returns every column, and each column named below must exist in Campaign; a
            ' missing name makes Item throw, which lands in the outer Catch.
            Dim xSQLString As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim xDA As SqlDataAdapter = New SqlDataAdapter(xSQLString, xDBConnection)
            ' The campaign ID is sent as a parameter rather than joined into the SQL text. The
            ' two-argument If substitutes an empty string only when the conversion gives Nothing.
            xDA.SelectCommand.Parameters.AddWithValue("@CampaignID", If(CStr(xCampaignID), ""))
            Dim xDS As DataSet = New DataSet
            ' The table name given here is only a key for looking the table up again below.
            xDA.Fill(xDS, "daCampaignView")
            Dim xRowCount As Integer = xDS.Tables("daCampaignView").Rows.Count
            ' With no matching row, nothing is assigned and the movie is not reloaded, so the
            ' control keeps showing whatever it had before. With several rows, only the first is
            ' used.
            If xRowCount > 0 Then
                ' Each line follows the same pattern: a DBNull column becomes an empty string, and
                ' any other value is assigned through VB's implicit conversion to the variable's
                ' type.
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then : xAdvertiserTitle = "" : Else : xAdvertiserTitle = xDS.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdFileName4")) = True Then : xAdFileName4 = "" : Else : xAdFileName4 = xDS.Tables("daCampaignView").Rows(0).Item("AdFileName4") : End If
                ' The AdName column feeds two variables, xCampaignName here and xAdName on the
                ' next line.
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then : xCampaignName = "" : Else : xCampaignName = xDS.Tables("daCampaignView").Rows(0).Item("AdName") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then : xAdName = "" : Else : xAdName = xDS.Tables("daCampaignView").Rows(0).Item("AdName") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("MediaType4")) = True Then : xMediaType4 = "" : Else : xMediaType4 = xDS.Tables("daCampaignView").Rows(0).Item("MediaType4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Template")) = True Then : xTemplate = "" : Else : xTemplate = xDS.Tables("daCampaignView").Rows(0).Item("Template") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then : xLayout = "" : Else : xLayout = xDS.Tables("daCampaignView").Rows(0).Item("Layout") : End If
                ' Unlike the other columns, a null background color falls back to "#000000"
                ' instead of an empty string, so BGColor below always receives a color string.
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) = True Then : xPanelD_BGColor = "#000000" : Else : xPanelD_BGColor = xDS.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor") : End If
                ' The three Description4_n columns are separate from the ten Desc4_n columns below
                ' and go to different movie variables.
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Description4_1")) = True Then : xDescription4_1 = "" : Else : xDescription4_1 = xDS.Tables("daCampaignView").Rows(0).Item("Description4_1") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Description4_2")) = True Then : xDescription4_2 = "" : Else : xDescription4_2 = xDS.Tables("daCampaignView").Rows(0).Item("Description4_2") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Description4_3")) = True Then : xDescription4_3 = "" : Else : xDescription4_3 = xDS.Tables("daCampaignView").Rows(0).Item("Description4_3") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("BusinessName4")) = True Then : xBusinessName4 = "" : Else : xBusinessName4 = xDS.Tables("daCampaignView").Rows(0).Item("BusinessName4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Add4_1")) = True Then : xAdd4_1 = "" : Else : xAdd4_1 = xDS.Tables("daCampaignView").Rows(0).Item("Add4_1") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Add4_2")) = True Then : xAdd4_2 = "" : Else : xAdd4_2 = xDS.Tables("daCampaignView").Rows(0).Item("Add4_2") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("City4")) = True Then : xCity4 = "" : Else : xCity4 = xDS.Tables("daCampaignView").Rows(0).Item("City4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("State4")) = True Then : xState4 = "" : Else : xState4 = xDS.Tables("daCampaignView").Rows(0).Item("State4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Zip4")) = True Then : xZip4 = "" : Else : xZip4 = xDS.Tables("daCampaignView").Rows(0).Item("Zip4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Phone4")) = True Then : xPhone4 = "" : Else : xPhone4 = xDS.Tables("daCampaignView").Rows(0).Item("Phone4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Fax4")) = True Then : xFax4 = "" : Else : xFax4 = xDS.Tables("daCampaignView").Rows(0).Item("Fax4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Email4")) = True Then : xEmail4 = "" : Else : xEmail4 = xDS.Tables("daCampaignView").Rows(0).Item("Email4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Website4")) = True Then : xWebsite4 = "" : Else : xWebsite4 = xDS.Tables("daCampaignView").Rows(0).Item("Website4") : End If
                ' Logo4 and Graphic4 hold bare file names; the full paths are built into xLogo and
                ' xGraphic below, leaving xLogo4 and xGraphic4 as the names.
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Logo4")) = True Then : xLogo4 = "" : Else : xLogo4 = xDS.Tables("daCampaignView").Rows(0).Item("Logo4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Graphic4")) = True Then : xGraphic4 = "" : Else : xGraphic4 = xDS.Tables("daCampaignView").Rows(0).Item("Graphic4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("PageTitle4")) = True Then : xPageTitle4 = "" : Else : xPageTitle4 = xDS.Tables("daCampaignView").Rows(0).Item("PageTitle4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4_1")) = True Then : xDesc4_1 = "" : Else : xDesc4_1 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4_1") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4_2")) = True Then : xDesc4_2 = "" : Else : xDesc4_2 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4_2") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4_3")) = True Then : xDesc4_3 = "" : Else : xDesc4_3 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4_3") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4_4")) = True Then : xDesc4_4 = "" : Else : xDesc4_4 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4_4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4_5")) = True Then : xDesc4_5 = "" : Else : xDesc4_5 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4_5") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4_6")) = True Then : xDesc4_6 = "" : Else : xDesc4_6 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4_6") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4_7")) = True Then : xDesc4_7 = "" : Else : xDesc4_7 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4_7") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4_8")) = True Then : xDesc4_8 = "" : Else : xDesc4_8 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4_8") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4_9")) = True Then : xDesc4_9 = "" : Else : xDesc4_9 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4_9") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Desc4_10")) = True Then : xDesc4_10 = "" : Else : xDesc4_10 = xDS.Tables("daCampaignView").Rows(0).Item("Desc4_10") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4_1")) = True Then : xPrice4_1 = "" : Else : xPrice4_1 = xDS.Tables("daCampaignView").Rows(0).Item("Price4_1") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4_2")) = True Then : xPrice4_2 = "" : Else : xPrice4_2 = xDS.Tables("daCampaignView").Rows(0).Item("Price4_2") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4_3")) = True Then : xPrice4_3 = "" : Else : xPrice4_3 = xDS.Tables("daCampaignView").Rows(0).Item("Price4_3") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4_4")) = True Then : xPrice4_4 = "" : Else : xPrice4_4 = xDS.Tables("daCampaignView").Rows(0).Item("Price4_4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4_5")) = True Then : xPrice4_5 = "" : Else : xPrice4_5 = xDS.Tables("daCampaignView").Rows(0).Item("Price4_5") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4_6")) = True Then : xPrice4_6 = "" : Else : xPrice4_6 = xDS.Tables("daCampaignView").Rows(0).Item("Price4_6") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4_7")) = True Then : xPrice4_7 = "" : Else : xPrice4_7 = xDS.Tables("daCampaignView").Rows(0).Item("Price4_7") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4_8")) = True Then : xPrice4_8 = "" : Else : xPrice4_8 = xDS.Tables("daCampaignView").Rows(0).Item("Price4_8") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4_9")) = True Then : xPrice4_9 = "" : Else : xPrice4_9 = xDS.Tables("daCampaignView").Rows(0).Item("Price4_9") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Price4_10")) = True Then : xPrice4_10 = "" : Else : xPrice4_10 = xDS.Tables("daCampaignView").Rows(0).Item("Price4_10") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4_1")) = True Then : xProduct4_1 = "" : Else : xProduct4_1 = xDS.Tables("daCampaignView").Rows(0).Item("Product4_1") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4_2")) = True Then : xProduct4_2 = "" : Else : xProduct4_2 = xDS.Tables("daCampaignView").Rows(0).Item("Product4_2") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4_3")) = True Then : xProduct4_3 = "" : Else : xProduct4_3 = xDS.Tables("daCampaignView").Rows(0).Item("Product4_3") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4_4")) = True Then : xProduct4_4 = "" : Else : xProduct4_4 = xDS.Tables("daCampaignView").Rows(0).Item("Product4_4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4_5")) = True Then : xProduct4_5 = "" : Else : xProduct4_5 = xDS.Tables("daCampaignView").Rows(0).Item("Product4_5") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4_6")) = True Then : xProduct4_6 = "" : Else : xProduct4_6 = xDS.Tables("daCampaignView").Rows(0).Item("Product4_6") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4_7")) = True Then : xProduct4_7 = "" : Else : xProduct4_7 = xDS.Tables("daCampaignView").Rows(0).Item("Product4_7") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4_8")) = True Then : xProduct4_8 = "" : Else : xProduct4_8 = xDS.Tables("daCampaignView").Rows(0).Item("Product4_8") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4_9")) = True Then : xProduct4_9 = "" : Else : xProduct4_9 = xDS.Tables("daCampaignView").Rows(0).Item("Product4_9") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Product4_10")) = True Then : xProduct4_10 = "" : Else : xProduct4_10 = xDS.Tables("daCampaignView").Rows(0).Item("Product4_10") : End If
                ' The ten Image4_n variables first receive bare file names and are overwritten
                ' with full paths a few lines down.
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4_1")) = True Then : xImage4_1 = "" : Else : xImage4_1 = xDS.Tables("daCampaignView").Rows(0).Item("Image4_1") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4_2")) = True Then : xImage4_2 = "" : Else : xImage4_2 = xDS.Tables("daCampaignView").Rows(0).Item("Image4_2") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4_3")) = True Then : xImage4_3 = "" : Else : xImage4_3 = xDS.Tables("daCampaignView").Rows(0).Item("Image4_3") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4_4")) = True Then : xImage4_4 = "" : Else : xImage4_4 = xDS.Tables("daCampaignView").Rows(0).Item("Image4_4") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4_5")) = True Then : xImage4_5 = "" : Else : xImage4_5 = xDS.Tables("daCampaignView").Rows(0).Item("Image4_5") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4_6")) = True Then : xImage4_6 = "" : Else : xImage4_6 = xDS.Tables("daCampaignView").Rows(0).Item("Image4_6") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4_7")) = True Then : xImage4_7 = "" : Else : xImage4_7 = xDS.Tables("daCampaignView").Rows(0).Item("Image4_7") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4_8")) = True Then : xImage4_8 = "" : Else : xImage4_8 = xDS.Tables("daCampaignView").Rows(0).Item("Image4_8") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4_9")) = True Then : xImage4_9 = "" : Else : xImage4_9 = xDS.Tables("daCampaignView").Rows(0).Item("Image4_9") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Image4_10")) = True Then : xImage4_10 = "" : Else : xImage4_10 = xDS.Tables("daCampaignView").Rows(0).Item("Image4_10") : End If
                If IsDBNull(xDS.Tables("daCampaignView").Rows(0).Item("Audio4")) = True Then : xAudio4 = "" : Else : xAudio4 = xDS.Tables("daCampaignView").Rows(0).Item("Audio4") : End If
                ' Paths are built even when the name is empty. With xMapPath "C:\Site" and an
                ' empty Logo4, xLogo becomes "C:\Site\Manager\Images\", the folder itself. Audio
                ' is handled differently: it is prefixed only when the name is longer than three
                ' characters, so a three-character value passes through unchanged.
                xLogo = xMapPath & "\Manager\Images\" & xLogo4
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic4
                ' Each image variable is replaced in place. This is sound only because the column
                ' reads above reassign them on every call; otherwise a second pass would prefix
                ' the folder twice.
                xImage4_1 = xMapPath & "\Manager\Images\" & xImage4_1
                xImage4_2 = xMapPath & "\Manager\Images\" & xImage4_2
                xImage4_3 = xMapPath & "\Manager\Images\" & xImage4_3
                xImage4_4 = xMapPath & "\Manager\Images\" & xImage4_4
                xImage4_5 = xMapPath & "\Manager\Images\" & xImage4_5
                xImage4_6 = xMapPath & "\Manager\Images\" & xImage4_6
                xImage4_7 = xMapPath & "\Manager\Images\" & xImage4_7
                xImage4_8 = xMapPath & "\Manager\Images\" & xImage4_8
                xImage4_9 = xMapPath & "\Manager\Images\" & xImage4_9
                xImage4_10 = xMapPath & "\Manager\Images\" & xImage4_10
                ' Audio files resolve under the Audio folder, not Images. An empty Audio4 stays
                ' empty.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4

                ' The inner Try isolates failures of the Flash control and logs them as
                ' DSP1A_Template4_1. By this point all variables have already been updated, even
                ' if the movie fails to load.
                Try
                    ' The movie file is taken from the Flash folder. An empty AdFileName4 leaves
                    ' just the folder path, which the Movie assignment is then given.
                    Dim xFlashPath As String = xMapPath & "\Manager\Flash\" & xAdFileName4
                    ' The background color is applied before the new movie is assigned.
                    AxShockwaveFlash4.BGColor = xPanelD_BGColor
                    ' Stopping first halts the current movie before it is replaced.
                    AxShockwaveFlash4.Stop()
                    ' The variables below are set only after Movie is assigned, so they go to the
                    ' newly loaded movie rather than the one it replaces.
                    AxShockwaveFlash4.Movie = xFlashPath
                    ' The first argument is the variable name the movie reads. These names drop
                    ' the "4" suffix carried by the columns and variables, so the same movie names
                    ' would work for the other panels.
                    AxShockwaveFlash4.SetVariable("BusinessName", xBusinessName4)
                    AxShockwaveFlash4.SetVariable("Email", xEmail4)
                    ' Logo and Image receive the built paths xLogo and xGraphic, not the bare
                    ' names read from the row.
                    AxShockwaveFlash4.SetVariable("Logo", xLogo)
                    AxShockwaveFlash4.SetVariable("Address", xAdd4_1)
                    AxShockwaveFlash4.SetVariable("Address2", xAdd4_2)
                    AxShockwaveFlash4.SetVariable("Image", xGraphic)
                    AxShockwaveFlash4.SetVariable("City", xCity4)
                    AxShockwaveFlash4.SetVariable("State", xState4)
                    AxShockwaveFlash4.SetVariable("Zip", xZip4)
                    AxShockwaveFlash4.SetVariable("Phone", xPhone4)
                    AxShockwaveFlash4.SetVariable("Website", xWebsite4)
                    ' Description1 to Description3 and Desc1 to Desc10 are distinct movie
                    ' variables fed from distinct columns.
                    AxShockwaveFlash4.SetVariable("Description1", xDescription4_1)
                    AxShockwaveFlash4.SetVariable("Description2", xDescription4_2)
                    AxShockwaveFlash4.SetVariable("Description3", xDescription4_3)
                    AxShockwaveFlash4.SetVariable("PageTitle", xPageTitle4)
                    AxShockwaveFlash4.SetVariable("Desc1", xDesc4_1)
                    AxShockwaveFlash4.SetVariable("Desc2", xDesc4_2)
                    AxShockwaveFlash4.SetVariable("Desc3", xDesc4_3)
                    AxShockwaveFlash4.SetVariable("Desc4", xDesc4_4)
                    AxShockwaveFlash4.SetVariable("Desc5", xDesc4_5)
                    AxShockwaveFlash4.SetVariable("Desc6", xDesc4_6)
                    AxShockwaveFlash4.SetVariable("Desc7", xDesc4_7)
                    AxShockwaveFlash4.SetVariable("Desc8", xDesc4_8)
                    AxShockwaveFlash4.SetVariable("Desc9", xDesc4_9)
                    AxShockwaveFlash4.SetVariable("Desc10", xDesc4_10)
                    ' Prices are passed as whatever string the column produced; no formatting or
                    ' numeric check is applied.
                    AxShockwaveFlash4.SetVariable("Price1", xPrice4_1)
                    AxShockwaveFlash4.SetVariable("Price2", xPrice4_2)
                    AxShockwaveFlash4.SetVariable("Price3", xPrice4_3)
                    AxShockwaveFlash4.SetVariable("Price4", xPrice4_4)
                    AxShockwaveFlash4.SetVariable("Price5", xPrice4_5)
                    AxShockwaveFlash4.SetVariable("Price6", xPrice4_6)
                    AxShockwaveFlash4.SetVariable("Price7", xPrice4_7)
                    AxShockwaveFlash4.SetVariable("Price8", xPrice4_8)
                    AxShockwaveFlash4.SetVariable("Price9", xPrice4_9)
                    AxShockwaveFlash4.SetVariable("Price10", xPrice4_10)
                    AxShockwaveFlash4.SetVariable("Product1", xProduct4_1)
                    AxShockwaveFlash4.SetVariable("Product2", xProduct4_2)
                    AxShockwaveFlash4.SetVariable("Product3", xProduct4_3)
                    AxShockwaveFlash4.SetVariable("Product4", xProduct4_4)
                    AxShockwaveFlash4.SetVariable("Product5", xProduct4_5)
                    AxShockwaveFlash4.SetVariable("Product6", xProduct4_6)
                    AxShockwaveFlash4.SetVariable("Product7", xProduct4_7)
                    AxShockwaveFlash4.SetVariable("Product8", xProduct4_8)
                    AxShockwaveFlash4.SetVariable("Product9", xProduct4_9)
                    AxShockwaveFlash4.SetVariable("Product10", xProduct4_10)
                    ' Image1 to Image10 receive full paths, or the bare Images folder path where
                    ' the column was null or empty.
                    AxShockwaveFlash4.SetVariable("Image1", xImage4_1)
                    AxShockwaveFlash4.SetVariable("Image2", xImage4_2)
                    AxShockwaveFlash4.SetVariable("Image3", xImage4_3)
                    AxShockwaveFlash4.SetVariable("Image4", xImage4_4)
                    AxShockwaveFlash4.SetVariable("Image5", xImage4_5)
                    AxShockwaveFlash4.SetVariable("Image6", xImage4_6)
                    AxShockwaveFlash4.SetVariable("Image7", xImage4_7)
                    AxShockwaveFlash4.SetVariable("Image8", xImage4_8)
                    AxShockwaveFlash4.SetVariable("Image9", xImage4_9)
                    AxShockwaveFlash4.SetVariable("Image10", xImage4_10)
                    ' Audio1 receives a full path only when the name was longer than three
                    ' characters; otherwise it gets the raw value, which may be empty.
                    AxShockwaveFlash4.SetVariable("Audio1", xAudio4)
                    ' Play is called last so the movie starts only after every variable has been
                    ' handed over.
                    AxShockwaveFlash4.Play()
                Catch ex As Exception
                    ' The message goes to the console and to the status log; the movie may be left
                    ' stopped or partly loaded.
                    Console.WriteLine(ex.Message)
                    ' xFunctionName and xValue are shared variables that are overwritten just
                    ' before being passed to the log, so they keep the details of the most recent
                    ' error.
                    xFunctionName = "DSP1A_Template4_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If
        Catch ex As Exception
            ' Reached for layout, connection, query or column failures. In these cases the movie
            ' is never stopped or reloaded.
            Console.WriteLine(ex.Message)
            ' The _2 tag marks failures outside the Flash stage, which the inner handler logs as
            ' _1.
            xFunctionName = "DSP1A_Template4_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
End Class
