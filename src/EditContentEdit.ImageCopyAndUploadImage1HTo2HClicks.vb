' Lets the user pick logo, picture and upload images for one of four sections, previews them
' scaled down, and copies chosen media files into place under a timestamp name. Each click handler
' opens a file dialog and stores the full path and bare file name in the slot chosen by
' xPresentSection ("A" to "D"). It then previews the file through AutosizeImage and sets that
' slot's new-file flag. CopyImage and CopyLogo resize the source to fit a box and save it,
' CopyNonImage copies bytes unchanged, and all three then call RenameImage, which renames the
' written file and returns the new name through the ByRef xNewName.
#Region "Imports"

Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

#End Region

Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

#Region "Local Variable Declarations"

    ' image item information

    ' set existing images

    ' set present page


    ' flag specifying whether the file has been updated

#End Region


    ''' <summary>
    ''' Copies the file byte for byte, then renames the copy to a timestamp name. File.Copy throws
    ''' if destinationFile already exists. Exceptions here, including any raised by RenameImage, are
    ''' written to the console and not rethrown.
    ''' </summary>
    Private Sub CopyNonImage(ByVal sourceFile As String, ByVal destinationFile As String, ByRef xNewName As String)
        Try

            File.Copy(sourceFile, destinationFile)
            RenameImage(destinationFile, xNewName)

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Scales the source bitmap to fit inside an xImageWidth by xImageHeight box, keeping its
    ''' aspect ratio. It writes the result as a 24-bit bitmap and renames the written file.
    ''' </summary>
    Private Sub CopyImage(ByVal xImageHeight As Integer, ByVal xImageWidth As Integer, ByVal sourceFile As String, ByVal destinationFile As String, ByRef xNewName As String)
        Try
            Dim imgSource As New Bitmap(sourceFile)
            ' define and original size
            Dim oWidth As Integer = 0
            Dim oHeight As Integer = 0

            ' define resize values
            Dim nWidth As Integer = 0
            Dim nHeight As Integer = 0

            ' Both flags start False, so each IIf yields True, and the two If tests exclude each
            ' other. Exactly one of bWidth and bHeight ends up True, and a square box goes by
            ' width.
            Dim bWidth As Boolean = False
            Dim bHeight As Boolean = False

            ' Decimal factor; when a product is assigned to an Integer it is rounded, not
            ' truncated.
            Dim ResizeFactor As Decimal

            Dim imgDest As Bitmap
            Dim graphicSource As Graphics

            ' get original image's measurements
            oWidth = imgSource.Width
            oHeight = imgSource.Height

            ' figure out if the image should be sized in height or width (a square box by width)
            If xImageWidth >= xImageHeight Then bWidth = IIf(bHeight, False, True)
            If xImageWidth < xImageHeight Then bHeight = IIf(bWidth, False, True)

            ' define resize measurements
            If bWidth Then

                ' default image measurements to the required dimension, for convenience
                ResizeFactor = oHeight / oWidth

                ' calculate the rest of the measurements
                nWidth = xImageWidth
                ' The target side is always set to the box size, so small sources are enlarged as
                ' well as reduced. Example: source 800x600 into a 200x100 box gives factor 0.75,
                ' so nWidth is 200 and nHeight is 150.
                nHeight = nWidth * ResizeFactor

                ' In the example, 150 exceeds 100, so the factor becomes 200/150. nHeight is then
                ' 100 and nWidth is 133.33, which rounds to 133, giving 133x100 inside the box.
                If nHeight > xImageHeight Then
                    ' recalculate for height fit
                    ResizeFactor = nWidth / nHeight

                    nHeight = xImageHeight
                    nWidth = nHeight * ResizeFactor
                End If

            End If

            ' Mirror case for a box taller than wide. Example: source 600x800 into a 100x200 box
            ' gives factor 0.75, so nWidth is 150. Because 150 exceeds 100, it refits to 100x133.
            If bHeight Then
                ' default image measurements to the required dimension, for convenience
                ResizeFactor = oWidth / oHeight

                ' calculate the rest of the measurements
                nHeight = xImageHeight
                nWidth = nHeight * ResizeFactor


                If nWidth > xImageWidth Then
                    ' recalculate for width fit
                    ResizeFactor = nHeight / nWidth

                    nWidth = xImageWidth
                    nHeight = nWidth * ResizeFactor
                End If

            End If

            ' create a new image (the destination)
            imgDest = New Bitmap(nWidth, nHeight, PixelFormat.Format24bppRgb)

            ' DrawImage stretches the whole source onto the destination's bounds. The 24-bit
            ' format has no alpha channel, so source transparency is not kept.
            graphicSource = Graphics.FromImage(imgDest)

            graphicSource.InterpolationMode = InterpolationMode.HighQualityBicubic
            graphicSource.DrawImage(imgSource, 0, 0, imgDest.Width, imgDest.Height)

            ' The file must exist on disk before RenameImage runs, because RenameImage renames the
            ' saved file rather than choosing the save name.
            imgDest.Save(IO.Path.GetFullPath(destinationFile))

            RenameImage(destinationFile, xNewName)

        Catch ex As Exception
            ' log errors
            xFunctionName = "ECE_CopyImage"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

            Console.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same fit-to-box arithmetic as CopyImage, applied to the logo box. It differs only
    ''' in the label used when logging errors.
    ''' </summary>
    Private Sub CopyLogo(ByVal xLogoHeight As Integer, ByVal xLogoWidth As Integer, ByVal sourceFile As String, ByVal destinationFile As String, ByRef xNewName As String)
        Try

            Dim imgSource As New Bitmap(sourceFile)

            'defines original size
            Dim oWidth As Integer = 0
            Dim oHeight As Integer = 0

            'defines resize values
            Dim nWidth As Integer = 0
            Dim nHeight As Integer = 0

            Dim bWidth As Boolean = False
            Dim bHeight As Boolean = False

            Dim ResizeFactor As Decimal

            Dim imgDest As Bitmap
            Dim graphicSource As Graphics

            'get original image's measurements
            oWidth = imgSource.Width
            oHeight = imgSource.Height

            'figure out if image should be sized in height or width (a square box by width)
            If xLogoWidth >= xLogoHeight Then bWidth = IIf(bHeight, False, True)
            If xLogoWidth < xLogoHeight Then bHeight = IIf(bWidth, False, True)

            ' define resize measurements
            If bWidth Then

                ' default image measurements to the resize dimension, for convenience
                ResizeFactor = oHeight / oWidth

                ' calculate the rest of the measurements
                nWidth = xLogoWidth
                nHeight = nWidth * ResizeFactor

                ' Example with a square 150x150 box and a 300x600 source: the width branch applies
                ' and the factor is 2, so nHeight is 300. That is over 150, so the factor becomes
                ' 0.5, nHeight is 150 and nWidth is 75.
                If nHeight > xLogoHeight Then
                    ' recalculate for height fit
                    ResizeFactor = nWidth / nHeight

                    nHeight = xLogoHeight
                    nWidth = nHeight * ResizeFactor
                End If

            End If

            If bHeight Then

                ' default image measurements to the resize dimension, for convenience
                ResizeFactor = oWidth / oHeight

                ' calculate the rest of the measurements
                nHeight = xLogoHeight
                nWidth = nHeight * ResizeFactor

                If nWidth > xLogoWidth Then
                    ' recalculate for width fit
                    ResizeFactor = nHeight / nWidth

                    nWidth = xLogoWidth
                    nHeight = nWidth * ResizeFactor
                End If

            End If

            ' create a new image (by definition the destination)
            imgDest = New Bitmap(nWidth, nHeight, PixelFormat.Format24bppRgb)

            ' set up source/destination 'blit'
            graphicSource = Graphics.FromImage(imgDest)

            ' draw the image
            graphicSource.InterpolationMode = InterpolationMode.HighQualityBicubic
            graphicSource.DrawImage(imgSource, 0, 0, imgDest.Width, imgDest.Height)

            ' save the new image to the destination file (GetFullPath gives the native image writer the system's own path form)
            imgDest.Save(IO.Path.GetFullPath(destinationFile))

            ' Must follow the Save so there is a file to rename.
            RenameImage(destinationFile, xNewName)

        Catch ex As Exception
            ' log errors
            xFunctionName = "ECE_CopyLogo"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

            Console.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a timestamp name, keeps a known media extension, and renames destinationFile in
    ''' place. The new name is returned through xNewName. This method has no error handler, so any
    ''' failure goes back to the calling copy method's Catch.
    ''' </summary>
    Private Sub RenameImage(ByVal destinationFile As String, ByRef xNewName As String)
        Dim xMonth As String
        Dim xDay As String
        Dim xHour As String
        Dim xMinute As String
        Dim xSecond As String
        Dim xMillisecond As String
        Dim xYear As String

        Dim xDate As String
        Dim xTimeStamp As String


        xMonth = Now.Month()
        ' Integer-to-string assignment gives "3" for month 3; padding makes it "03" so every field
        ' has a fixed width.
        If Len(xMonth) < 2 Then
            xMonth = "0" & xMonth
        End If

        xDay = Now.Day()
        If Len(xDay) < 2 Then
            xDay = "0" & xDay
        End If

        xYear = Now.Year()
        xDate = xMonth & xDay & xYear

        ' Now.Hour runs 0 to 23, so hours use the 24-hour clock.
        xHour = Now.Hour()
        If Len(xHour) < 2 Then
            xHour = "0" & xHour
        End If

        xMinute = Now.Minute()
        If Len(xMinute) < 2 Then
            xMinute = "0" & xMinute
        End If

        xSecond = Now.Second()
        If Len(xSecond) < 2 Then
            xSecond = "0" & xSecond
        End If


        xMillisecond = Now.Millisecond()
        ' Milliseconds need three digits. A one-digit value gets one zero here and, now two digits
        ' long, a second zero below: 7 becomes "07" and then "007", and 45 becomes "045". Swapping
        ' these two checks would leave single digits at two characters.
        If Len(xMillisecond) = 1 Then
            xMillisecond = "0" & xMillisecond
        End If

        If Len(xMillisecond) = 2 Then
            xMillisecond = "0" & xMillisecond
        End If

        ' The order is month, day, year, hour, minute, second, milliseconds: 2+2+4+2+2+2+3 = 17
        ' digits for a four-digit year. xNewName is set only by the extension checks below.
        xTimeStamp = xMonth & xDay & xYear & xHour & xMinute & xSecond & xMillisecond

        ' Each check compares the uppercased last four or five characters, so ".Swf" and ".SWF"
        ' both match. No two checks can match the same name. If no extension matches, xNewName
        ' keeps the value the caller passed in.
        If UCase(Strings.Right(destinationFile, 4)) = ".SWF" Then
            xNewName = xTimeStamp & ".swf"
        End If

        If UCase(Strings.Right(destinationFile, 4)) = ".WMV" Then
            xNewName = xTimeStamp & ".wmv"
        End If
        If UCase(Strings.Right(destinationFile, 4)) = ".AVI" Then
            xNewName = xTimeStamp & ".avi"
        End If
        If UCase(Strings.Right(destinationFile, 4)) = ".MPG" Then
            xNewName = xTimeStamp & ".mpg"
        End If

        ' A five-character check is needed because ".MPEG" and ".JPEG" are longer than the four
        ' characters the other tests take.
        If UCase(Strings.Right(destinationFile, 5)) = ".MPEG" Then
            xNewName = xTimeStamp & ".mpeg"
        End If

        If UCase(Strings.Right(destinationFile, 4)) = ".GIF" Then
            xNewName = xTimeStamp & ".gif"
        End If
        If UCase(Strings.Right(destinationFile, 4)) = ".JPG" Then
            xNewName = xTimeStamp & ".jpg"
        End If
        If UCase(Strings.Right(destinationFile, 4)) = ".PNG" Then
            xNewName = xTimeStamp & ".png"
        End If
        ' This branch keeps an uppercase ".BMP", while the ".JPEG" branch below shortens its
        ' extension to ".jpg".
        If UCase(Strings.Right(destinationFile, 4)) = ".BMP" Then
            xNewName = xTimeStamp & ".BMP"
        End If
        If UCase(Strings.Right(destinationFile, 5)) = ".JPEG" Then
            xNewName = xTimeStamp & ".jpg"
        End If

        If UCase(Strings.Right(destinationFile, 4)) = ".MP3" Then
            xNewName = xTimeStamp & ".mp3"
        End If
        If UCase(Strings.Right(destinationFile, 4)) = ".WAV" Then
            xNewName = xTimeStamp & ".wav"
        End If
        If UCase(Strings.Right(destinationFile, 4)) = ".WMA" Then
            xNewName = xTimeStamp & ".wma"
        End If

        ' RenameFile takes a bare file name and keeps the file in its folder. It throws if newName
        ' contains path information or if a file with that name already exists there.
        My.Computer.FileSystem.RenameFile(destinationFile, xNewName)
    End Sub

    ''' <summary>
    ''' Shows the file in picBox, shrunk to fit if it is larger than the box in either direction.
    ''' The picture box receives a separate copy rather than the bitmap read from disk.
    ''' </summary>
    Public Sub AutosizeImage(ByVal ImagePath As String, ByVal picBox As PictureBox, Optional ByVal pSizeMode As PictureBoxSizeMode = PictureBoxSizeMode.CenterImage)
        Dim Ratio As Double
        Dim Ratiow As Double
        Dim Ratioh As Double
        Dim bmpSrc As System.Drawing.Bitmap = Nothing
        Dim bmpDest As System.Drawing.Bitmap
        Dim Graph As Graphics
        Try
            picBox.Image = Nothing
            picBox.SizeMode = pSizeMode
            ' A missing file leaves the box empty and raises no error.
            If File.Exists(ImagePath) Then
                ' Bitmap.FromFile keeps the file locked while the bitmap lives. Drawing into
                ' bmpDest and disposing bmpSrc releases that lock.
                bmpSrc = CType(System.Drawing.Bitmap.FromFile(ImagePath), Bitmap)
                ' Ratios above 1 mean the image is larger than the box on that side. Example: a
                ' 1000x500 image in a 200x200 box gives 5 and 2.5.
                Ratiow = bmpSrc.Width / picBox.Width
                Ratioh = bmpSrc.Height / picBox.Height
                If Ratiow > 1 Or Ratioh > 1 Then
                    ' Dividing both sides by the larger ratio makes both fit. In the example the
                    ' ratio is 5, so the copy is 200x100.
                    If Ratiow > Ratioh Then
                        Ratio = Ratiow
                    Else
                        Ratio = Ratioh
                    End If
                    ' Math.Max keeps each side at least 1 pixel. A zero-width box gives an
                    ' infinite ratio, so the copy becomes 1x1 instead of making the Bitmap
                    ' constructor throw.
                    bmpDest = New Bitmap(Math.Max(1, CInt(bmpSrc.Width / Ratio)), Math.Max(1, CInt(bmpSrc.Height / Ratio)))
                    bmpDest.SetResolution(bmpSrc.HorizontalResolution, bmpSrc.VerticalResolution)
                    Graph = Graphics.FromImage(bmpDest)
                    Graph.InterpolationMode = InterpolationMode.HighQualityBicubic
                    Graph.DrawImage(bmpSrc, New Rectangle(0, 0, bmpDest.Width, bmpDest.Height), 0, 0, bmpSrc.Width, bmpSrc.Height, GraphicsUnit.Pixel)
                    Graph.Dispose()
                Else
                    ' An image that already fits is copied at its own size, and the size mode
                    ' positions it in the box.
                    bmpDest = New Bitmap(bmpSrc.Width, bmpSrc.Height)
                    bmpDest.SetResolution(bmpSrc.HorizontalResolution, bmpSrc.VerticalResolution)
                    Graph = Graphics.FromImage(bmpDest)
                    Graph.InterpolationMode = InterpolationMode.HighQualityBicubic
                    Graph.DrawImage(bmpSrc, New Rectangle(0, 0, bmpSrc.Width, bmpSrc.Height), 0, 0, bmpSrc.Width, bmpSrc.Height, GraphicsUnit.Pixel)
                    Graph.Dispose()
                End If
                bmpSrc.Dispose()
                picBox.Image = bmpDest
            Else
                picBox.Image = Nothing
            End If
        Catch ex As Exception
            ' The source is disposed on failure too, so the file is not left locked, and the full
            ' exception text is shown to the user.
            If bmpSrc IsNot Nothing Then bmpSrc.Dispose()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same scaling and copying as AutosizeImage, but failures are written to the
    ''' console instead of shown in a message box.
    ''' </summary>
    Public Sub AutosizeOldImage(ByVal ImagePath As String, ByVal picBox As PictureBox, Optional ByVal pSizeMode As PictureBoxSizeMode = PictureBoxSizeMode.CenterImage)
        Dim Ratio As Double
        Dim Ratiow As Double
        Dim Ratioh As Double
        Dim bmpSrc As System.Drawing.Bitmap = Nothing
        Dim bmpDest As System.Drawing.Bitmap
        Dim Graph As Graphics
        Try
            picBox.Image = Nothing
            picBox.SizeMode = pSizeMode
            If File.Exists(ImagePath) Then
                bmpSrc = CType(System.Drawing.Bitmap.FromFile(ImagePath), Bitmap)
                Ratiow = bmpSrc.Width / picBox.Width
                Ratioh = bmpSrc.Height / picBox.Height
                If Ratiow > 1 Or Ratioh > 1 Then
                    If Ratiow > Ratioh Then
                        Ratio = Ratiow
                    Else
                        Ratio = Ratioh
                    End If
                    bmpDest = New Bitmap(Math.Max(1, CInt(bmpSrc.Width / Ratio)), Math.Max(1, CInt(bmpSrc.Height / Ratio)))
                    bmpDest.SetResolution(bmpSrc.HorizontalResolution, bmpSrc.VerticalResolution)
                    Graph = Graphics.FromImage(bmpDest)
                    Graph.InterpolationMode = InterpolationMode.HighQualityBicubic
                    Graph.DrawImage(bmpSrc, New Rectangle(0, 0, bmpDest.Width, bmpDest.Height), 0, 0, bmpSrc.Width, bmpSrc.Height, GraphicsUnit.Pixel)
                    Graph.Dispose()
                Else
                    bmpDest = New Bitmap(bmpSrc.Width, bmpSrc.Height)
                    bmpDest.SetResolution(bmpSrc.HorizontalResolution, bmpSrc.VerticalResolution)
                    Graph = Graphics.FromImage(bmpDest)
                    Graph.InterpolationMode = InterpolationMode.HighQualityBicubic
                    Graph.DrawImage(bmpSrc, New Rectangle(0, 0, bmpSrc.Width, bmpSrc.Height), 0, 0, bmpSrc.Width, bmpSrc.Height, GraphicsUnit.Pixel)
                    Graph.Dispose()
                End If
                bmpSrc.Dispose()
                picBox.Image = bmpDest
            Else
                picBox.Image = Nothing
            End If
        Catch ex As Exception
            If bmpSrc IsNot Nothing Then bmpSrc.Dispose()
            Console.WriteLine(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Lets the user choose a logo image for the current section, records it, previews it in
    ''' pbGenLogo, and marks it as newly chosen. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub btnGenHLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenHLogo.Click


        Dim xdlgOpenPicture As New OpenFileDialog

        With xdlgOpenPicture
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            ' FilterIndex is 1-based, so 2 preselects the image filter. "All Files" can still be
            ' picked, and a non-image file is then stored and flagged even though its preview
            ' fails.
            .FilterIndex = 2
        End With

        If xdlgOpenPicture.ShowDialog() = DialogResult.OK Then

            ' xPresentSection chooses which of the four slots receives the path. Any value other
            ' than "A" to "D" stores nothing.
            If xPresentSection = "A" Then
                xGenLogoImage = xdlgOpenPicture.FileName.ToString
            End If

            If xPresentSection = "B" Then
                xGenLogoImage_2 = xdlgOpenPicture.FileName.ToString
            End If


            If xPresentSection = "C" Then
                xGenLogoImage_3 = xdlgOpenPicture.FileName.ToString
            End If


            If xPresentSection = "D" Then
                xGenLogoImage_4 = xdlgOpenPicture.FileName.ToString
            End If

            ' FileInfo.Name gives the file name without its folder, and that name goes into the
            ' matching "N" field.
            Dim xImageFI As New FileInfo(xdlgOpenPicture.FileName)

            If xPresentSection = "A" Then
                xGenLogoImageN = xImageFI.Name
            End If


            If xPresentSection = "B" Then
                xGenLogoImageN_2 = xImageFI.Name
            End If


            If xPresentSection = "C" Then
                xGenLogoImageN_3 = xImageFI.Name
            End If


            If xPresentSection = "D" Then
                xGenLogoImageN_4 = xImageFI.Name
            End If


            ' The preview uses the dialog's path directly, so it appears even when xPresentSection
            ' matches no slot.
            AutosizeImage(xdlgOpenPicture.FileName.ToString, pbGenLogo, PictureBoxSizeMode.CenterImage)

            ' The flag marks the slot as holding a newly picked file, separate from the stored
            ' path.
            If xPresentSection = "A" Then
                xNewGenLogoImage = True
            End If


            If xPresentSection = "B" Then
                xNewGenLogoImage_2 = True
            End If

            If xPresentSection = "C" Then
                xNewGenLogoImage_3 = True
            End If

            If xPresentSection = "D" Then
                xNewGenLogoImage_4 = True
            End If


        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the logo handler, filling the picture fields of the current
    ''' section and previewing in pbGenPicture.
    ''' </summary>
    Private Sub btnGenHPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenHPicture.Click
        Dim xdlgOpenPicture As New OpenFileDialog

        With xdlgOpenPicture
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2
        End With

        If xdlgOpenPicture.ShowDialog() = DialogResult.OK Then

            If xPresentSection = "A" Then
                xGenPictureImage = xdlgOpenPicture.FileName.ToString
            End If

            If xPresentSection = "B" Then
                xGenPictureImage_2 = xdlgOpenPicture.FileName.ToString
            End If

            If xPresentSection = "C" Then
                xGenPictureImage_3 = xdlgOpenPicture.FileName.ToString
            End If

            If xPresentSection = "D" Then
                xGenPictureImage_4 = xdlgOpenPicture.FileName.ToString
            End If

            Dim xImageFI As New FileInfo(xdlgOpenPicture.FileName)


            If xPresentSection = "A" Then
                xGenPictureImageN = xImageFI.Name
            End If

            If xPresentSection = "B" Then
                xGenPictureImageN_2 = xImageFI.Name
            End If

            If xPresentSection = "C" Then
                xGenPictureImageN_3 = xImageFI.Name
            End If

            If xPresentSection = "D" Then
                xGenPictureImageN_4 = xImageFI.Name
            End If


            AutosizeImage(xdlgOpenPicture.FileName.ToString, pbGenPicture, PictureBoxSizeMode.CenterImage)

            If xPresentSection = "A" Then
                xNewGenPictureImage = True
            End If

            If xPresentSection = "B" Then
                xNewGenPictureImage_2 = True
            End If


            If xPresentSection = "C" Then
                xNewGenPictureImage_3 = True
            End If

            If xPresentSection = "D" Then
                xNewGenPictureImage_4 = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Fills the first upload-image slot of the current section. Unlike the logo and picture
    ''' handlers, it previews only inside the section checks, so an unmatched section draws nothing.
    ''' </summary>
    Private Sub btnUploadImage1H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage1H.Click

        Dim xdlgOpenPicture As New OpenFileDialog

        With xdlgOpenPicture
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2
        End With

        If xdlgOpenPicture.ShowDialog() = DialogResult.OK Then
            If xPresentSection = "A" Then
                xUploadImage1 = xdlgOpenPicture.FileName.ToString
            End If

            If xPresentSection = "B" Then
                xUploadImage1_2 = xdlgOpenPicture.FileName.ToString
            End If

            If xPresentSection = "C" Then
                xUploadImage1_3 = xdlgOpenPicture.FileName.ToString
            End If


            If xPresentSection = "D" Then
                xUploadImage1_4 = xdlgOpenPicture.FileName.ToString
            End If

            Dim xImageFI As New FileInfo(xdlgOpenPicture.FileName)

            If xPresentSection = "A" Then
                xUploadImage1n = xImageFI.Name
            End If

            If xPresentSection = "B" Then
                xUploadImage1n_2 = xImageFI.Name
            End If

            If xPresentSection = "C" Then
                xUploadImage1n_3 = xImageFI.Name
            End If

            If xPresentSection = "D" Then
                xUploadImage1n_4 = xImageFI.Name
            End If


            ' The preview reads back the path just stored for the section, so the stored value is
            ' what the user sees.
            If xPresentSection = "A" Then
                AutosizeImage(xUploadImage1, pbUploadImage1, PictureBoxSizeMode.CenterImage)
            End If


            If xPresentSection = "B" Then
                AutosizeImage(xUploadImage1_2, pbUploadImage1, PictureBoxSizeMode.CenterImage)
            End If

            If xPresentSection = "C" Then
                AutosizeImage(xUploadImage1_3, pbUploadImage1, PictureBoxSizeMode.CenterImage)
            End If

            If xPresentSection = "D" Then
                AutosizeImage(xUploadImage1_4, pbUploadImage1, PictureBoxSizeMode.CenterImage)
            End If

            If xPresentSection = "A" Then
                xNewUploadImage1 = True
            End If


            If xPresentSection = "B" Then
                xNewUploadImage1_2 = True
            End If


            If xPresentSection = "C" Then
                xNewUploadImage1_3 = True
            End If


            If xPresentSection = "D" Then
                xNewUploadImage1_4 = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the first upload handler for the second upload image, using the xUploadImage2 fields
    ''' and pbUploadImage2.
    ''' </summary>
    Private Sub btnUploadImage2H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage2H.Click

        Dim xdlgOpenPicture As New OpenFileDialog

        With xdlgOpenPicture
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2
        End With

        If xdlgOpenPicture.ShowDialog() = DialogResult.OK Then
            If xPresentSection = "A" Then
                xUploadImage2 = xdlgOpenPicture.FileName.ToString
            End If

            If xPresentSection = "B" Then
                xUploadImage2_2 = xdlgOpenPicture.FileName.ToString
            End If

            If xPresentSection = "C" Then
                xUploadImage2_3 = xdlgOpenPicture.FileName.ToString
            End If


            If xPresentSection = "D" Then
                xUploadImage2_4 = xdlgOpenPicture.FileName.ToString
            End If

            Dim xImageFI As New FileInfo(xdlgOpenPicture.FileName)

            If xPresentSection = "A" Then
                xUploadImage2n = xImageFI.Name
            End If

            If xPresentSection = "B" Then
                xUploadImage2n_2 = xImageFI.Name
            End If

            If xPresentSection = "C" Then
                xUploadImage2n_3 = xImageFI.Name
            End If


            If xPresentSection = "D" Then
                xUploadImage2n_4 = xImageFI.Name
            End If

            If xPresentSection = "A" Then
                AutosizeImage(xUploadImage2, pbUploadImage2, PictureBoxSizeMode.CenterImage)
            End If


            If xPresentSection = "B" Then
                AutosizeImage(xUploadImage2_2, pbUploadImage2, PictureBoxSizeMode.CenterImage)
            End If

            If xPresentSection = "C" Then
                AutosizeImage(xUploadImage2_3, pbUploadImage2, PictureBoxSizeMode.CenterImage)
            End If

            If xPresentSection = "D" Then
                AutosizeImage(xUploadImage2_4, pbUploadImage2, PictureBoxSizeMode.CenterImage)
            End If

            ' Sets the second upload image's new-file flag for the current section only.
            If xPresentSection = "A" Then
                xNewUploadImage2 = True
            End If

            If xPresentSection = "B" Then
                xNewUploadImage2_2 = True
            End If

            If xPresentSection = "C" Then
                xNewUploadImage2_3 = True
            End If


            If xPresentSection = "D" Then
                xNewUploadImage2_4 = True
            End If
        End If

    End Sub

End Class
