' Shows news in the two Flash panels C and D, and picks a random news item for panels A and B, all
' through fields shared on the Display2 form. ShowNews3 and ShowNews4 first copy one Campaign row
' (chosen by xCampaignID) into x-prefixed fields, substituting defaults for nulls. They then call
' GetNews_C or GetNews_D and read the headline, body, image and image-type fields those set. From
' those values they choose a P, V or H variant of the movie file, load it into the Flash control,
' pass it text, image and audio variables, log the display and arm DisplayTimer. GetNews_A and
' GetNews_B clear their panel's fields, query NewsData by category and copy one randomly chosen
' row. Every failure is written with Main.UpdateStatusLog and swallowed, so later steps still run
' on whatever the shared fields hold.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Threading

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The campaign read must come before the movie setup, because xAdFileName3, xLanguage3,
    ''' xPanelC_BGColor and xAudio3 are all taken from the Campaign row.
    ''' </summary>
    Private Sub ShowNews3()
        '  Display News Panel C

        AxShockwaveFlash3.Show()

        ' With xDisplayFill the control fills the form; otherwise it gets a fixed panel C size
        ' pinned to the top-left corner.
        If xDisplayFill = True Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            ' Dock is reset to None first, since a docked control's bounds are set by its parent
            ' and the Size and Location below would not hold.
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New System.Drawing.Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New Point(0, 0)
        End If

        '  Retrieve the Display Campaign Parameters

        Dim myConn As SqlConnection
        Dim myDataSource As String

        ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection
        ' itself and closes it again when done.
        myDataSource = My.Settings.ixsaVexConnectionString
        myConn = New SqlConnection(myDataSource)

        Try
            Dim strSelect As String
            Dim myAdapter As SqlDataAdapter
            Dim myDataSet As DataSet
            strSelect = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            myAdapter = New SqlDataAdapter(strSelect, myConn)
            ' The campaign ID goes in as a string parameter rather than being concatenated into
            ' the SQL text.
            myAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            myDataSet = New DataSet()
            myAdapter.Fill(myDataSet, "daCampaignView")
            Dim dataRows2 As Integer
            dataRows2 = myDataSet.Tables("daCampaignView").Rows.Count
            ' If no Campaign row matches, every campaign field keeps the value from the previous
            ' display, since nothing is reset beforehand.
            If dataRows2 > 0 Then
                ' Each column follows the same pattern: DBNull gives a default, anything else is
                ' assigned to the field with Visual Basic's implicit conversion.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")) Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                ' AdName is read a second time into xAdName; xCampaignName is the copy later
                ' passed to EnterDisplayLog.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")) Then
                    xMediaType3 = ""
                Else
                    xMediaType3 = myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = myDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                ' A null background colour falls back to "#000000", which is later handed straight
                ' to the Flash control's BGColor.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) Then
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = myDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                End If
                ' A null language defaults to "EN"; only the codes EN, FR and SP are mapped to a
                ' title further down.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Language3")) Then
                    xLanguage3 = "EN"
                Else
                    xLanguage3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Language3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory3")) Then
                    xNewsCategory3 = "Top Stories"
                Else
                    xNewsCategory3 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory3")
                End If
                ' A null NewsWithImage3 becomes False.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage3")) Then
                    xNewsWithImage3 = False
                Else
                    xNewsWithImage3 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage3")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")) Then
                    xAudio3 = ""
                Else
                    xAudio3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")
                End If
                ' Audio names longer than three characters become full paths, e.g. "a.mp3" turns
                ' into xMapPath & "\Manager\Audio\a.mp3"; an empty or shorter value is passed on
                ' unchanged.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3

            End If
            myConn.Close()

        Catch ex As Exception
            ' On failure the error is logged under "DSP_News3_1" and the method carries on to
            ' fetch news and play the movie with the existing field values.
            myConn.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_News3_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        '  Show the C Panel News according to the schedule
        GetNews_C()

        ' The movie file name is chosen after the news fetch because the variant depends on
        ' xImage_C and xImageType_C.
        Try
            Dim xAdFileName3_Path As String
            Dim xAdFileName3_Temp As String

            xAdFileName3_Temp = xAdFileName3

            ' An image string longer than nine characters counts as present, the same threshold
            ' the news queries apply with Len(Image) > 9.
            If Len(xImage_C) > 9 Then
                ' For type "V", "News3P.swf" or "News3H.swf" becomes "News3V.swf"; for type "H",
                ' the P or V name becomes "News3H.swf"; any other type leaves the name as it is.
                If xImageType_C = "V" Then xAdFileName3_Temp = Replace(xAdFileName3_Temp, "P.swf", "V.swf")
                If xImageType_C = "V" Then xAdFileName3_Temp = Replace(xAdFileName3_Temp, "H.swf", "V.swf")
                If xImageType_C = "H" Then xAdFileName3_Temp = Replace(xAdFileName3_Temp, "P.swf", "H.swf")
                If xImageType_C = "H" Then xAdFileName3_Temp = Replace(xAdFileName3_Temp, "V.swf", "H.swf")


            Else
                ' Without an image both the V and H forms map back to P, e.g. "News3H.swf" becomes
                ' "News3P.swf".
                xAdFileName3_Temp = Replace(xAdFileName3_Temp, "V.swf", "P.swf")
                xAdFileName3_Temp = Replace(xAdFileName3_Temp, "H.swf", "P.swf")

            End If

            ' The chosen variant is written back into xAdFileName3, so the field holds it until
            ' the next campaign read replaces it.
            xAdFileName3 = xAdFileName3_Temp

            ' Any other language code leaves xNewsTitle at whatever an earlier display set, since
            ' it is shared by all panels.
            If xLanguage3 = "EN" Then xNewsTitle = "NEWS"
            If xLanguage3 = "FR" Then xNewsTitle = "NOUVELLES"
            If xLanguage3 = "SP" Then xNewsTitle = "NOTICIAS"

            ' Movie files are resolved under xMapPath\Manager\Flash.
            xAdFileName3_Path = xMapPath & "\Manager\Flash\" & xAdFileName3

            AxShockwaveFlash3.BGColor = xPanelC_BGColor
            ' The movie is stopped and replaced before the variables are set, and only then
            ' played; the names News, PageTitle, NewsBody, Image1 and Audio3 are what this panel
            ' passes to the movie.
            AxShockwaveFlash3.Stop()
            AxShockwaveFlash3.Movie = xAdFileName3_Path
            AxShockwaveFlash3.SetVariable("News", xNewsTitle)
            AxShockwaveFlash3.SetVariable("PageTitle", xHeadline_C)
            AxShockwaveFlash3.SetVariable("NewsBody", xNewsBody_C)
            AxShockwaveFlash3.SetVariable("Image1", xImage_C)
            AxShockwaveFlash3.SetVariable("Audio3", xAudio3)
            AxShockwaveFlash3.Play()

        Catch ex As Exception
            ' A failure while loading the movie is logged as "DSP_News3_2" and does not stop the
            ' logging and timer steps below.
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_News3_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' These run even when both Try blocks failed, so the display cycle always moves on; the
        ' interval is one second longer than xDuration, e.g. 10 gives 11000 ms.
        EnterDisplayLog(xCampaignName, xDuration)
        DisplayTimer.Interval = (xDuration + 1) * 1000
        DisplayTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Same sequence as ShowNews3 for panel D, reading the columns ending in 4, PanelD_BGColor and
    ''' Audio4, using log tags DSP_News4_1 and DSP_News4_2, and calling GetNews_D.
    ''' </summary>
    Private Sub ShowNews4()
        '  Display News Panel D

        AxShockwaveFlash4.Show()
        If xDisplayFill = True Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            ' Dock is cleared before sizing so that the panel D width and height take effect.
            AxShockwaveFlash4.Dock = DockStyle.None
            AxShockwaveFlash4.Size = New System.Drawing.Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New Point(0, 0)
        End If

        '  Retrieve the Display Campaign Parameters

        Dim myConn As SqlConnection
        Dim myDataSource As String

        myDataSource = My.Settings.ixsaVexConnectionString
        myConn = New SqlConnection(myDataSource)

        Try
            Dim strSelect As String
            Dim myAdapter As SqlDataAdapter
            Dim myDataSet As DataSet
            strSelect = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            myAdapter = New SqlDataAdapter(strSelect, myConn)
            myAdapter.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            myDataSet = New DataSet()
            myAdapter.Fill(myDataSet, "daCampaignView")
            Dim dataRows2 As Integer
            dataRows2 = myDataSet.Tables("daCampaignView").Rows.Count
            ' As for panel C, no matching row leaves all campaign fields unchanged.
            If dataRows2 > 0 Then

                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then
                    xAdvertiserTitle = ""
                Else
                    xAdvertiserTitle = myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName4")) Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName4")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then
                    xAdName = ""
                Else
                    xAdName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType4")) Then
                    xMediaType4 = ""
                Else
                    xMediaType4 = myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType4")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Template")) Then
                    xTemplate = ""
                Else
                    xTemplate = myDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) Then
                    xLayout = ""
                Else
                    xLayout = myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) Then
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = myDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Language4")) Then
                    xLanguage4 = "EN"
                Else
                    xLanguage4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Language4")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory4")) Then
                    xNewsCategory4 = "Top Stories"
                Else
                    xNewsCategory4 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory4")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage4")) Then
                    xNewsWithImage4 = False
                Else
                    xNewsWithImage4 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage4")
                End If
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")
                End If
                ' Audio names longer than three characters are expanded to a path under
                ' xMapPath\Manager\Audio.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4
            End If
            myConn.Close()

        Catch ex As Exception
            ' The error is logged and the method still fetches news for panel D afterwards.
            myConn.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_News4_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        '  Show the D Panel News according to the schedule
        GetNews_D()

        Try
            Dim xAdFileName4_Path As String
            Dim xAdFileName4_Temp As String

            xAdFileName4_Temp = xAdFileName4

            ' The same rule as panel C: a present image selects the V or H variant from
            ' xImageType_D, otherwise the P variant is used.
            If Len(xImage_D) > 9 Then
                If xImageType_D = "V" Then xAdFileName4_Temp = Replace(xAdFileName4_Temp, "P.swf", "V.swf")
                If xImageType_D = "V" Then xAdFileName4_Temp = Replace(xAdFileName4_Temp, "H.swf", "V.swf")
                If xImageType_D = "H" Then xAdFileName4_Temp = Replace(xAdFileName4_Temp, "P.swf", "H.swf")
                If xImageType_D = "H" Then xAdFileName4_Temp = Replace(xAdFileName4_Temp, "V.swf", "H.swf")

            Else
                xAdFileName4_Temp = Replace(xAdFileName4_Temp, "V.swf", "P.swf")
                xAdFileName4_Temp = Replace(xAdFileName4_Temp, "H.swf", "P.swf")

            End If

            ' The variant is kept in xAdFileName4 as well as being used for the path below.
            xAdFileName4 = xAdFileName4_Temp
            If xLanguage4 = "EN" Then xNewsTitle = "NEWS"
            If xLanguage4 = "FR" Then xNewsTitle = "NOUVELLES"
            ' An unmatched language code keeps the previous shared xNewsTitle.
            If xLanguage4 = "SP" Then xNewsTitle = "NOTICIAS"

            xAdFileName4_Path = xMapPath & "\Manager\Flash\" & xAdFileName4

            AxShockwaveFlash4.BGColor = xPanelD_BGColor
            AxShockwaveFlash4.Stop()
            AxShockwaveFlash4.Movie = xAdFileName4_Path
            AxShockwaveFlash4.SetVariable("News", xNewsTitle)
            AxShockwaveFlash4.SetVariable("PageTitle", xHeadline_D)
            AxShockwaveFlash4.SetVariable("NewsBody", xNewsBody_D)
            AxShockwaveFlash4.SetVariable("Image1", xImage_D)
            ' Panel D passes its audio under the variable name Audio4, not Audio3.
            AxShockwaveFlash4.SetVariable("Audio4", xAudio4)
            AxShockwaveFlash4.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "DSP_News4_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
        ' Logging and re-arming the timer happen regardless of earlier errors.
        EnterDisplayLog(xCampaignName, xDuration)
        DisplayTimer.Interval = (xDuration + 1) * 1000
        DisplayTimer.Enabled = True

    End Sub


    ''' <summary>
    ''' The four panel A fields are cleared first, so an empty result or a failed query leaves
    ''' blanks instead of the previous item.
    ''' </summary>
    Private Sub GetNews_A()
        '  Retrieve a random news item for Panel A
        Dim myConn As SqlConnection
        Dim myDataSource As String

        myDataSource = My.Settings.ixsaVexConnectionString
        myConn = New SqlConnection(myDataSource)

        xHeadline_A = ""
        xNewsBody_A = ""
        xImage_A = ""
        xImageType_A = ""

        Try
            Dim strSelect As String
            Dim myAdapter As SqlDataAdapter
            Dim myDataSet As DataSet
            strSelect = ""
            ' When images are required, only rows whose Image text is longer than nine characters
            ' qualify, matching the length test used to pick a movie variant.
            If xNewsWithImage1 Then
                strSelect = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                strSelect = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            myAdapter = New SqlDataAdapter(strSelect, myConn)
            ' A Nothing category is sent as "", which matches only rows with an empty Category.
            myAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory1, ""))
            myDataSet = New DataSet()

            myAdapter.Fill(myDataSet, "daNews")
            Dim xRows As Integer
            xRows = myDataSet.Tables("daNews").Rows.Count
            Dim xIndex As Integer
            xIndex = 0

            ' Call Generator for Random number.
            Dim R As New Random

            ' Get next random number from 0 to No. of News -1.
            xIndex = R.Next(0, xRows)
            ' R.Next(0, xRows) returns 0 to xRows-1, e.g. 0–4 for five rows, and 0 when xRows is
            ' 0; this guard keeps Rows(0) from being read on an empty table.
            If xRows <> 0 Then
                If IsDBNull(myDataSet.Tables("daNews").Rows(xIndex).Item("Title")) Then
                    xHeadline_A = ""
                Else
                    xHeadline_A = myDataSet.Tables("daNews").Rows(xIndex).Item("Title")
                End If
                If IsDBNull(myDataSet.Tables("daNews").Rows(xIndex).Item("Description")) Then
                    xNewsBody_A = ""
                Else
                    xNewsBody_A = myDataSet.Tables("daNews").Rows(xIndex).Item("Description")
                End If
                If IsDBNull(myDataSet.Tables("daNews").Rows(xIndex).Item("Image")) Then
                    xImage_A = ""
                Else
                    xImage_A = myDataSet.Tables("daNews").Rows(xIndex).Item("Image")
                End If

                ' ImageType is copied as stored; a null becomes "".
                If IsDBNull(myDataSet.Tables("daNews").Rows(xIndex).Item("ImageType")) Then
                    xImageType_A = ""
                Else
                    xImageType_A = myDataSet.Tables("daNews").Rows(xIndex).Item("ImageType")
                End If

            End If
            myConn.Close()

        Catch ex As Exception
            ' A failure is logged under "GetNews_A"; the fields keep the blanks set at the start.
            myConn.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetNews_A"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


    End Sub
    ''' <summary>
    ''' Mirrors GetNews_A for panel B, driven by xNewsWithImage2 and xNewsCategory2 and logging
    ''' under "GetNews_B".
    ''' </summary>
    Private Sub GetNews_B()
        '  Retrieve a random news item for Panel B
        Dim myConn As SqlConnection
        Dim myDataSource As String

        myDataSource = My.Settings.ixsaVexConnectionString
        myConn = New SqlConnection(myDataSource)

        ' Clearing first means panel B shows blanks when no row matches or the query fails.
        xHeadline_B = ""
        xNewsBody_B = ""
        xImage_B = ""
        xImageType_B = ""

        Try
            Dim strSelect As String
            Dim myAdapter As SqlDataAdapter
            Dim myDataSet As DataSet
            strSelect = ""
            ' The image filter uses the same more-than-nine-characters rule as panel A.
            If xNewsWithImage2 Then
                strSelect = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                strSelect = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            myAdapter = New SqlDataAdapter(strSelect, myConn)
            ' A Nothing category becomes "", so only rows with an empty Category would match.
            myAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory2, ""))
            myDataSet = New DataSet()

            myAdapter.Fill(myDataSet, "daNews")
            Dim xRows As Integer
            xRows = myDataSet.Tables("daNews").Rows.Count
            Dim xIndex As Integer
            xIndex = 0

            ' Call Generator for Random number.
            Dim R As New Random

            ' Get next random number from 0 to No. of News -1.
            xIndex = R.Next(0, xRows)
            ' An empty result skips the copy; the random index is only used when at least one row
            ' exists.
            If xRows <> 0 Then
                If IsDBNull(myDataSet.Tables("daNews").Rows(xIndex).Item("Title")) Then
                    xHeadline_B = ""
                Else
                    xHeadline_B = myDataSet.Tables("daNews").Rows(xIndex).Item("Title")
                End If
                If IsDBNull(myDataSet.Tables("daNews").Rows(xIndex).Item("Description")) Then
                    xNewsBody_B = ""
                Else
                    xNewsBody_B = myDataSet.Tables("daNews").Rows(xIndex).Item("Description")
                End If
                If IsDBNull(myDataSet.Tables("daNews").Rows(xIndex).Item("Image")) Then
                    xImage_B = ""
                Else
                    xImage_B = myDataSet.Tables("daNews").Rows(xIndex).Item("Image")
                End If

                If IsDBNull(myDataSet.Tables("daNews").Rows(xIndex).Item("ImageType")) Then
                    xImageType_B = ""
                Else
                    xImageType_B = myDataSet.Tables("daNews").Rows(xIndex).Item("ImageType")
                End If

            End If
            myConn.Close()

        Catch ex As Exception
            ' The error is logged and the cleared fields are left as they are.
            myConn.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetNews_B"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


    End Sub

End Class
