' Shows a campaign's custom ad in one of four picture boxes or one of three media players on the
' Display2 form, with one method per slot. Each method sizes its control from the shared
' xDisplayFill flag and that slot's panel width and height. It then reads the Campaign row for
' xCampaignID and copies the ad name, the slot's file name and, for pictures, the slot's
' background color into shared form fields. Next it builds a path under xMapPath\Manager\CustomAds
' and loads the file, sending any failure to Main.UpdateStatusLog instead of throwing. ShowPicture
' and ShowVideo also write a display log entry and re-arm DisplayTimer from xDuration, so
' xCampaignID, xMapPath and xDuration must be set before these methods run.
Imports System.Data.SqlClient

Partial Public Class Display2
    Inherits System.Windows.Forms.Form

#Region "Function for displaying CustomAds"

    ''' <summary>
    ''' Fills panel A in five steps: set up the box, query the campaign, set the shared fields, show
    ''' the image, then log and arm the timer. The outer Try covers setup and the query. The inner
    ''' Try covers only the color and the image, so a bad file still lets EnterDisplayLog run.
    ''' </summary>
    Private Sub ShowPicture()
        '**************************
        'Function: This function will load the picture on pbShowPlaylistPicture
        '**************************
        Dim connStr, sqlText As String
        Dim conn As SqlConnection
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim iTotalRow As Integer
        Dim xAdPath As String

        Try
            'prepare picturebox for viewing
            pbShowPlaylistPicture.Show()

            ' When fill is on, the box docks to its parent and the panel size is ignored.
            ' Otherwise docking is cleared first, because a docked control's bounds are set by its
            ' parent and an explicit Size and Location would have no effect.
            If xDisplayFill = True Then
                pbShowPlaylistPicture.Dock = DockStyle.Fill
            Else
                pbShowPlaylistPicture.Dock = DockStyle.None
                ' Point (0,0) is the top-left corner of the containing control, so the slot is
                ' drawn from that corner at xDisplayPanelA_W by xDisplayPanelA_H pixels.
                pbShowPlaylistPicture.Size = New System.Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
                pbShowPlaylistPicture.Location = New System.Drawing.Point(0, 0)
            End If


            'retreive data
            connStr = My.Settings.ixsaVexConnectionString
            ' The connection is not opened here. SqlDataAdapter.Fill opens a closed connection
            ' itself and closes it again when it finishes.
            conn = New SqlConnection(connStr)

            sqlText = "SELECT AdName, AdFileName, PanelA_BGColor FROM Campaign WHERE CampaignID = @CampaignID"
            da = New SqlDataAdapter(sqlText, conn)
            ' xCampaignID is passed as a parameter value, not spliced into the SQL text.
            ' AddWithValue infers the SQL type from the .NET type of xCampaignID.
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            ' A fresh DataSet for each call keeps rows from earlier calls out of the
            ' "daPictureView" table, so Rows(0) below is the first row of this query.
            ds = New DataSet
            da.Fill(ds, "daPictureView")

            iTotalRow = ds.Tables("daPictureView").Rows.Count

            ' If no row matches, nothing below runs, and xCampaignName, xAdFileName and
            ' xPanelA_BGColor keep whatever an earlier call left, so the earlier file and color
            ' are shown again. If several rows match, only the first is read.
            If iTotalRow > 0 Then

                ' Each column is checked for DBNull before it is assigned, because a NULL cell
                ' holds DBNull.Value rather than a string. A NULL name or file name becomes an
                ' empty string.
                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daPictureView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = ds.Tables("daPictureView").Rows(0).Item("AdFileName")
                End If

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("PanelA_BGColor")) Then
                    ' A NULL color falls back to black, so FromHtml below always gets a color it
                    ' can parse from this branch.
                    xPanelA_BGColor = "#000000"
                Else
                    xPanelA_BGColor = ds.Tables("daPictureView").Rows(0).Item("PanelA_BGColor")
                End If

            End If

            'load picture
            Try

                ' FromHtml accepts forms such as "#RRGGBB" or a named color. A stored value it
                ' cannot parse throws here and skips the image load into the inner Catch, so the
                ' box keeps its previous image.
                pbShowPlaylistPicture.BackColor = System.Drawing.ColorTranslator.FromHtml(xPanelA_BGColor)
                ' For example, xMapPath "C:\Site" and file "promo.jpg" give
                ' "C:\Site\Manager\CustomAds\promo.jpg". An empty file name leaves the path ending
                ' at the CustomAds folder.
                xAdPath = xMapPath & "\Manager\CustomAds\" & xAdFileName

                ' StretchImage scales the picture to the box's exact size without keeping its
                ' aspect ratio, so the BackColor set above shows only through transparent pixels
                ' or when no image is assigned.
                pbShowPlaylistPicture.SizeMode = PictureBoxSizeMode.StretchImage
                ' LoadImage reads the file the way File calls do, so the \ path resolves here too.
                pbShowPlaylistPicture.Image = DisplayShared.LoadImage(xAdPath)

            Catch ex As Exception
                ' Failures in the color or image step go to the console and to the status log
                ' under "DSP_Picture_1". That tag differs from the outer one, so the two failure
                ' stages can be told apart.
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_Picture_1"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

            ' Runs after the inner Try whether or not the image loaded. It is skipped only when
            ' control setup or the query throws.
            EnterDisplayLog(xCampaignName, xDuration)

        Catch ex As Exception
            ' Reached when control setup, connection creation or the query fails. Fields not yet
            ' assigned keep their old values.
            xFunctionName = "Display_ShowPicture"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The timer lines sit outside both Try blocks, so DisplayTimer is re-armed even after an
        ' error. Interval is in milliseconds: an xDuration of 10 gives (10 + 1) * 1000 = 11000 ms.
        DisplayTimer.Interval = (xDuration + 1) * 1000 '1 second delayed from the true duration
        DisplayTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Panel B counterpart of ShowPicture. It reads AdFileName2 and PanelB_BGColor into
    ''' xAdFileName2 and xPanelB_BGColor, and sizes from xDisplayPanelB_W and xDisplayPanelB_H. It
    ''' writes no display log entry and leaves DisplayTimer as it is.
    ''' </summary>
    Private Sub ShowPicture2()
        '**************************
        'Function: This function will load the picture on pbShowPlaylistPicture2
        '**************************
        Dim connStr, sqlText As String
        Dim conn As SqlConnection
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim iTotalRow As Integer
        Dim xAdPath As String

        Try
            'prepare picturebox for viewing
            pbShowPlaylistPicture2.Show()

            ' Same docking rule as panel A: Dock must be None before an explicit Size takes
            ' effect.
            If xDisplayFill = True Then
                pbShowPlaylistPicture2.Dock = DockStyle.Fill
            Else
                pbShowPlaylistPicture2.Dock = DockStyle.None
                pbShowPlaylistPicture2.Size = New System.Drawing.Size(xDisplayPanelB_W, xDisplayPanelB_H)
                pbShowPlaylistPicture2.Location = New System.Drawing.Point(0, 0)
            End If


            'retreive data
            connStr = My.Settings.ixsaVexConnectionString
            conn = New SqlConnection(connStr)

            ' AdName is the same column in every slot method, so xCampaignName ends up holding the
            ' current campaign's name whichever slot method ran last.
            sqlText = "SELECT AdName, AdFileName2, PanelB_BGColor FROM Campaign WHERE CampaignID = @CampaignID"
            da = New SqlDataAdapter(sqlText, conn)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            ds = New DataSet
            ' The table name matches the one ShowPicture uses, but each call fills its own new
            ' DataSet, so the two never share rows.
            da.Fill(ds, "daPictureView")

            iTotalRow = ds.Tables("daPictureView").Rows.Count

            ' With no matching row, xAdFileName2 and xPanelB_BGColor keep the values from the
            ' previous call.
            If iTotalRow > 0 Then

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daPictureView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = ds.Tables("daPictureView").Rows(0).Item("AdFileName2")
                End If

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("PanelB_BGColor")) Then
                    ' A NULL panel B color falls back to black, the same default as the other
                    ' slots.
                    xPanelB_BGColor = "#000000"
                Else
                    xPanelB_BGColor = ds.Tables("daPictureView").Rows(0).Item("PanelB_BGColor")
                End If

            End If

            'load picture
            Try

                ' An unparsable panel B color throws here, so the image is not replaced and the
                ' failure is logged under "DSP_Picture2_1".
                pbShowPlaylistPicture2.BackColor = System.Drawing.ColorTranslator.FromHtml(xPanelB_BGColor)
                xAdPath = xMapPath & "\Manager\CustomAds\" & xAdFileName2

                pbShowPlaylistPicture2.SizeMode = PictureBoxSizeMode.StretchImage
                ' Reached only after the color has parsed. The image returned by LoadImage becomes
                ' the box's picture and is stretched by the SizeMode set just above.
                pbShowPlaylistPicture2.Image = DisplayShared.LoadImage(xAdPath)

            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_Picture2_1"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        Catch ex As Exception
            ' "Display_ShowPicture2_2" marks setup or query failures for slot B. Its inner
            ' failures use "DSP_Picture2_1".
            xFunctionName = "Display_ShowPicture2_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Panel C counterpart. It reads AdFileName3 and PanelC_BGColor into xAdFileName3 and
    ''' xPanelC_BGColor, and sizes from xDisplayPanelC_W and xDisplayPanelC_H.
    ''' </summary>
    Private Sub ShowPicture3()
        '**************************
        'Function: This function will load the picture on pbShowPlaylistPicture3
        '**************************
        Dim connStr, sqlText As String
        Dim conn As SqlConnection
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim iTotalRow As Integer
        Dim xAdPath As String

        Try
            'prepare picturebox for viewing
            pbShowPlaylistPicture3.Show()
            If xDisplayFill = True Then
                pbShowPlaylistPicture3.Dock = DockStyle.Fill
            Else
                pbShowPlaylistPicture3.Dock = DockStyle.None
                pbShowPlaylistPicture3.Size = New System.Drawing.Size(xDisplayPanelC_W, xDisplayPanelC_H)
                pbShowPlaylistPicture3.Location = New System.Drawing.Point(0, 0)
            End If


            'retreive data
            connStr = My.Settings.ixsaVexConnectionString
            conn = New SqlConnection(connStr)

            ' This query selects only the slot C file and color columns, so panel A, B and D
            ' fields are left untouched.
            sqlText = "SELECT AdName, AdFileName3, PanelC_BGColor FROM Campaign WHERE CampaignID = @CampaignID"
            da = New SqlDataAdapter(sqlText, conn)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            ds = New DataSet
            da.Fill(ds, "daPictureView")

            iTotalRow = ds.Tables("daPictureView").Rows.Count

            ' If the campaign has no row, the slot C fields stay as they were before this call.
            If iTotalRow > 0 Then

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daPictureView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("AdFileName3")) Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = ds.Tables("daPictureView").Rows(0).Item("AdFileName3")
                End If

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("PanelC_BGColor")) Then
                    ' The black fallback keeps the FromHtml call below from failing on a NULL
                    ' color.
                    xPanelC_BGColor = "#000000"
                Else
                    xPanelC_BGColor = ds.Tables("daPictureView").Rows(0).Item("PanelC_BGColor")
                End If

            End If

            'load picture
            Try

                pbShowPlaylistPicture3.BackColor = System.Drawing.ColorTranslator.FromHtml(xPanelC_BGColor)
                ' The path is built like the other slots; for example, file "c.png" under xMapPath
                ' "C:\Site" gives "C:\Site\Manager\CustomAds\c.png".
                xAdPath = xMapPath & "\Manager\CustomAds\" & xAdFileName3

                pbShowPlaylistPicture3.SizeMode = PictureBoxSizeMode.StretchImage
                pbShowPlaylistPicture3.Image = DisplayShared.LoadImage(xAdPath)

            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_Picture3_1"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        Catch ex As Exception
            ' Setup or query failures for slot C are logged under "Display_ShowPicture3_2". Color
            ' or image failures use "DSP_Picture3_1".
            xFunctionName = "Display_ShowPicture3_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Panel D counterpart. It reads AdFileName4 and PanelD_BGColor into xAdFileName4 and
    ''' xPanelD_BGColor, and sizes from xDisplayPanelD_W and xDisplayPanelD_H.
    ''' </summary>
    Private Sub ShowPicture4()
        '**************************
        'Function: This function will load the picture on pbShowPlaylistPicture4
        '**************************
        Dim connStr, sqlText As String
        Dim conn As SqlConnection
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim iTotalRow As Integer
        Dim xAdPath As String

        Try
            'prepare picturebox for viewing
            pbShowPlaylistPicture4.Show()
            If xDisplayFill = True Then
                pbShowPlaylistPicture4.Dock = DockStyle.Fill
            Else
                pbShowPlaylistPicture4.Dock = DockStyle.None
                pbShowPlaylistPicture4.Size = New System.Drawing.Size(xDisplayPanelD_W, xDisplayPanelD_H)
                pbShowPlaylistPicture4.Location = New System.Drawing.Point(0, 0)
            End If

            'retreive data
            connStr = My.Settings.ixsaVexConnectionString
            conn = New SqlConnection(connStr)

            ' Selects the fourth file column and the panel D color for the current campaign.
            sqlText = "SELECT AdName, AdFileName4, PanelD_BGColor FROM Campaign WHERE CampaignID = @CampaignID"
            da = New SqlDataAdapter(sqlText, conn)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            ds = New DataSet
            da.Fill(ds, "daPictureView")

            iTotalRow = ds.Tables("daPictureView").Rows.Count

            ' A missing row leaves xAdFileName4 and xPanelD_BGColor as an earlier call set them.
            If iTotalRow > 0 Then

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daPictureView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("AdFileName4")) Then
                    xAdFileName4 = ""
                Else
                    xAdFileName4 = ds.Tables("daPictureView").Rows(0).Item("AdFileName4")
                End If

                If IsDBNull(ds.Tables("daPictureView").Rows(0).Item("PanelD_BGColor")) Then
                    ' A NULL panel D color falls back to black.
                    xPanelD_BGColor = "#000000"
                Else
                    xPanelD_BGColor = ds.Tables("daPictureView").Rows(0).Item("PanelD_BGColor")
                End If

            End If

            'load picture
            Try

                pbShowPlaylistPicture4.BackColor = System.Drawing.ColorTranslator.FromHtml(xPanelD_BGColor)
                ' The path uses xMapPath as it is at this moment. If xMapPath already ends in a
                ' backslash, the result contains a doubled separator.
                xAdPath = xMapPath & "\Manager\CustomAds\" & xAdFileName4

                pbShowPlaylistPicture4.SizeMode = PictureBoxSizeMode.StretchImage
                pbShowPlaylistPicture4.Image = DisplayShared.LoadImage(xAdPath)

            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_Picture4_1"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        Catch ex As Exception
            ' Setup or query failures for slot D are logged under "Display_ShowPicture4_2".
            xFunctionName = "Display_ShowPicture4_2"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Plays slot A's file in AxWindowsMediaPlayer1 and, like ShowPicture, writes a display log
    ''' entry and re-arms DisplayTimer. Its query reads no color column.
    ''' </summary>
    Private Sub ShowVideo()
        '**************************
        'Function: This function will play the video
        '**************************
        Dim connStr, sqlText As String
        Dim conn As SqlConnection
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim iTotalRow As Integer
        Dim xAdPath As String

        Try
            'prepare AxWindowsMediaPlayer1
            AxWindowsMediaPlayer1.Show()

            ' Applies the same fill-or-explicit-size rule to the player that the picture methods
            ' apply to their boxes.
            If xDisplayFill = True Then
                AxWindowsMediaPlayer1.Dock = DockStyle.Fill
            Else
                AxWindowsMediaPlayer1.Dock = DockStyle.None
                AxWindowsMediaPlayer1.Size = New System.Drawing.Size(xDisplayPanelA_W, xDisplayPanelA_H)
                AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 0)
            End If

            ' Setting uiMode to "none" hides the Windows Media Player controls, leaving only the
            ' video surface.
            AxWindowsMediaPlayer1.uiMode = "none"

            'retreive data
            connStr = My.Settings.ixsaVexConnectionString
            conn = New SqlConnection(connStr)

            ' No PanelA_BGColor column is read here, so the color used below comes from an earlier
            ' assignment to xPanelA_BGColor.
            sqlText = "SELECT AdName, AdFileName FROM Campaign WHERE CampaignID = @CampaignID"
            da = New SqlDataAdapter(sqlText, conn)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            ds = New DataSet
            da.Fill(ds, "daVideoView")

            iTotalRow = ds.Tables("daVideoView").Rows.Count

            ' With no row, xAdFileName keeps its previous value, so the previous slot A file is
            ' played again.
            If iTotalRow > 0 Then

                If IsDBNull(ds.Tables("daVideoView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daVideoView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daVideoView").Rows(0).Item("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = ds.Tables("daVideoView").Rows(0).Item("AdFileName")
                End If

            End If


            'load video
            Try
                ' Sets the form's own background, not the player's, from xPanelA_BGColor as an
                ' earlier call such as ShowPicture left it. An unparsable value throws here and
                ' skips playback.
                Me.BackColor = System.Drawing.ColorTranslator.FromHtml(xPanelA_BGColor)
                xAdPath = xMapPath & "\Manager\CustomAds\" & xAdFileName

                ' Setting URL loads the file into the player, and play() then starts it
                ' explicitly.
                AxWindowsMediaPlayer1.URL = xAdPath.ToString
                ' stretchToFit scales the video to the player's current size, which the docking
                ' step above decided.
                AxWindowsMediaPlayer1.stretchToFit = True
                AxWindowsMediaPlayer1.Ctlcontrols.play()

            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_Video_1"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

            ' Runs whether or not playback started, and is skipped only when setup or the query
            ' failed.
            EnterDisplayLog(xCampaignName, xDuration)

        Catch ex As Exception
            xFunctionName = "Display_ShowVideo"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' The same timing rule as ShowPicture: an xDuration of 0 gives 1000 ms, and an xDuration
        ' of 30 gives 31000 ms.
        DisplayTimer.Interval = (xDuration + 1) * 1000 '1 second delayed from the true duration
        DisplayTimer.Enabled = True

    End Sub

    ''' <summary>
    ''' Panel B counterpart of ShowVideo, using AxWindowsMediaPlayer2 and AdFileName2. It sets no
    ''' background color, writes no display log entry and leaves DisplayTimer as it is.
    ''' </summary>
    Private Sub ShowVideo2()
        '**************************
        'Function: This function will play the video
        '**************************
        Dim connStr, sqlText As String
        Dim conn As SqlConnection
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim iTotalRow As Integer
        Dim xAdPath As String

        Try
            'prepare AxWindowsMediaPlayer2
            AxWindowsMediaPlayer2.Show()

            If xDisplayFill = True Then
                AxWindowsMediaPlayer2.Dock = DockStyle.Fill
            Else
                AxWindowsMediaPlayer2.Dock = DockStyle.None
                AxWindowsMediaPlayer2.Size = New System.Drawing.Size(xDisplayPanelB_W, xDisplayPanelB_H)
                AxWindowsMediaPlayer2.Location = New System.Drawing.Point(0, 0)
            End If

            ' Hides the player controls the same way as slot A.
            AxWindowsMediaPlayer2.uiMode = "none"

            'retreive data
            connStr = My.Settings.ixsaVexConnectionString
            conn = New SqlConnection(connStr)

            ' Reads only the name and the second file column, so xAdFileName2 here is set from the
            ' video query rather than from ShowPicture2.
            sqlText = "SELECT AdName, AdFileName2 FROM Campaign WHERE CampaignID = @CampaignID"
            da = New SqlDataAdapter(sqlText, conn)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            ds = New DataSet
            da.Fill(ds, "daVideoView")

            iTotalRow = ds.Tables("daVideoView").Rows.Count

            ' A missing row leaves xAdFileName2 from the previous call, and that file is played.
            If iTotalRow > 0 Then

                If IsDBNull(ds.Tables("daVideoView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daVideoView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daVideoView").Rows(0).Item("AdFileName2")) Then
                    xAdFileName2 = ""
                Else
                    xAdFileName2 = ds.Tables("daVideoView").Rows(0).Item("AdFileName2")
                End If

            End If


            'load video
            Try

                ' The path is built as for the pictures; a NULL AdFileName2 leaves it ending at
                ' the CustomAds folder.
                xAdPath = xMapPath & "\Manager\CustomAds\" & xAdFileName2

                ' stretchToFit is set before URL, so scaling is already in place when the file
                ' opens.
                AxWindowsMediaPlayer2.stretchToFit = True
                ' Unless the player's autoStart setting has been turned off, assigning URL starts
                ' playback without a play() call.
                AxWindowsMediaPlayer2.URL = xAdPath

            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_Video_1"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        Catch ex As Exception
            ' Setup or query failures in this method are logged under "Display_ShowVideo".
            xFunctionName = "Display_ShowVideo"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Panel C counterpart, using AxWindowsMediaPlayer3, AdFileName3 and xDisplayPanelC_W by
    ''' xDisplayPanelC_H.
    ''' </summary>
    Private Sub ShowVideo3()
        '**************************
        'Function: This function will play the video
        '**************************
        Dim connStr, sqlText As String
        Dim conn As SqlConnection
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim iTotalRow As Integer
        Dim xAdPath As String

        Try
            'prepare AxWindowsMediaPlayer3
            AxWindowsMediaPlayer3.Show()

            If xDisplayFill = True Then
                AxWindowsMediaPlayer3.Dock = DockStyle.Fill
            Else
                AxWindowsMediaPlayer3.Dock = DockStyle.None
                AxWindowsMediaPlayer3.Size = New System.Drawing.Size(xDisplayPanelC_W, xDisplayPanelC_H)
                AxWindowsMediaPlayer3.Location = New System.Drawing.Point(0, 0)
            End If

            ' Hides the player controls for slot C.
            AxWindowsMediaPlayer3.uiMode = "none"

            'retreive data
            connStr = My.Settings.ixsaVexConnectionString
            conn = New SqlConnection(connStr)

            ' Selects the third file column for the current xCampaignID.
            sqlText = "SELECT AdName, AdFileName3 FROM Campaign WHERE CampaignID = @CampaignID"
            da = New SqlDataAdapter(sqlText, conn)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
            ds = New DataSet
            da.Fill(ds, "daVideoView")

            iTotalRow = ds.Tables("daVideoView").Rows.Count

            ' With no row, xAdFileName3 keeps its old value.
            If iTotalRow > 0 Then

                If IsDBNull(ds.Tables("daVideoView").Rows(0).Item("AdName")) Then
                    xCampaignName = ""
                Else
                    xCampaignName = ds.Tables("daVideoView").Rows(0).Item("AdName")
                End If

                If IsDBNull(ds.Tables("daVideoView").Rows(0).Item("AdFileName3")) Then
                    xAdFileName3 = ""
                Else
                    xAdFileName3 = ds.Tables("daVideoView").Rows(0).Item("AdFileName3")
                End If

            End If


            'load video
            Try

                ' For example, file "clip.mp4" under xMapPath "C:\Site" gives
                ' "C:\Site\Manager\CustomAds\clip.mp4".
                xAdPath = xMapPath & "\Manager\CustomAds\" & xAdFileName3

                AxWindowsMediaPlayer3.stretchToFit = True
                ' As in ShowVideo2, the URL assignment alone starts playback when autoStart is on.
                AxWindowsMediaPlayer3.URL = xAdPath

            Catch ex As Exception
                Console.WriteLine(ex.Message)
                xFunctionName = "DSP_Video_1"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try

        Catch ex As Exception
            ' Setup or query failures for slot C are logged here. The method then ends without
            ' touching DisplayTimer.
            xFunctionName = "Display_ShowVideo"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub


#End Region

End Class
