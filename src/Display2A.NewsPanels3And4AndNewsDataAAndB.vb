' Loads a campaign's settings and a random news item into news panels C and D, each shown in its
' own Flash control, and picks random news rows for panels A and B. ShowNews3 and ShowNews4 each
' run in stages: read the Campaign row for xCampaignID into shared form fields, call GetNews_C or
' GetNews_D, choose a Flash file variant from the fetched image, pass text, image and audio to the
' movie through SetVariable, then log the display. GetNews_A and GetNews_B query NewsData by
' category and copy one random row into their panel's fields. Each stage catches its own errors
' and logs them through Main.UpdateStatusLog, so later stages still run using whatever the shared
' fields already hold.
Imports System.Data.SqlClient

Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Panel C display. The campaign fields must be loaded before GetNews_C runs, and the image
    ''' fields it leaves behind decide which Flash file is played.
    ''' </summary>
    Private Sub ShowNews3()
        AxShockwaveFlash3.Show()

        ' With xDisplayFill the control fills its parent; otherwise it is sized to panel C's
        ' dimensions and pinned to the top-left corner.
        If xDisplayFill Then
            AxShockwaveFlash3.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash3.Dock = DockStyle.None
            AxShockwaveFlash3.Size = New Size(xDisplayPanelC_W, xDisplayPanelC_H)
            AxShockwaveFlash3.Location = New Point(0, 0)
        End If

        Dim connString As String = My.Settings.ixsaVexConnectionString
        Dim myConnection As New SqlConnection(connString)

        Try
            Dim SQLstring As String
            SQLstring = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim myCommand As New SqlDataAdapter(SQLstring, myConnection)
            ' The campaign ID is sent as a text parameter rather than joined into the SQL string.
            myCommand.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim myDataSet As New DataSet

            myCommand.Fill(myDataSet, "daCampaignView")

            Dim myCount = myDataSet.Tables("daCampaignView").Rows.Count
            ' When no campaign row matches, nothing here is reset, so every field keeps its value
            ' from an earlier call.
            If myCount > 0 Then
                ' Each column falls back to a default on DBNull: an empty string for most,
                ' "#000000" for the background, "EN" for language, "Top Stories" for category and
                ' False for the with-image flag.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then xAdvertiserTitle = "" Else xAdvertiserTitle = myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")) Then xAdFileName3 = "" Else xAdFileName3 = myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName3")
                ' AdName fills both xCampaignName and xAdName; xCampaignName is what
                ' EnterDisplayLog receives at the end.
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then xCampaignName = "" Else xCampaignName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then xAdName = "" Else xAdName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")) Then xMediaType3 = "" Else xMediaType3 = myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType3")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Template")) Then xTemplate = "" Else xTemplate = myDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) Then xLayout = "" Else xLayout = myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")) Then xPanelC_BGColor = "#000000" Else xPanelC_BGColor = myDataSet.Tables("daCampaignView").Rows(0).Item("PanelC_BGColor")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Language3")) Then xLanguage3 = "EN" Else xLanguage3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Language3")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory3")) Then xNewsCategory3 = "Top Stories" Else xNewsCategory3 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory3")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage3")) Then xNewsWithImage3 = False Else xNewsWithImage3 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage3")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")) Then xAudio3 = "" Else xAudio3 = myDataSet.Tables("daCampaignView").Rows(0).Item("Audio3")

                ' The audio folder is prepended only to a name longer than 3 characters, so an
                ' empty Audio3 column stays empty. This happens only when the campaign row
                ' exists.
                If Len(xAudio3) > 3 Then xAudio3 = xMapPath & "\Manager\Audio\" & xAudio3
            End If
            ' SqlDataAdapter.Fill opens and closes a closed connection itself, so this Close, and
            ' the one in the Catch, just make sure the connection ends closed on either path.
            myConnection.Close()
        Catch ex As Exception
            myConnection.Close()
            Console.WriteLine(ex.Message)

            ' The suffix _1 marks a failed campaign read, and _2 below marks a failed playback, so
            ' the status log shows which stage broke.
            xFunctionName = "DSP2A_News3_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Runs even when the campaign read failed, so it works from whatever category and image
        ' settings are already in the fields.
        GetNews_C()

        Try
            Dim AdToDisplayP As String = xAdFileName3
            ' Picks a file variant by its last letter before ".swf": with a usable image (longer
            ' than 9 characters, the same limit as the NewsData filter) it follows xImageType_C;
            ' otherwise it falls back to P. Example: "Promo_P.swf" with type "V" becomes
            ' "Promo_V.swf", and "Promo_H.swf" with no image becomes "Promo_P.swf". Any type other
            ' than "V" or "H" leaves the name unchanged.
            If Len(xImage_C) > 9 Then
                If xImageType_C = "V" Then AdToDisplayP = Replace(AdToDisplayP, "P.swf", "V.swf")
                If xImageType_C = "V" Then AdToDisplayP = Replace(AdToDisplayP, "H.swf", "V.swf")
                If xImageType_C = "H" Then AdToDisplayP = Replace(AdToDisplayP, "P.swf", "H.swf")
                If xImageType_C = "H" Then AdToDisplayP = Replace(AdToDisplayP, "V.swf", "H.swf")
            Else
                AdToDisplayP = Replace(AdToDisplayP, "V.swf", "P.swf")
                AdToDisplayP = Replace(AdToDisplayP, "H.swf", "P.swf")
            End If
            ' The rewritten name is stored back. Because each rewrite only swaps one suffix for
            ' another, a later call can still turn it into any variant.
            xAdFileName3 = AdToDisplayP

            ' Any other language code leaves xNewsTitle as it was. This field is shared with panel
            ' D, so it may still hold that panel's title.
            If xLanguage3 = "EN" Then xNewsTitle = "NEWS"
            If xLanguage3 = "FR" Then xNewsTitle = "NOUVELLES"
            If xLanguage3 = "SP" Then xNewsTitle = "NOTICIAS"

            Dim Add3 As String = xMapPath & "\Manager\Flash\" & xAdFileName3

            ' BGColor takes the color string read from the campaign row, "#000000" when the column
            ' was null.
            AxShockwaveFlash3.BGColor = xPanelC_BGColor

            ' The movie is stopped before Movie is swapped, and the variables are set only after
            ' the new file is assigned, so they reach the newly loaded movie before Play starts
            ' it.
            AxShockwaveFlash3.Stop()
            AxShockwaveFlash3.Movie = Add3
            AxShockwaveFlash3.SetVariable("News", xNewsTitle)
            AxShockwaveFlash3.SetVariable("PageTitle", xHeadline_C)
            AxShockwaveFlash3.SetVariable("NewsBody", xNewsBody_C)
            AxShockwaveFlash3.SetVariable("Image1", xImage_C)
            ' The audio variable name carries the panel number ("Audio3" here, "Audio4" for panel
            ' D), while the other variable names are the same on both panels.
            AxShockwaveFlash3.SetVariable("Audio3", xAudio3)
            AxShockwaveFlash3.Play()

        Catch ex As Exception
            Console.WriteLine(ex.Message)

            xFunctionName = "DSP2A_News3_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Logged even if either stage failed, using the campaign name from the last successful
        ' read.
        EnterDisplayLog(xCampaignName, xDuration)
    End Sub

    ''' <summary>
    ''' Panel D counterpart of ShowNews3: it uses the columns ending in 4, PanelD_BGColor, panel D's
    ''' dimensions, GetNews_D, the audio variable "Audio4" and the log codes DSP2A_News4_1 and _2.
    ''' </summary>
    Private Sub ShowNews4()
        AxShockwaveFlash4.Show()

        If xDisplayFill Then
            AxShockwaveFlash4.Dock = DockStyle.Fill
        Else
            AxShockwaveFlash4.Dock = DockStyle.None
            AxShockwaveFlash4.Size = New Size(xDisplayPanelD_W, xDisplayPanelD_H)
            AxShockwaveFlash4.Location = New Point(0, 0)
        End If

        Dim connString As String = My.Settings.ixsaVexConnectionString
        Dim myConnection As New SqlConnection(connString)

        Try
            Dim SQLstring As String
            SQLstring = "SELECT * FROM Campaign WHERE CampaignID = @CampaignID"
            Dim myCommand As New SqlDataAdapter(SQLstring, myConnection)
            myCommand.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim myDataSet As New DataSet

            myCommand.Fill(myDataSet, "daCampaignView")

            Dim myCount = myDataSet.Tables("daCampaignView").Rows.Count
            If myCount > 0 Then
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")) Then xAdvertiserTitle = "" Else xAdvertiserTitle = myDataSet.Tables("daCampaignView").Rows(0).Item("AdvertiserTitle")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName4")) Then xAdFileName4 = "" Else xAdFileName4 = myDataSet.Tables("daCampaignView").Rows(0).Item("AdFileName4")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then xCampaignName = "" Else xCampaignName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")) Then xAdName = "" Else xAdName = myDataSet.Tables("daCampaignView").Rows(0).Item("AdName")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType4")) Then xMediaType4 = "" Else xMediaType4 = myDataSet.Tables("daCampaignView").Rows(0).Item("MediaType4")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Template")) Then xTemplate = "" Else xTemplate = myDataSet.Tables("daCampaignView").Rows(0).Item("Template")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")) Then xLayout = "" Else xLayout = myDataSet.Tables("daCampaignView").Rows(0).Item("Layout")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")) Then xPanelD_BGColor = "#000000" Else xPanelD_BGColor = myDataSet.Tables("daCampaignView").Rows(0).Item("PanelD_BGColor")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Language4")) Then xLanguage4 = "EN" Else xLanguage4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Language4")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory4")) Then xNewsCategory4 = "Top Stories" Else xNewsCategory4 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsCategory4")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage4")) Then xNewsWithImage4 = False Else xNewsWithImage4 = myDataSet.Tables("daCampaignView").Rows(0).Item("NewsWithImage4")
                If IsDBNull(myDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")) Then xAudio4 = "" Else xAudio4 = myDataSet.Tables("daCampaignView").Rows(0).Item("Audio4")

                ' A name longer than 3 characters gets the audio folder prepended, so an empty
                ' Audio4 column stays empty.
                If Len(xAudio4) > 3 Then xAudio4 = xMapPath & "\Manager\Audio\" & xAudio4
            End If
            ' Closed on both paths, as in ShowNews3.
            myConnection.Close()
        Catch ex As Exception
            myConnection.Close()
            Console.WriteLine(ex.Message)

            xFunctionName = "DSP2A_News4_1"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Runs even when the campaign read above failed.
        GetNews_D()

        Try
            Dim AdToDisplayQ As String = xAdFileName4
            ' Same variant rule as panel C, driven by xImage_D and xImageType_D. For example,
            ' "Spot_V.swf" with type "H" becomes "Spot_H.swf".
            If Len(xImage_D) > 9 Then
                If xImageType_D = "V" Then AdToDisplayQ = Replace(AdToDisplayQ, "P.swf", "V.swf")
                If xImageType_D = "V" Then AdToDisplayQ = Replace(AdToDisplayQ, "H.swf", "V.swf")
                If xImageType_D = "H" Then AdToDisplayQ = Replace(AdToDisplayQ, "P.swf", "H.swf")
                If xImageType_D = "H" Then AdToDisplayQ = Replace(AdToDisplayQ, "V.swf", "H.swf")
            Else
                AdToDisplayQ = Replace(AdToDisplayQ, "V.swf", "P.swf")
                AdToDisplayQ = Replace(AdToDisplayQ, "H.swf", "P.swf")
            End If
            xAdFileName4 = AdToDisplayQ

            ' Overwrites the shared xNewsTitle; any other code keeps the previous title.
            If xLanguage4 = "EN" Then xNewsTitle = "NEWS"
            If xLanguage4 = "FR" Then xNewsTitle = "NOUVELLES"
            If xLanguage4 = "SP" Then xNewsTitle = "NOTICIAS"

            Dim Add4 As String = xMapPath & "\Manager\Flash\" & xAdFileName4

            AxShockwaveFlash4.BGColor = xPanelD_BGColor

            ' Stop, then swap the movie, then set variables, then Play, in the same order as panel
            ' C.
            AxShockwaveFlash4.Stop()
            AxShockwaveFlash4.Movie = Add4
            AxShockwaveFlash4.SetVariable("News", xNewsTitle)
            AxShockwaveFlash4.SetVariable("PageTitle", xHeadline_D)
            AxShockwaveFlash4.SetVariable("NewsBody", xNewsBody_D)
            AxShockwaveFlash4.SetVariable("Image1", xImage_D)
            AxShockwaveFlash4.SetVariable("Audio4", xAudio4)
            AxShockwaveFlash4.Play()

        Catch ex As Exception

            Console.WriteLine(ex.Message)

            xFunctionName = "DSP2A_News4_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Logged whether or not either stage succeeded.
        EnterDisplayLog(xCampaignName, xDuration)
    End Sub

    ''' <summary>
    ''' Fills panel A's headline, body, image and image type from one random NewsData row in
    ''' category xNewsCategory1.
    ''' </summary>
    Private Sub GetNews_A()
        Dim connString As String = My.Settings.ixsaVexConnectionString
        Dim myConnection As New SqlConnection(connString)

        ' Cleared first, so an empty result or a failed query leaves empty strings rather than the
        ' previous item. The ShowNews methods do not reset their campaign fields this way.
        xHeadline_A = ""
        xNewsBody_A = ""
        xImage_A = ""
        xImageType_A = ""

        Try
            Dim SQLstring As String = ""

            ' When the panel wants images, only rows whose Image value is longer than 9 characters
            ' qualify. This is the same length test the ShowNews methods use to choose a file
            ' variant.
            If xNewsWithImage1 Then
                SQLstring = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                SQLstring = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim myCommand As New SqlDataAdapter(SQLstring, myConnection)
            ' Joining with "" turns Nothing into an empty string, so the parameter always carries
            ' a string value.
            myCommand.SelectCommand.Parameters.AddWithValue("@Category", xNewsCategory1 & "")
            Dim myDataSet As New DataSet

            myCommand.Fill(myDataSet, "daNews")

            Dim myCount = myDataSet.Tables("daNews").Rows.Count
            Dim myIndex As Int32 = 0

            Dim myRandom As New Random()
            ' Next(0, myCount) returns 0 to myCount - 1; for 5 rows that is 0 to 4. With no rows
            ' it returns 0, which the guard below never uses. A new Random is created on every
            ' call, so calls made in quick succession can get the same seed and pick the same row.
            myIndex = myRandom.Next(0, myCount)

            ' Skips copying when the category has no rows, leaving the cleared empty values.
            If myCount <> 0 Then
                If IsDBNull(myDataSet.Tables("daNews").Rows(myIndex).Item("Title")) Then xHeadline_A = "" Else xHeadline_A = myDataSet.Tables("daNews").Rows(myIndex).Item("Title")
                If IsDBNull(myDataSet.Tables("daNews").Rows(myIndex).Item("Description")) Then xNewsBody_A = "" Else xNewsBody_A = myDataSet.Tables("daNews").Rows(myIndex).Item("Description")
                If IsDBNull(myDataSet.Tables("daNews").Rows(myIndex).Item("Image")) Then xImage_A = "" Else xImage_A = myDataSet.Tables("daNews").Rows(myIndex).Item("Image")
                If IsDBNull(myDataSet.Tables("daNews").Rows(myIndex).Item("ImageType")) Then xImageType_A = "" Else xImageType_A = myDataSet.Tables("daNews").Rows(myIndex).Item("ImageType")
            End If
            ' Closed on both paths, as in the ShowNews methods.
            myConnection.Close()
        Catch ex As Exception
            myConnection.Close()
            Console.WriteLine(ex.Message)

            ' The log code is the method name, so failures show up under GetNews_A.
            xFunctionName = "GetNews_A"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Same as GetNews_A, but for panel B, using xNewsCategory2 and xNewsWithImage2 and writing the
    ''' fields ending in _B.
    ''' </summary>
    Private Sub GetNews_B()
        Dim connString As String = My.Settings.ixsaVexConnectionString
        Dim myConnection As New SqlConnection(connString)

        ' Cleared first, so an empty or failed lookup leaves panel B blank instead of stale.
        xHeadline_B = ""
        xNewsBody_B = ""
        xImage_B = ""
        xImageType_B = ""

        Try
            Dim SQLstring As String = ""

            ' The image filter applies only when xNewsWithImage2 is set.
            If xNewsWithImage2 Then
                SQLstring = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                SQLstring = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim myCommand As New SqlDataAdapter(SQLstring, myConnection)
            ' Joining with "" guards against a Nothing category, as in GetNews_A.
            myCommand.SelectCommand.Parameters.AddWithValue("@Category", xNewsCategory2 & "")
            Dim myDataSet As New DataSet

            myCommand.Fill(myDataSet, "daNews")

            Dim myCount = myDataSet.Tables("daNews").Rows.Count
            Dim myIndex As Int32 = 0

            Dim myRandom As New Random()
            ' Each row has an equal chance; for 3 rows the index is 0, 1 or 2.
            myIndex = myRandom.Next(0, myCount)

            ' Guards the row access when nothing matched.
            If myCount <> 0 Then
                If IsDBNull(myDataSet.Tables("daNews").Rows(myIndex).Item("Title")) Then xHeadline_B = "" Else xHeadline_B = myDataSet.Tables("daNews").Rows(myIndex).Item("Title")
                If IsDBNull(myDataSet.Tables("daNews").Rows(myIndex).Item("Description")) Then xNewsBody_B = "" Else xNewsBody_B = myDataSet.Tables("daNews").Rows(myIndex).Item("Description")
                If IsDBNull(myDataSet.Tables("daNews").Rows(myIndex).Item("Image")) Then xImage_B = "" Else xImage_B = myDataSet.Tables("daNews").Rows(myIndex).Item("Image")
                If IsDBNull(myDataSet.Tables("daNews").Rows(myIndex).Item("ImageType")) Then xImageType_B = "" Else xImageType_B = myDataSet.Tables("daNews").Rows(myIndex).Item("ImageType")
            End If
            myConnection.Close()
        Catch ex As Exception
            myConnection.Close()
            Console.WriteLine(ex.Message)

            ' Logged under the method name, like GetNews_A.
            xFunctionName = "GetNews_B"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
