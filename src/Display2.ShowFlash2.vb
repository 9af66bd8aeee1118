' Loads one campaign row for the form's second display panel and plays its Flash ad with that
' row's data. ShowFlash2 first shows and sizes the AxShockwaveFlash2 control, then queries the
' Campaign table by xCampaignID. It copies each column into a form-level field, where NULL becomes
' an empty string, or black for the panel colour. It then turns the logo, graphic, image, audio
' and movie file names into full paths under xMapPath\Manager and passes the values to the movie
' through SetVariable before calling Play. Errors are caught in two nested stages and written to
' the console and to Main.UpdateStatusLog, each stage with its own tag.
Imports System.Data.SqlClient

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

#Region "Flash Ad Display #2"

    ' Flash Ad Display #2
    Private Sub ShowFlash2()
        ' The outer Try covers layout, the query and the field copying. Any failure there, such as
        ' a connection error or a column name the table lacks, skips the rest of the method and is
        ' logged under "DSP_Template2_2". Failures in the Flash calls are caught by the inner Try
        ' instead.
        Try

            ' The control is made visible before any data is loaded, so it stays shown even if the
            ' query throws or returns no row.
            AxShockwaveFlash2.Show()

            ' xDisplayFill picks the layout. True docks the player to fill its container;
            ' otherwise it is undocked and given the fixed panel size at the container's top-left
            ' corner.
            If xDisplayFill = True Then
                AxShockwaveFlash2.Dock = DockStyle.Fill
            Else
                ' Dock is reset to None before Size and Location are set, because a docked control
                ' has its bounds set by its container.
                AxShockwaveFlash2.Dock = DockStyle.None
                ' For example, xDisplayPanelB_W = 640 and xDisplayPanelB_H = 360 give a 640 x 360
                ' player whose corner sits at (0, 0).
                AxShockwaveFlash2.Size = New Size(xDisplayPanelB_W, xDisplayPanelB_H)
                AxShockwaveFlash2.Location = New Point(0, 0)
            End If

            ' Campaign Data
            Dim strConnection As String = My.Settings.ixsaVexConnectionString
            ' The connection is not opened here; SqlDataAdapter.Fill opens a closed connection
            ' itself and closes it again when the fill ends.
            Dim MyConnection As SqlConnection = New SqlConnection(strConnection)
            Dim strSQLCampaign As String
            ' SELECT * fetches every column. Each column name read below must exist in the
            ' Campaign table, or the lookup throws and the outer Catch logs it.
            strSQLCampaign = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim daCampaign As SqlDataAdapter = New SqlDataAdapter(strSQLCampaign, MyConnection)
            ' The ID goes in as a parameter rather than being joined into the SQL text. CStr turns
            ' xCampaignID into text, so 42 becomes "42", and If(..., "") substitutes an empty
            ' string when the conversion yields Nothing.
            daCampaign.SelectCommand.Parameters.AddWithValue("@CampaignID", If(CStr(xCampaignID), ""))
            ' A new DataSet is built on every call, so each call reads fresh data and nothing is
            ' cached between calls.
            Dim dsCampaign As DataSet = New DataSet
            Dim cyCampaign As Integer
            ' The result table is named "daCampaignView", and every lookup below uses that name,
            ' so the two must change together.
            daCampaign.Fill(dsCampaign, "daCampaignView")
            ' Only the row count decides the path. With zero rows the whole copy, path and Flash
            ' block is skipped, the fields keep whatever values an earlier call left, the player
            ' is not reloaded, and nothing is logged.
            cyCampaign = dsCampaign.Tables("daCampaignView").Rows.Count
            If cyCampaign > 0 Then

                ' Only the first row is read; if several rows share the CampaignID, the others are
                ' ignored. Each column follows the same pattern: a database NULL becomes an empty
                ' string, and any other value is assigned to the matching form field.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = dsCampaign.Tables("daCampaignView").Rows(0)("AdvertiserTitle")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = dsCampaign.Tables("daCampaignView").Rows(0)("AdFileName2")
                End If

                ' The AdName column feeds both xCampaignName and xAdName, so after a row is found
                ' the two fields always hold the same value.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = dsCampaign.Tables("daCampaignView").Rows(0)("AdName")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = dsCampaign.Tables("daCampaignView").Rows(0)("AdName")
                End If

                ' MediaType2, Template and Layout, like AdvertiserTitle, are only stored in form
                ' fields; this method does not send them to the movie.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("MediaType2")) Then
                    xMediaType2 = ""
                Else
                    xMediaType2 = dsCampaign.Tables("daCampaignView").Rows(0)("MediaType2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = dsCampaign.Tables("daCampaignView").Rows(0)("Template")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = dsCampaign.Tables("daCampaignView").Rows(0)("Layout")
                End If

                ' PanelB_BGColor is the only column whose NULL default is not empty. It falls back
                ' to "#000000", so the BGColor assignment below receives a colour string.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("PanelB_BGColor")) Then
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = dsCampaign.Tables("daCampaignView").Rows(0)("PanelB_BGColor")
                End If

                ' Description2_1 to Description2_3 are sent as "Description1" to "Description3", a
                ' set separate from the ten Desc values read further down.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Description2_1")) Then
                    xDescription2_1 = ""
                Else
                    xDescription2_1 = dsCampaign.Tables("daCampaignView").Rows(0)("Description2_1")
                End If
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Description2_2")) Then
                    xDescription2_2 = ""
                Else
                    xDescription2_2 = dsCampaign.Tables("daCampaignView").Rows(0)("Description2_2")
                End If
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Description2_3")) Then
                    xDescription2_3 = ""
                Else
                    xDescription2_3 = dsCampaign.Tables("daCampaignView").Rows(0)("Description2_3")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("BusinessName2")) Then
                    xBusinessName2 = ""
                Else
                    xBusinessName2 = dsCampaign.Tables("daCampaignView").Rows(0)("BusinessName2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Add2_1")) Then
                    xAdd2_1 = ""
                Else
                    xAdd2_1 = dsCampaign.Tables("daCampaignView").Rows(0)("Add2_1")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Add2_2")) Then
                    xAdd2_2 = ""
                Else
                    xAdd2_2 = dsCampaign.Tables("daCampaignView").Rows(0)("Add2_2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("City2")) Then
                    xCity2 = ""
                Else
                    xCity2 = dsCampaign.Tables("daCampaignView").Rows(0)("City2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("State2")) Then
                    xState2 = ""
                Else
                    xState2 = dsCampaign.Tables("daCampaignView").Rows(0)("State2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Zip2")) Then
                    xZip2 = ""
                Else
                    xZip2 = dsCampaign.Tables("daCampaignView").Rows(0)("Zip2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Phone2")) Then
                    xPhone2 = ""
                Else
                    xPhone2 = dsCampaign.Tables("daCampaignView").Rows(0)("Phone2")
                End If

                ' Fax2 is stored but, unlike the other contact columns, is not passed to the movie
                ' in this method.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Fax2")) Then
                    xFax2 = ""
                Else
                    xFax2 = dsCampaign.Tables("daCampaignView").Rows(0)("Fax2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Email2")) Then
                    xEmail2 = ""
                Else
                    xEmail2 = dsCampaign.Tables("daCampaignView").Rows(0)("Email2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Website2")) Then
                    xWebsite2 = ""
                Else
                    xWebsite2 = dsCampaign.Tables("daCampaignView").Rows(0)("Website2")
                End If

                ' Logo2 and Graphic2 keep the raw file names; the full paths built from them go
                ' into separate fields, xLogo and xGraphic.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Logo2")) Then
                    xLogo2 = ""
                Else
                    xLogo2 = dsCampaign.Tables("daCampaignView").Rows(0)("Logo2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Graphic2")) Then
                    xGraphic2 = ""
                Else
                    xGraphic2 = dsCampaign.Tables("daCampaignView").Rows(0)("Graphic2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("PageTitle2")) Then
                    xPageTitle2 = ""
                Else
                    xPageTitle2 = dsCampaign.Tables("daCampaignView").Rows(0)("PageTitle2")
                End If

                ' Desc, Price, Product and Image each run from 1 to 10 and line up one to one with
                ' the numbered variables sent to the movie below.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_1")) Then
                    xDesc2_1 = ""
                Else
                    xDesc2_1 = dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_1")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_2")) Then
                    xDesc2_2 = ""
                Else
                    xDesc2_2 = dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_3")) Then
                    xDesc2_3 = ""
                Else
                    xDesc2_3 = dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_3")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_4")) Then
                    xDesc2_4 = ""
                Else
                    xDesc2_4 = dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_4")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_5")) Then
                    xDesc2_5 = ""
                Else
                    xDesc2_5 = dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_5")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_6")) Then
                    xDesc2_6 = ""
                Else
                    xDesc2_6 = dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_6")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_7")) Then
                    xDesc2_7 = ""
                Else
                    xDesc2_7 = dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_7")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_8")) Then
                    xDesc2_8 = ""
                Else
                    xDesc2_8 = dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_8")
                End If
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_9")) Then
                    xDesc2_9 = ""
                Else
                    xDesc2_9 = dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_9")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_10")) Then
                    xDesc2_10 = ""
                Else
                    xDesc2_10 = dsCampaign.Tables("daCampaignView").Rows(0)("Desc2_10")
                End If

                ' Prices are stored and sent exactly as read, with no number formatting, and a
                ' NULL price becomes an empty string, not zero.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Price2_1")) Then
                    xPrice2_1 = ""
                Else
                    xPrice2_1 = dsCampaign.Tables("daCampaignView").Rows(0)("Price2_1")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Price2_2")) Then
                    xPrice2_2 = ""
                Else
                    xPrice2_2 = dsCampaign.Tables("daCampaignView").Rows(0)("Price2_2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Price2_3")) Then
                    xPrice2_3 = ""
                Else
                    xPrice2_3 = dsCampaign.Tables("daCampaignView").Rows(0)("Price2_3")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Price2_4")) Then
                    xPrice2_4 = ""
                Else
                    xPrice2_4 = dsCampaign.Tables("daCampaignView").Rows(0)("Price2_4")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Price2_5")) Then
                    xPrice2_5 = ""
                Else
                    xPrice2_5 = dsCampaign.Tables("daCampaignView").Rows(0)("Price2_5")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Price2_6")) Then
                    xPrice2_6 = ""
                Else
                    xPrice2_6 = dsCampaign.Tables("daCampaignView").Rows(0)("Price2_6")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Price2_7")) Then
                    xPrice2_7 = ""
                Else
                    xPrice2_7 = dsCampaign.Tables("daCampaignView").Rows(0)("Price2_7")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Price2_8")) Then
                    xPrice2_8 = ""
                Else
                    xPrice2_8 = dsCampaign.Tables("daCampaignView").Rows(0)("Price2_8")
                End If
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Price2_9")) Then
                    xPrice2_9 = ""
                Else
                    xPrice2_9 = dsCampaign.Tables("daCampaignView").Rows(0)("Price2_9")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Price2_10")) Then
                    xPrice2_10 = ""
                Else
                    xPrice2_10 = dsCampaign.Tables("daCampaignView").Rows(0)("Price2_10")
                End If
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Product2_1")) Then
                    xProduct2_1 = ""
                Else
                    xProduct2_1 = dsCampaign.Tables("daCampaignView").Rows(0)("Product2_1")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Product2_2")) Then
                    xProduct2_2 = ""
                Else
                    xProduct2_2 = dsCampaign.Tables("daCampaignView").Rows(0)("Product2_2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Product2_3")) Then
                    xProduct2_3 = ""
                Else
                    xProduct2_3 = dsCampaign.Tables("daCampaignView").Rows(0)("Product2_3")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Product2_4")) Then
                    xProduct2_4 = ""
                Else
                    xProduct2_4 = dsCampaign.Tables("daCampaignView").Rows(0)("Product2_4")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Product2_5")) Then
                    xProduct2_5 = ""
                Else
                    xProduct2_5 = dsCampaign.Tables("daCampaignView").Rows(0)("Product2_5")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Product2_6")) Then
                    xProduct2_6 = ""
                Else
                    xProduct2_6 = dsCampaign.Tables("daCampaignView").Rows(0)("Product2_6")
                End If


                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Product2_7")) Then
                    xProduct2_7 = ""
                Else
                    xProduct2_7 = dsCampaign.Tables("daCampaignView").Rows(0)("Product2_7")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Product2_8")) Then
                    xProduct2_8 = ""
                Else
                    xProduct2_8 = dsCampaign.Tables("daCampaignView").Rows(0)("Product2_8")
                End If
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Product2_9")) Then
                    xProduct2_9 = ""
                Else
                    xProduct2_9 = dsCampaign.Tables("daCampaignView").Rows(0)("Product2_9")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Product2_10")) Then
                    xProduct2_10 = ""
                Else
                    xProduct2_10 = dsCampaign.Tables("daCampaignView").Rows(0)("Product2_10")
                End If

                ' Image2_1 to Image2_10 hold plain file names here; a few lines below, each is
                ' overwritten in place with its full path.
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Image2_1")) Then
                    xImage2_1 = ""
                Else
                    xImage2_1 = dsCampaign.Tables("daCampaignView").Rows(0)("Image2_1")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Image2_2")) Then
                    xImage2_2 = ""
                Else
                    xImage2_2 = dsCampaign.Tables("daCampaignView").Rows(0)("Image2_2")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Image2_3")) Then
                    xImage2_3 = ""
                Else
                    xImage2_3 = dsCampaign.Tables("daCampaignView").Rows(0)("Image2_3")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Image2_4")) Then
                    xImage2_4 = ""
                Else
                    xImage2_4 = dsCampaign.Tables("daCampaignView").Rows(0)("Image2_4")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Image2_5")) Then
                    xImage2_5 = ""
                Else
                    xImage2_5 = dsCampaign.Tables("daCampaignView").Rows(0)("Image2_5")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Image2_6")) Then
                    xImage2_6 = ""
                Else
                    xImage2_6 = dsCampaign.Tables("daCampaignView").Rows(0)("Image2_6")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Image2_7")) Then
                    xImage2_7 = ""
                Else
                    xImage2_7 = dsCampaign.Tables("daCampaignView").Rows(0)("Image2_7")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Image2_8")) Then
                    xImage2_8 = ""
                Else
                    xImage2_8 = dsCampaign.Tables("daCampaignView").Rows(0)("Image2_8")
                End If
                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Image2_9")) Then
                    xImage2_9 = ""
                Else
                    xImage2_9 = dsCampaign.Tables("daCampaignView").Rows(0)("Image2_9")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Image2_10")) Then
                    xImage2_10 = ""
                Else
                    xImage2_10 = dsCampaign.Tables("daCampaignView").Rows(0)("Image2_10")
                End If

                If IsDBNull(dsCampaign.Tables("daCampaignView").Rows(0)("Audio2")) Then
                    xAudio2 = ""
                Else
                    xAudio2 = dsCampaign.Tables("daCampaignView").Rows(0)("Audio2")
                End If



                'Template Data
                xLogo = (xMapPath & "\Manager\Images\" & xLogo2)
                ' Paths are built by plain concatenation, with no check that the file exists. For
                ' example, xMapPath "C:\App" and Graphic2 "shop.jpg" give
                ' "C:\App\Manager\Images\shop.jpg", while an empty Graphic2 gives only the folder
                ' path "C:\App\Manager\Images\". The logo path is built the same way.
                xGraphic = (xMapPath & "\Manager\Images\" & xGraphic2)

                ' The image fields are overwritten with their own prefixed value, so the prefix
                ' must be added only straight after the fresh read. Running these lines twice on
                ' the same values would add the folder twice. Here that cannot happen, because the
                ' read and the prefixing sit in the same row-found branch.
                xImage2_1 = (xMapPath & "\Manager\Images\" & xImage2_1)
                xImage2_2 = (xMapPath & "\Manager\Images\" & xImage2_2)
                xImage2_3 = (xMapPath & "\Manager\Images\" & xImage2_3)
                xImage2_4 = (xMapPath & "\Manager\Images\" & xImage2_4)
                xImage2_5 = (xMapPath & "\Manager\Images\" & xImage2_5)
                xImage2_6 = (xMapPath & "\Manager\Images\" & xImage2_6)
                xImage2_7 = (xMapPath & "\Manager\Images\" & xImage2_7)
                xImage2_8 = (xMapPath & "\Manager\Images\" & xImage2_8)
                xImage2_9 = (xMapPath & "\Manager\Images\" & xImage2_9)
                xImage2_10 = (xMapPath & "\Manager\Images\" & xImage2_10)

                ' Unlike the images, audio gets the folder prefix only when the name is longer
                ' than three characters. "song.mp3" (length 8) becomes
                ' "C:\App\Manager\Audio\song.mp3", while a three-character value such as "abc" is
                ' sent unchanged.
                If Len(xAudio2) > 3 Then xAudio2 = (xMapPath & "\Manager\Audio\" & xAudio2)

                ' The inner Try separates player failures from data failures. An error here is
                ' logged as "DSP_Template2_1" and does not reach the outer Catch, so the log tag
                ' shows which stage failed.
                Try
                    ' Set Movie
                    Dim xMovie2 As String
                    ' The movie file comes from AdFileName2 under Manager\Flash, so "promo.swf"
                    ' gives "C:\App\Manager\Flash\promo.swf". An empty AdFileName2 still produces
                    ' a folder path, and that path is assigned as the movie.
                    xMovie2 = (xMapPath & "\Manager\Flash\" & xAdFileName2)

                    ' Pass Template Data to Flash Player
                    AxShockwaveFlash2.BGColor = xPanelB_BGColor
                    ' Stop halts the current movie before the new one is assigned. Movie then
                    ' names the file to load, and the SetVariable calls follow so that their
                    ' values are set after the new movie is assigned.
                    AxShockwaveFlash2.Stop()
                    AxShockwaveFlash2.Movie = xMovie2
                    ' Flash variable names are fixed strings that drop the "2" and "2_" parts of
                    ' the field names: xDesc2_3 is sent as "Desc3" and xDescription2_1 as
                    ' "Description1". The graphic path goes out as "Image", alongside the numbered
                    ' "Image1" to "Image10". Renaming a form field does not change these names.
                    AxShockwaveFlash2.SetVariable("BusinessName", xBusinessName2)
                    AxShockwaveFlash2.SetVariable("Email", xEmail2)
                    AxShockwaveFlash2.SetVariable("Logo", xLogo)
                    AxShockwaveFlash2.SetVariable("Address", xAdd2_1)
                    AxShockwaveFlash2.SetVariable("Address2", xAdd2_2)
                    AxShockwaveFlash2.SetVariable("Image", xGraphic)
                    AxShockwaveFlash2.SetVariable("City", xCity2)
                    AxShockwaveFlash2.SetVariable("State", xState2)
                    AxShockwaveFlash2.SetVariable("Zip", xZip2)
                    AxShockwaveFlash2.SetVariable("Phone", xPhone2)
                    AxShockwaveFlash2.SetVariable("Website", xWebsite2)
                    AxShockwaveFlash2.SetVariable("Description1", xDescription2_1)
                    AxShockwaveFlash2.SetVariable("Description2", xDescription2_2)
                    AxShockwaveFlash2.SetVariable("Description3", xDescription2_3)
                    AxShockwaveFlash2.SetVariable("PageTitle", xPageTitle2)
                    AxShockwaveFlash2.SetVariable("Desc1", xDesc2_1)
                    AxShockwaveFlash2.SetVariable("Desc2", xDesc2_2)
                    AxShockwaveFlash2.SetVariable("Desc3", xDesc2_3)
                    AxShockwaveFlash2.SetVariable("Desc4", xDesc2_4)
                    AxShockwaveFlash2.SetVariable("Desc5", xDesc2_5)
                    AxShockwaveFlash2.SetVariable("Desc6", xDesc2_6)
                    AxShockwaveFlash2.SetVariable("Desc7", xDesc2_7)
                    AxShockwaveFlash2.SetVariable("Desc8", xDesc2_8)
                    AxShockwaveFlash2.SetVariable("Desc9", xDesc2_9)
                    AxShockwaveFlash2.SetVariable("Desc10", xDesc2_10)
                    AxShockwaveFlash2.SetVariable("Price1", xPrice2_1)
                    AxShockwaveFlash2.SetVariable("Price2", xPrice2_2)
                    AxShockwaveFlash2.SetVariable("Price3", xPrice2_3)
                    AxShockwaveFlash2.SetVariable("Price4", xPrice2_4)
                    AxShockwaveFlash2.SetVariable("Price5", xPrice2_5)
                    AxShockwaveFlash2.SetVariable("Price6", xPrice2_6)
                    AxShockwaveFlash2.SetVariable("Price7", xPrice2_7)
                    AxShockwaveFlash2.SetVariable("Price8", xPrice2_8)
                    AxShockwaveFlash2.SetVariable("Price9", xPrice2_9)
                    AxShockwaveFlash2.SetVariable("Price10", xPrice2_10)
                    AxShockwaveFlash2.SetVariable("Product1", xProduct2_1)
                    AxShockwaveFlash2.SetVariable("Product2", xProduct2_2)
                    AxShockwaveFlash2.SetVariable("Product3", xProduct2_3)
                    AxShockwaveFlash2.SetVariable("Product4", xProduct2_4)
                    AxShockwaveFlash2.SetVariable("Product5", xProduct2_5)
                    AxShockwaveFlash2.SetVariable("Product6", xProduct2_6)
                    AxShockwaveFlash2.SetVariable("Product7", xProduct2_7)
                    AxShockwaveFlash2.SetVariable("Product8", xProduct2_8)
                    AxShockwaveFlash2.SetVariable("Product9", xProduct2_9)
                    AxShockwaveFlash2.SetVariable("Product10", xProduct2_10)
                    ' The image values are the full paths built above, not the raw names read from
                    ' the database.
                    AxShockwaveFlash2.SetVariable("Image1", xImage2_1)
                    AxShockwaveFlash2.SetVariable("Image2", xImage2_2)
                    AxShockwaveFlash2.SetVariable("Image3", xImage2_3)
                    AxShockwaveFlash2.SetVariable("Image4", xImage2_4)
                    AxShockwaveFlash2.SetVariable("Image5", xImage2_5)
                    AxShockwaveFlash2.SetVariable("Image6", xImage2_6)
                    AxShockwaveFlash2.SetVariable("Image7", xImage2_7)
                    AxShockwaveFlash2.SetVariable("Image8", xImage2_8)
                    AxShockwaveFlash2.SetVariable("Image9", xImage2_9)
                    AxShockwaveFlash2.SetVariable("Image10", xImage2_10)
                    ' The audio path is built the same way as the image paths but under
                    ' Manager\Audio. A NULL Audio2 sends an empty value.
                    AxShockwaveFlash2.SetVariable("Audio1", xAudio2)
                    ' Play starts the movie only after every variable has been set, as the last
                    ' step of the inner Try; if any earlier call throws, Play is not reached.
                    AxShockwaveFlash2.Play()
                Catch ex As Exception
                    ' The error goes to the console and, with the stage tag, to
                    ' Main.UpdateStatusLog through the form fields xFunctionName and xValue, which
                    ' are overwritten on every logged error.
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP_Template2_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If

        Catch ex As Exception
            ' Reached for failures in layout, the query or the copying. The Flash control stays
            ' visible because it was shown first, and no Play is issued.
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_Template2_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
#End Region


End Class
