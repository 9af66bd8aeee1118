' Plays one campaign's Flash movie on the display form. The method looks up a single Campaign row
' by xCampaignID and copies its columns into form-level fields. It then turns stored file names
' into full paths under xMapPath, loads the movie into the Flash control and hands the fields to
' it as Flash variables. Data flows one way, from the row through the fields into the control, so
' the fields keep the last campaign's values between calls. A failure in either nested Try block
' stops the display-history entry from being written, and the DisplayTimer is re-armed after both
' blocks so the next cycle is always scheduled from xDuration.
Imports System
Imports System.Data
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Security.Cryptography

Partial Public Class Display
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads xCampaignID, xDisplayFill, the Panel A size fields, xMapPath and xDuration, so these
    ''' must be set before the call. It overwrites the campaign fields as it goes. It returns
    ''' nothing; the result is the control's state, the status log, the display history and the
    ''' re-armed timer.
    ''' </summary>
    Private Sub ShowFlash()

        ' The outer Try covers control setup, the database query and the field copying. An
        ' exception anywhere in it skips the EnterDisplayLog call below but still reaches the
        ' timer lines after End Try.
        Try


            '++ Initialize the AxShockwaveFlash object.
            AxShockwaveFlash1.Show()

            ' Fill docking makes the control cover the whole form and ignores any Size. The other
            ' branch turns docking off so the explicit template size and the top-left position
            ' take effect.
            If xDisplayFill = True Then
                '++ Load the images in full screen.
                AxShockwaveFlash1.Dock = DockStyle.Fill

            Else
                '++ Load the images according to the dimensino Panel_A configured in the Template.
                AxShockwaveFlash1.Dock = DockStyle.None
                ' xDisplayPanelA_W and xDisplayPanelA_H are in pixels. For example, 800 and 600
                ' give an 800 by 600 control anchored at the form's corner.
                AxShockwaveFlash1.Size = New Size(xDisplayPanelA_W, xDisplayPanelA_H)
                AxShockwaveFlash1.Location = New Point(0, 0)

            End If


            ' The connection string comes from the application settings. Changing which database
            ' is used means changing that setting, not this code.
            Dim xConnStr As String = My.Settings.ixsaVexConnectionString
            Dim xSQLConn As SqlConnection = New SqlConnection(xConnStr)
            ' Every column of the matching campaign is fetched, but only the columns named below
            ' are read. Each one must exist in the result, or Item throws and the outer Catch logs
            ' DSP_Template_2.
            Dim xSQLStr1 As String = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            ' The adapter is given a closed connection. Fill opens it for the query and closes it
            ' again afterwards, so there is no explicit Open or Close here.
            Dim xDataAdapter1 As SqlDataAdapter = New SqlDataAdapter(xSQLStr1, xSQLConn)
            ' Appending "" turns xCampaignID into a string, and a Nothing value becomes an empty
            ' string. The parameter is therefore sent as text, and SQL Server converts it to the
            ' CampaignID column's type when comparing.
            xDataAdapter1.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID & "")
            Dim xDataSet1 As DataSet = New DataSet()
            ' The rows land in a table named daCampaignView inside the DataSet. All the lookups
            ' below use that table name.
            xDataAdapter1.Fill(xDataSet1, "daCampaignView")
            ' When no campaign matches, i1 is 0 and all of the copying and Flash loading is
            ' skipped. xFlashFailed stays False, so the history log is still written with whatever
            ' xCampaignName held from an earlier call.
            Dim i1 As Integer = xDataSet1.Tables("daCampaignView").Rows.Count()
            ' Only the inner Flash Catch sets this flag. It is the one thing that separates "the
            ' movie failed but execution went on" from a normal showing.
            Dim xFlashFailed As Boolean = False


            ' Only row 0 is read. If several rows share the CampaignID, the rest are ignored.
            If i1 > 0 Then

                ' Each column follows the same pattern: a DBNull becomes an empty string, and any
                ' other value is assigned directly and converted implicitly to the field's type.
                ' Without the IsDBNull check, assigning a DBNull would throw and abort the whole
                ' method through the outer Catch.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) = True Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdFileName")) = True Then
                    xAdFileName = ""
                Else
                    xAdFileName = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdFileName")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdFileName2")) = True Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdFileName2")
                End If

                ' xCampaignName and xAdName are both filled from the AdName column. It is
                ' xCampaignName that is later passed to EnterDisplayLog.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xCampaignName = ""
                Else
                    xCampaignName = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")) = True Then
                    xAdName = ""
                Else
                    xAdName = xDataSet1.Tables("daCampaignView").Rows(0).Item("AdName")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("MediaType")) = True Then
                    xMediaType = ""
                Else
                    xMediaType = xDataSet1.Tables("daCampaignView").Rows(0).Item("MediaType")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Template")) = True Then
                    xTemplate = ""
                Else
                    xTemplate = xDataSet1.Tables("daCampaignView").Rows(0).Item("Template")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Layout")) = True Then
                    xLayout = ""
                Else
                    xLayout = xDataSet1.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                '++ Panel A BackGroundColor.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")) = True Then
                    ' Unlike the other fields, a missing background color gets the fixed "#000000"
                    ' string instead of an empty string. This gives BGColor a usable value when it
                    ' is set below.
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = xDataSet1.Tables("daCampaignView").Rows(0).Item("PanelA_BGColor")
                End If


                ' Description, Description2 and Description3 are passed to the movie later as
                ' Description1 to Description3. The first column has no digit, but its Flash
                ' variable does.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Description")) = True Then
                    xDescription = ""
                Else
                    xDescription = xDataSet1.Tables("daCampaignView").Rows(0).Item("Description")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Description2")) = True Then
                    xDescription2 = ""
                Else
                    xDescription2 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Description2")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Description3")) = True Then
                    xDescription3 = ""
                Else
                    xDescription3 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Description3")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("BusinessName")) = True Then
                    xBusinessName = ""
                Else
                    xBusinessName = xDataSet1.Tables("daCampaignView").Rows(0).Item("BusinessName")
                End If

                ' Add1 and Add2 are both read, but only Add1 is sent to the movie, under the Flash
                ' name Address.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Add1")) = True Then
                    xAdd1 = ""
                Else
                    xAdd1 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Add1")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Add2")) = True Then
                    xAdd2 = ""
                Else
                    xAdd2 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Add2")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("City")) = True Then
                    xCity = ""
                Else
                    xCity = xDataSet1.Tables("daCampaignView").Rows(0).Item("City")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("State")) = True Then
                    xState = ""
                Else
                    xState = xDataSet1.Tables("daCampaignView").Rows(0).Item("State")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Zip")) = True Then
                    xZip = ""
                Else
                    xZip = xDataSet1.Tables("daCampaignView").Rows(0).Item("Zip")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Phone")) = True Then
                    xPhone = ""
                Else
                    xPhone = xDataSet1.Tables("daCampaignView").Rows(0).Item("Phone")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Fax")) = True Then
                    xFax = ""
                Else
                    xFax = xDataSet1.Tables("daCampaignView").Rows(0).Item("Fax")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Email")) = True Then
                    xEmail = ""
                Else
                    xEmail = xDataSet1.Tables("daCampaignView").Rows(0).Item("Email")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Website")) = True Then
                    xWebsite = ""
                Else
                    xWebsite = xDataSet1.Tables("daCampaignView").Rows(0).Item("Website")
                End If

                ' Logo and Graphic hold bare file names at this point. They are turned into paths
                ' under the Images folder after all the columns have been read.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Logo")) = True Then
                    xLogo = ""
                Else
                    xLogo = xDataSet1.Tables("daCampaignView").Rows(0).Item("Logo")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Graphic")) = True Then
                    xGraphic = ""
                Else
                    xGraphic = xDataSet1.Tables("daCampaignView").Rows(0).Item("Graphic")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("PageTitle")) = True Then
                    xPageTitle = ""
                Else
                    xPageTitle = xDataSet1.Tables("daCampaignView").Rows(0).Item("PageTitle")
                End If

                ' Desc1 to Desc10, Price1 to Price10, Product1 to Product10 and Image1 to Image10
                ' are numbered in parallel. Each number goes to the Flash variable with the same
                ' name, so the movie can pair up entries that share a number.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc1")) = True Then
                    xDesc1 = ""
                Else
                    xDesc1 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc1")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc2")) = True Then
                    xDesc2 = ""
                Else
                    xDesc2 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc2")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc3")) = True Then
                    xDesc3 = ""
                Else
                    xDesc3 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc3")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc4")) = True Then
                    xDesc4 = ""
                Else
                    xDesc4 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc4")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc5")) = True Then
                    xDesc5 = ""
                Else
                    xDesc5 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc5")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc6")) = True Then
                    xDesc6 = ""
                Else
                    xDesc6 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc6")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc7")) = True Then
                    xDesc7 = ""
                Else
                    xDesc7 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc7")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc8")) = True Then
                    xDesc8 = ""
                Else
                    xDesc8 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc8")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc9")) = True Then
                    xDesc9 = ""
                Else
                    xDesc9 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc9")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc10")) = True Then
                    xDesc10 = ""
                Else
                    xDesc10 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Desc10")
                End If


                ' Prices are copied as stored and passed to the movie as variables without any
                ' formatting or numeric conversion here.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Price1")) = True Then
                    xPrice1 = ""
                Else
                    xPrice1 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Price1")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Price2")) = True Then
                    xPrice2 = ""
                Else
                    xPrice2 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Price2")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Price3")) = True Then
                    xPrice3 = ""
                Else
                    xPrice3 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Price3")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Price4")) = True Then
                    xPrice4 = ""
                Else
                    xPrice4 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Price4")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Price5")) = True Then
                    xPrice5 = ""
                Else
                    xPrice5 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Price5")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Price6")) = True Then
                    xPrice6 = ""
                Else
                    xPrice6 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Price6")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Price7")) = True Then
                    xPrice7 = ""
                Else
                    xPrice7 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Price7")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Price8")) = True Then
                    xPrice8 = ""
                Else
                    xPrice8 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Price8")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Price9")) = True Then
                    xPrice9 = ""
                Else
                    xPrice9 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Price9")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Price10")) = True Then
                    xPrice10 = ""
                Else
                    xPrice10 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Price10")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Product1")) = True Then
                    xProduct1 = ""
                Else
                    xProduct1 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Product1")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Product2")) = True Then
                    xProduct2 = ""
                Else
                    xProduct2 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Product2")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Product3")) = True Then
                    xProduct3 = ""
                Else
                    xProduct3 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Product3")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Product4")) = True Then
                    xProduct4 = ""
                Else
                    xProduct4 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Product4")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Product5")) = True Then
                    xProduct5 = ""
                Else
                    xProduct5 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Product5")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Product6")) = True Then
                    xProduct6 = ""
                Else
                    xProduct6 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Product6")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Product7")) = True Then
                    xProduct7 = ""
                Else
                    xProduct7 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Product7")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Product8")) = True Then
                    xProduct8 = ""
                Else
                    xProduct8 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Product8")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Product9")) = True Then
                    xProduct9 = ""
                Else
                    xProduct9 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Product9")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Product10")) = True Then
                    xProduct10 = ""
                Else
                    xProduct10 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Product10")
                End If


                ' An image column that is null or empty still gets the folder prefix below. The
                ' Flash variable then holds the bare Images folder path instead of an empty
                ' string.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Image1")) = True Then
                    xImage1 = ""
                Else
                    xImage1 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Image1")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Image2")) = True Then
                    xImage2 = ""
                Else
                    xImage2 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Image2")
                End If

                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Image3")) = True Then
                    xImage3 = ""
                Else
                    xImage3 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Image3")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Image4")) = True Then
                    xImage4 = ""
                Else
                    xImage4 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Image4")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Image5")) = True Then
                    xImage5 = ""
                Else
                    xImage5 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Image5")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Image6")) = True Then
                    xImage6 = ""
                Else
                    xImage6 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Image6")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Image7")) = True Then
                    xImage7 = ""
                Else
                    xImage7 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Image7")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Image8")) = True Then
                    xImage8 = ""
                Else
                    xImage8 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Image8")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Image9")) = True Then
                    xImage9 = ""
                Else
                    xImage9 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Image9")
                End If
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Image10")) = True Then
                    xImage10 = ""
                Else
                    xImage10 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Image10")
                End If

                ' Audio1 is the only media column whose path prefix is conditional; see the length
                ' check below.
                If IsDBNull(xDataSet1.Tables("daCampaignView").Rows(0).Item("Audio1")) = True Then
                    xAudio1 = ""
                Else
                    xAudio1 = xDataSet1.Tables("daCampaignView").Rows(0).Item("Audio1")
                End If

                ' The prefix is added without checking for empty values. With xMapPath "C:\Ads"
                ' and an empty Logo, xLogo becomes "C:\Ads\Manager\Images\" and not "".
                xLogo = xMapPath & "\Manager\Images\" & xLogo
                xGraphic = xMapPath & "\Manager\Images\" & xGraphic

                '++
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
                '++
                If Len(xAudio1) > 3 Then xAudio1 = xMapPath & "\Manager\Audio\" & xAudio1

                ' Errors from the Flash control are caught here under "DSP_Template_1". Execution
                ' then continues, but the showing is not written to the display history log.
                Try


                    ' AdFileName is resolved under the Flash folder, not the Images folder. An
                    ' empty AdFileName produces just the folder path, and the failure that
                    ' follows, if any, comes from the control inside this inner Try.
                    Dim xFlashMovie As String = xMapPath & "\Manager\Flash\" & xAdFileName

                    '++ Set the Stage color of the flash object.
                    AxShockwaveFlash1.BGColor = xPanelA_BGColor

                    '++ Stop the current movie
                    AxShockwaveFlash1.Stop()

                    '++ Set the Movie for the 1st Frame variables.
                    AxShockwaveFlash1.Movie = xFlashMovie

                    '++ Set the Flash Variables:
                    AxShockwaveFlash1.SetVariable("BusinessName", xBusinessName)
                    AxShockwaveFlash1.SetVariable("Email", xEmail)
                    AxShockwaveFlash1.SetVariable("Logo", xLogo)
                    AxShockwaveFlash1.SetVariable("Address", xAdd1)
                    ' The Flash variable Image carries the Graphic column's path. It is separate
                    ' from Image1 to Image10 below.
                    AxShockwaveFlash1.SetVariable("Image", xGraphic)
                    AxShockwaveFlash1.SetVariable("City", xCity)
                    AxShockwaveFlash1.SetVariable("State", xState)
                    AxShockwaveFlash1.SetVariable("Zip", xZip)
                    AxShockwaveFlash1.SetVariable("Phone", xPhone)
                    AxShockwaveFlash1.SetVariable("Website", xWebsite)

                    ' The numbering changes here: the Description field goes out as Description1.
                    AxShockwaveFlash1.SetVariable("Description1", xDescription)
                    AxShockwaveFlash1.SetVariable("Description2", xDescription2)
                    AxShockwaveFlash1.SetVariable("Description3", xDescription3)

                    ' PageTitle and the ten Desc values follow the same name-for-name mapping as
                    ' the fields.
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

                    ' Prices go out as Price1 to Price10, matching the column names one to one.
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

                    ' Products follow the same one-to-one naming as prices and descriptions.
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

                    ' These paths always include the Images folder prefix, even when the column
                    ' was empty, as noted above.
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

                    ' This is empty when the campaign has no audio, or the full Audio folder path
                    ' when it has one.
                    AxShockwaveFlash1.SetVariable("Audio1", xAudio1)

                    ' Play comes last, after the movie and all of its variables are in place.
                    AxShockwaveFlash1.Play()
                Catch ex As Exception
                    ' The message is written to the console and to the status log. xFunctionName
                    ' and xValue are form-level fields, overwritten here just before they are
                    ' passed to Main.UpdateStatusLog.
                    Console.WriteLine(ex.Message)
                    xFunctionName = "DSP_Template_1"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                    ' Setting the flag is the only outcome of this Catch that changes control
                    ' flow. It keeps the showing out of the history while still letting the timer
                    ' be re-armed.
                    xFlashFailed = True
                End Try

            End If

            '++ Write to the Display History Log.
            If Not xFlashFailed Then
                ' This line is reached only if the outer Try got this far without an exception and
                ' the Flash block did not fail. The log entry uses the campaign name and the
                ' xDuration value also used for the timer.
                EnterDisplayLog(xCampaignName, xDuration)
            End If

        Catch ex As Exception
            ' This block catches failures in control setup, the query, field copying and
            ' EnterDisplayLog itself. They are logged under a different function name from the
            ' Flash-specific errors, so the two can be told apart in the status log.
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_Template_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try
        '++ Set the DisplayFlash Timer to the xDuration (sec) controlled by the Layout Schedule.
        DisplayTimer.Interval = (xDuration + 1) * 1000
        ' The timer is enabled on every path through the method, including a missing campaign or a
        ' logged failure, so the display keeps cycling whatever happened above.
        DisplayTimer.Enabled = True

    End Sub
End Class
