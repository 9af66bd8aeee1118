''' <summary>
''' Borderless preview window with a fixed 610x370 size. It shows the selected campaign's picture,
''' fitted into a 600x337 box on the campaign's background colour.
''' </summary>
Public Class CampaignShowPicture

    Dim xCampaignID As Integer
    Dim xFunctionName As String
    Dim xValue As String
    Dim xMapPath As String = Application.StartupPath
    Dim xAdFileName As String = ""
    Dim xPanelA_BGColor As String = ""

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        EditContent.Visible = True
        Me.Close()
    End Sub

    Private Sub CampaignShowPicture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The campaign ID is taken from EditContent's label, so that label must hold a whole
        ' number. CInt runs here, outside the Try blocks in ShowPicture.
        xCampaignID = CInt(EditContent.lblCampaignRowID.Text.ToString)
        ShowPicture()
    End Sub

    Private Sub ShowPicture()
        Try
            ' Get Campaign record
            Dim connectionString As String = My.Settings.ixsaVexConnectionString
            Dim sqlConnection As New SqlClient.SqlConnection(connectionString)
            Dim sqlCommand As String = "SELECT AdFileName, PanelA_BGColor FROM Campaign WHERE CampaignID = @CampaignID"
            Dim da As New SqlClient.SqlDataAdapter(sqlCommand, sqlConnection)
            da.SelectCommand.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
            Dim ds As New DataSet()
            da.Fill(ds, "daCampaignView")
            Dim icnt As Integer = ds.Tables("daCampaignView").Rows.Count
            ' With no matching row, both fields keep their empty defaults.
            If icnt > 0 Then
                'read values to populate form fields
                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("AdFileName")) Then
                    xAdFileName = ""
                Else
                    xAdFileName = CStr(ds.Tables("daCampaignView").Rows(0)("AdFileName"))
                End If

                If IsDBNull(ds.Tables("daCampaignView").Rows(0)("PanelA_BGColor")) Then
                    xPanelA_BGColor = ""
                Else
                    xPanelA_BGColor = CStr(ds.Tables("daCampaignView").Rows(0)("PanelA_BGColor"))
                End If

            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            ' The two log names tell a database failure apart from a display failure.
            xFunctionName = "CSP_ShowCampaign0"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' This block runs even when the database read failed, using whatever values the fields
        ' still hold.
        Try
            ' The colour is set before the image is loaded. A value FromHtml cannot parse throws,
            ' jumps to the Catch, and no picture is shown.
            pbShowCampaignPicture.BackColor = Drawing.ColorTranslator.FromHtml(xPanelA_BGColor)
            Dim fileName As String = xMapPath & "\Manager\CustomAds\" & xAdFileName
            AutosizeImage(fileName, pbShowCampaignPicture, PictureBoxSizeMode.CenterImage)

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "CSP_ShowCampaign"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Shrinks an image to fit inside picBox, keeping its proportions, and never enlarges it. For
    ''' example, a 1200x500 image in the 600x337 box gives RatioX 2 and RatioY about 1.48. The
    ''' larger ratio, 2, is used, so the result is 600x250.
    ''' </summary>
    Public Sub AutosizeImage(ByVal ImagePath As String, ByVal picBox As PictureBox, _
        Optional ByVal pSizeMode As PictureBoxSizeMode = PictureBoxSizeMode.CenterImage)
        Dim bmpNew As System.Drawing.Bitmap
        Dim gr As System.Drawing.Graphics
        Dim Ratio, RatioX, RatioY As Double
        Dim bmp As System.Drawing.Bitmap = Nothing
        Try
            'Clear Image
            picBox.Image = Nothing
            ' Set the picturebox size mode
            picBox.SizeMode = pSizeMode
            If System.IO.File.Exists(ImagePath) Then
                ' Open the image from file
                ' FromFile keeps the file open until the bitmap is disposed. The copy into bmpNew
                ' and the Dispose below let the file go, so even an image that needs no resize is
                ' copied.
                bmp = System.Drawing.Bitmap.FromFile(ImagePath)
                ' Get the Ratio of the actual size to the container
                RatioX = bmp.Width / picBox.Width
                RatioY = bmp.Height / picBox.Height
                ' Check to see if the image need resizing
                If RatioX > 1 Or RatioY > 1 Then
                    ' if it does need resize the find wich ratio is greater and use that
                    If RatioX > RatioY Then
                        ' Dividing both sides by the larger ratio makes both fit. The smaller
                        ' ratio would leave one side too big.
                        Ratio = RatioX
                    Else
                        Ratio = RatioY
                    End If
                    ' Work out the New Height and Width taking out the greater ratio
                    bmpNew = New System.Drawing.Bitmap(Math.Max(1, CInt(bmp.Width / Ratio)), Math.Max(1, CInt(bmp.Height / Ratio)))
                    ' set the display resolution of the new image the same as the old one
                    bmpNew.SetResolution(bmp.HorizontalResolution, bmp.VerticalResolution)
                    ' Create a graphics object for the new image
                    gr = System.Drawing.Graphics.FromImage(bmpNew)
                    ' Set the Interpolation to get a high quality resize
                    gr.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                    ' Place the new resized image into the new smaller box
                    gr.DrawImage(bmp, New Rectangle(0, 0, bmpNew.Width, bmpNew.Height), 0, 0, bmp.Width, bmp.Height, GraphicsUnit.Pixel)
                    ' dispose of uneeded objects
                    gr.Dispose()
                Else
                    ' the image does not need resizing
                    ' Create a new bitmap for the image
                    bmpNew = New System.Drawing.Bitmap(bmp.Width, bmp.Height)
                    ' Set the display resolution
                    bmpNew.SetResolution(bmp.HorizontalResolution, bmp.VerticalResolution)
                    ' Set the Interpolation to get a high quality resize
                    gr = System.Drawing.Graphics.FromImage(bmpNew)
                    gr.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                    ' Draw the bitmap on it
                    gr.DrawImage(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, bmp.Width, bmp.Height, GraphicsUnit.Pixel)
                    ' Dispose of uneeded Objects
                    gr.Dispose()
                End If
                ' dispose of the objects
                bmp.Dispose()
                ' Draw the new resized image to the screen
                picBox.Image = bmpNew
            Else
                ' A missing file leaves the box empty and writes nothing to the status log.
                picBox.Image = Nothing
            End If

        Catch ex As Exception
            ' Unreadable or non-image files end up here and are logged, not thrown.
            If bmp IsNot Nothing Then bmp.Dispose()
            Console.WriteLine(ex.Message)
            xFunctionName = "CSP_Autosize"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
