' Shows the third Shockwave Flash control on the form and fills it with one campaign's content
' taken from the database. ShowFlash3 sizes the control, reads a single Campaign row chosen by
' xCampaignID, copies its columns into form fields, and turns file-name columns into full paths
' under xMapPath\Manager. It then loads the campaign's movie, passes the values in as movie
' variables and starts playback. It relies on form state set before the call: xCampaignID,
' xMapPath, xDisplayFill and the panel C width and height. Failures are written to the status log
' through Main.UpdateStatusLog, with one tag for the database stage and another for the movie
' stage.
Option Explicit On

Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System

Imports System.Media
Imports System.Data
Imports System.Data.SqlClient
Imports AxShockwaveFlashObjects
Imports WMPLib
Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs xCampaignID and xMapPath to be set before it is called. Each call reads everything
    ''' again from the database, so the path prefixes added further down are applied once to fresh
    ''' values and never pile up across calls.
    ''' </summary>
    Private Sub ShowFlash3()
        ' The outer handler covers sizing, the query and the column reads. The movie stage has its
        ' own handler lower down, so the log tag shows which of the two stages failed.
        Try
            ' The control is shown before the query runs. If the query fails or finds no row, it
            ' stays visible with whatever movie and variables it already had.
            AxShockwaveFlash3.Show()
            ' When xDisplayFill is True the control fills its parent and follows its size.
            ' Otherwise it gets a fixed size at the top-left corner; for example, a panel C width
            ' of 640 and height of 480 gives a 640×480 control at (0,0).
            If xDisplayFill = True Then
                AxShockwaveFlash3.Dock = DockStyle.Fill
            Else
                ' Docking has to be reset to None first. While the control is docked with Fill,
                ' layout overrides any Size and Location set on it.
                AxShockwaveFlash3.Dock = DockStyle.None
                AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
                AxShockwaveFlash3.Location = New Point(0, 0)
            End If

            Dim objMasterConnection As SqlConnection
            Dim xConnStr As String
            ' The connection string comes from the application settings, so this method reads from
            ' whichever database those settings name.
            xConnStr = My.Settings.ixsaVexConnectionString
            ' The connection is never opened here. SqlDataAdapter.Fill opens a closed connection
            ' for the duration of the fill and closes it again afterwards.
            objMasterConnection = New SqlConnection(xConnStr)

            Dim objDataAdapter As SqlDataAdapter
            Dim objDataSet As DataSet
            Dim xSQLString As String

            ' SELECT * brings back every column, and the reads below look columns up by name. If
            ' any named column is missing from Campaign, Item throws, the outer handler logs the
            ' error, and the fields already assigned keep their new values while the rest keep the
            ' previous campaign's values.
            xSQLString = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            objDataAdapter = New SqlDataAdapter(xSQLString, objMasterConnection)
            ' The parameter type is inferred from a String, so the server converts it to compare
            ' with CampaignID. Passing it as a parameter keeps the id value out of the SQL text.
            objDataAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", Convert.ToString(xCampaignID))
            objDataSet = New DataSet()

            ' The result goes into a DataSet table named daCampaignView. Every later read refers
            ' to the table by that name, so the name here and in the reads must match.
            objDataAdapter.Fill(objDataSet, "daCampaignView")
            Dim xCount As Integer
            ' A count of zero means the campaign id matched nothing.
            xCount = objDataSet.Tables("daCampaignView").Rows.Count

            ' With no matching row, no field is updated, nothing is logged and no movie is loaded.
            ' If several rows match, only the first (Rows(0)) is used.
            If xCount > 0 Then
                ' Each column is read with the same pattern: DBNull becomes an empty string, and
                ' anything else is assigned from Object to a String field. That assignment relies
                ' on implicit conversion, which works because the file turns on Option Explicit
                ' but not Option Strict.
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = objDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")) = True Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = objDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")
                End If

                ' AdName is read twice, here into xCampaignName and again below into xAdName, so
                ' both fields end up holding the same value.
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = objDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = objDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")) = True Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = objDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")
                End If
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = objDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = objDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                End If

                ' This is the only column whose null default is not empty. Black "#000000" is used
                ' because the value is later assigned to the control's BGColor, which takes a hex
                ' colour string.
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) = True Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = objDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If

                ' The three Description3 columns go to the movie as Description1 to Description3.
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Description3_1")) = True Then
                    xDescription3_1 = ""
                Else
                    xDescription3_1 = objDataSet.Tables("daCampaignView").Rows(0).Item("Description3_1")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Description3_2")) = True Then
                    xDescription3_2 = ""
                Else
                    xDescription3_2 = objDataSet.Tables("daCampaignView").Rows(0).Item("Description3_2")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Description3_3")) = True Then
                    xDescription3_3 = ""
                Else
                    xDescription3_3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Description3_3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("BusinessName3")) = True Then
                    xBusinessName3 = ""
                Else
                    xBusinessName3 = objDataSet.Tables("daCampaignView").Rows(0).Item("BusinessName3")
                End If

                ' The two address lines go to the movie as Address and Address2.
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Add3_1")) = True Then
                    xAdd3_1 = ""
                Else
                    xAdd3_1 = objDataSet.Tables("daCampaignView").Rows(0).Item("Add3_1")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Add3_2")) = True Then
                    xAdd3_2 = ""
                Else
                    xAdd3_2 = objDataSet.Tables("daCampaignView").Rows(0).Item("Add3_2")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("City3")) = True Then
                    xCity3 = ""
                Else
                    xCity3 = objDataSet.Tables("daCampaignView").Rows(0).Item("City3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("State3")) = True Then
                    xState3 = ""
                Else
                    xState3 = objDataSet.Tables("daCampaignView").Rows(0).Item("State3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Zip3")) = True Then
                    xZip3 = ""
                Else
                    xZip3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Zip3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Phone3")) = True Then
                    xPhone3 = ""
                Else
                    xPhone3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Phone3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Fax3")) = True Then
                    xFax3 = ""
                Else
                    xFax3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Fax3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Email3")) = True Then
                    xEmail3 = ""
                Else
                    xEmail3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Email3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Website3")) = True Then
                    xWebsite3 = ""
                Else
                    xWebsite3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Website3")
                End If

                ' Logo3 and Graphic3 hold bare file names at this point. Further down they are
                ' joined to the Images folder path into xLogo and xGraphic, while these fields
                ' keep the bare names.
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Logo3")) = True Then
                    xLogo3 = ""
                Else
                    xLogo3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Logo3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Graphic3")) = True Then
                    xGraphic3 = ""
                Else
                    xGraphic3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Graphic3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("PageTitle3")) = True Then
                    xPageTitle3 = ""
                Else
                    xPageTitle3 = objDataSet.Tables("daCampaignView").Rows(0).Item("PageTitle3")
                End If

                ' Desc, Price, Product and Image each have ten numbered columns. Slot n of each
                ' group goes to the movie variable with the same group name and n, for example
                ' Desc3_4 to Desc4.
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_1")) = True Then
                    xDesc3_1 = ""
                Else
                    xDesc3_1 = objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_1")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_2")) = True Then
                    xDesc3_2 = ""
                Else
                    xDesc3_2 = objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_2")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_3")) = True Then
                    xDesc3_3 = ""
                Else
                    xDesc3_3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_4")) = True Then
                    xDesc3_4 = ""
                Else
                    xDesc3_4 = objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_4")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_5")) = True Then
                    xDesc3_5 = ""
                Else
                    xDesc3_5 = objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_5")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_6")) = True Then
                    xDesc3_6 = ""
                Else
                    xDesc3_6 = objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_6")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_7")) = True Then
                    xDesc3_7 = ""
                Else
                    xDesc3_7 = objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_7")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_8")) = True Then
                    xDesc3_8 = ""
                Else
                    xDesc3_8 = objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_8")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_9")) = True Then
                    xDesc3_9 = ""
                Else
                    xDesc3_9 = objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_9")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_10")) = True Then
                    xDesc3_10 = ""
                Else
                    xDesc3_10 = objDataSet.Tables("daCampaignView").Rows(0).Item("Desc3_10")
                End If

                ' Prices are kept as strings. A non-null numeric column value is converted to text
                ' by the implicit conversion, not formatted explicitly.
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_1")) = True Then
                    xPrice3_1 = ""
                Else
                    xPrice3_1 = objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_1")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_2")) = True Then
                    xPrice3_2 = ""
                Else
                    xPrice3_2 = objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_2")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_3")) = True Then
                    xPrice3_3 = ""
                Else
                    xPrice3_3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_4")) = True Then
                    xPrice3_4 = ""
                Else
                    xPrice3_4 = objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_4")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_5")) = True Then
                    xPrice3_5 = ""
                Else
                    xPrice3_5 = objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_5")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_6")) = True Then
                    xPrice3_6 = ""
                Else
                    xPrice3_6 = objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_6")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_7")) = True Then
                    xPrice3_7 = ""
                Else
                    xPrice3_7 = objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_7")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_8")) = True Then
                    xPrice3_8 = ""
                Else
                    xPrice3_8 = objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_8")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_9")) = True Then
                    xPrice3_9 = ""
                Else
                    xPrice3_9 = objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_9")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_10")) = True Then
                    xPrice3_10 = ""
                Else
                    xPrice3_10 = objDataSet.Tables("daCampaignView").Rows(0).Item("Price3_10")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_1")) = True Then
                    xProduct3_1 = ""
                Else
                    xProduct3_1 = objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_1")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_2")) = True Then
                    xProduct3_2 = ""
                Else
                    xProduct3_2 = objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_2")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_3")) = True Then
                    xProduct3_3 = ""
                Else
                    xProduct3_3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_4")) = True Then
                    xProduct3_4 = ""
                Else
                    xProduct3_4 = objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_4")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_5")) = True Then
                    xProduct3_5 = ""
                Else
                    xProduct3_5 = objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_5")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_6")) = True Then
                    xProduct3_6 = ""
                Else
                    xProduct3_6 = objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_6")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_7")) = True Then
                    xProduct3_7 = ""
                Else
                    xProduct3_7 = objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_7")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_8")) = True Then
                    xProduct3_8 = ""
                Else
                    xProduct3_8 = objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_8")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_9")) = True Then
                    xProduct3_9 = ""
                Else
                    xProduct3_9 = objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_9")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_10")) = True Then
                    xProduct3_10 = ""
                Else
                    xProduct3_10 = objDataSet.Tables("daCampaignView").Rows(0).Item("Product3_10")
                End If

                ' Image3_1 to Image3_10 are read as bare file names and are replaced by full paths
                ' a few steps further down.
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_1")) = True Then
                    xImage3_1 = ""
                Else
                    xImage3_1 = objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_1")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_2")) = True Then
                    xImage3_2 = ""
                Else
                    xImage3_2 = objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_2")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_3")) = True Then
                    xImage3_3 = ""
                Else
                    xImage3_3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_3")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_4")) = True Then
                    xImage3_4 = ""
                Else
                    xImage3_4 = objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_4")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_5")) = True Then
                    xImage3_5 = ""
                Else
                    xImage3_5 = objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_5")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_6")) = True Then
                    xImage3_6 = ""
                Else
                    xImage3_6 = objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_6")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_7")) = True Then
                    xImage3_7 = ""
                Else
                    xImage3_7 = objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_7")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_8")) = True Then
                    xImage3_8 = ""
                Else
                    xImage3_8 = objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_8")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_9")) = True Then
                    xImage3_9 = ""
                Else
                    xImage3_9 = objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_9")
                End If

                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_10")) = True Then
                    xImage3_10 = ""
                Else
                    xImage3_10 = objDataSet.Tables("daCampaignView").Rows(0).Item("Image3_10")
                End If

                ' Audio3 keeps its bare value here. The prefix added later applies only when the
                ' name is longer than three characters: "x.wav" (length 5) becomes a full path,
                ' while a three-character value like "abc" stays bare.
                If IsDBNull(objDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")) = True Then
                    xAudio3 = ""
                Else
                    xAudio3 = objDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If

                ' Example: with xMapPath "C:\App" and Logo3 "a.png", xLogo becomes
                ' "C:\App\Manager\Images\a.png". An empty Logo3 or Graphic3 still gets the prefix,
                ' which leaves just the folder path.
                xLogo = xMapPath & "\Manager\Images\" & xLogo3
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic3

                ' The image fields are overwritten in place with full paths. As with the logo, an
                ' empty image slot becomes the bare Images folder path rather than staying empty.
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



                ' Audio files live in their own folder, separate from the images. An empty Audio3
                ' stays empty, unlike the images.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

                ' Errors from loading the movie or setting variables are caught here and logged
                ' under a separate tag. The campaign fields assigned above keep their new values
                ' either way.
                Try
                    Dim xSWFapp As String

                    ' The movie file is taken from the Flash folder under xMapPath. An empty
                    ' AdFileName3 produces just the folder path.
                    xSWFapp = xMapPath & "\Manager\Flash\" & xAdFileName3

                    ' The background colour is applied before the new movie is assigned. It is
                    ' either the campaign's PanelC_BGColor or black when that column is null.
                    AxShockwaveFlash3.BGColor = xPanelC_BGColor
                    ' Playback of whatever movie was loaded before is stopped before the Movie
                    ' property is changed.
                    AxShockwaveFlash3.Stop()
                    ' The variables are pushed after this assignment so that they go to the newly
                    ' assigned movie rather than to the previous one.
                    AxShockwaveFlash3.Movie = xSWFapp

                    ' The movie's variable names drop the "3" suffix carried by the form fields.
                    ' Logo and Image receive the full paths in xLogo and xGraphic, not the bare
                    ' Logo3 and Graphic3 names.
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
                    AxShockwaveFlash3.SetVariable("Description1", xDescription3_1)
                    AxShockwaveFlash3.SetVariable("Description2", xDescription3_2)
                    AxShockwaveFlash3.SetVariable("Description3", xDescription3_3)
                    AxShockwaveFlash3.SetVariable("PageTitle", xPageTitle3)

                    ' Desc1 to Desc10 receive xDesc3_1 to xDesc3_10. Empty columns arrive as empty
                    ' strings, not as missing variables.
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

                    ' Price1 to Price10 follow the same one-to-one numbering as the Desc group.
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

                    ' Product1 to Product10 follow the same one-to-one numbering as the Desc
                    ' group.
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

                    ' The Image variables receive the full paths built above, so an empty slot
                    ' sends the bare Images folder path.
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

                    ' Audio1 receives either a full Audio folder path or the bare value, depending
                    ' on the length check above, and an empty string when Audio3 was null.
                    AxShockwaveFlash3.SetVariable("Audio1", xAudio3)

                    ' Playback starts only after every variable has been set.
                    AxShockwaveFlash3.Play()

                Catch ex As Exception
                    ' The message goes both to the console and to the status log. The tag ending
                    ' in _1 marks a failure in the movie stage.
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP2A_Template3_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If
        Catch ex As Exception
            ' The tag ending in _2 marks a failure before the movie stage: sizing, the connection,
            ' the query, or a missing column.
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP2A_Template3_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub


End Class
