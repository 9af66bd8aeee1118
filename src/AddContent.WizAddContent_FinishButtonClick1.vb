' Handles the finish step of the add-content wizard: each picked file whose stored destination
' name is longer than three characters is copied into a folder under xMapPath, and the resulting
' name is written back into the matching content field. Four sets of slots (unsuffixed, _2, _3,
' _4) are processed in order, each with a logo sent through CopyLogo at the logo size and a
' picture plus ten upload images sent through CopyImage at the image size. Four audio files and
' four custom ads follow, the ads choosing CopyNonImage or CopyImage by extension. All blocks
' share the local ImageName and the form-level size fields, so their order matters. Once the files
' are placed, the title becomes the ad name, CreateContent runs only when the name and xLayout are
' long enough, a message reports xContentCreated, and Main.ShowEditContent is shown.
Imports System.Data.OleDb
Imports System.Media

Partial Public Class AddContent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the wizard's FinishButtonClick and reads nothing from sender or e, only form-level
    ''' fields and tbTitle. Every file block follows the same steps: test the stored name, build the
    ''' destination path, call a copy method, then write the name from ImageName back into both the
    ''' name field and the content field.
    ''' </summary>
    Private Sub WizAddContent_FinishButtonClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizAddContent.FinishButtonClick
        ' ImageName is reused by every copy below, so each block reads it only after its own copy
        ' call. Each custom-content block first sets it to the picked file's name.
        Dim ImageName As String = ""
        ' FileNam holds the source path for the current block only; every block that runs
        ' overwrites it, so no block may rely on the value an earlier one left.
        Dim FileNam As String
        ' FileTmpLocation is the destination: xMapPath, a fixed subfolder (Images, Audio or
        ' CustomAds) and the stored name; for example, xMapPath "C:\Site" and name "logo.png" give
        ' "C:\Site\Manager\Images\logo.png". The custom-ad blocks also read its tail to pick the
        ' copy method.
        Dim FileTmpLocation As String

        ' Len returns 0 for an empty or Nothing string, so an unset slot is skipped; the test
        ' needs more than three characters, so "a.j" (3) is skipped while "a.png" (5) is copied.
        If Len(xGenLogoImageN) > 3 Then
            FileNam = xGenLogoImage
            FileTmpLocation = xMapPath & "\Manager\Images\" & xGenLogoImageN
            ' The four logo slots are the only image slots that use CopyLogo and
            ' xLogoHeight/xLogoWidth; height is passed before width, the same argument order
            ' CopyImage takes.
            CopyLogo(xLogoHeight, xLogoWidth, FileNam, FileTmpLocation, ImageName)
            ' ImageName is read right after the call, so the stored name becomes whatever is in
            ' ImageName after the copy, and xGenLogoImageN and xLogo end up holding the same
            ' value.
            xGenLogoImageN = ImageName
            xLogo = xGenLogoImageN
        End If

        ' The picture slot follows the same pattern but goes through CopyImage with xImageHeight
        ' and xImageWidth, the size shared by every ordinary image slot in all four sets.
        If Len(xGenPictureImageN) > 3 Then
            FileNam = xGenPictureImage
            FileTmpLocation = xMapPath & "\Manager\Images\" & xGenPictureImageN
            ' xImageHeight and xImageWidth still hold their values from entry here, because only
            ' the custom-ad blocks further down reassign them.
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xGenPictureImageN = ImageName
            xGraphic = xGenPictureImageN

        End If

        ' Upload slots 1 to 10 of the first set write into xImage1 to xImage10; in the suffixed
        ' sets below, upload slot j of set k goes to xImagek_j, so xUploadImage3n_2 ends in
        ' xImage2_3.
        If Len(xUploadImage1n) > 3 Then
            FileNam = xUploadImage1
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage1n
            ' Each upload block runs independently; a skipped slot leaves its xImage field
            ' untouched, so it keeps whatever value it already had.
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage1n = ImageName
            xImage1 = xUploadImage1n
        End If

        If Len(xUploadImage2n) > 3 Then
            FileNam = xUploadImage2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage2n
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage2n = ImageName
            xImage2 = xUploadImage2n
        End If

        If Len(xUploadImage3n) > 3 Then
            FileNam = xUploadImage3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage3n
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage3n = ImageName
            xImage3 = xUploadImage3n
        End If

        If Len(xUploadImage4n) > 3 Then
            FileNam = xUploadImage4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage4n
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage4n = ImageName
            xImage4 = xUploadImage4n
        End If

        If Len(xUploadImage5n) > 3 Then
            FileNam = xUploadImage5
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage5n
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage5n = ImageName
            xImage5 = xUploadImage5n
        End If

        If Len(xUploadImage6n) > 3 Then
            FileNam = xUploadImage6
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage6n
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage6n = ImageName
            xImage6 = xUploadImage6n
        End If

        If Len(xUploadImage7n) > 3 Then
            FileNam = xUploadImage7
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage7n
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage7n = ImageName
            xImage7 = xUploadImage7n
        End If

        If Len(xUploadImage8n) > 3 Then
            FileNam = xUploadImage8
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage8n
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage8n = ImageName
            xImage8 = xUploadImage8n
        End If

        If Len(xUploadImage9n) > 3 Then
            FileNam = xUploadImage9
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage9n
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage9n = ImageName
            xImage9 = xUploadImage9n
        End If

        If Len(xUploadImage10n) > 3 Then
            FileNam = xUploadImage10
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage10n
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage10n = ImageName
            xImage10 = xUploadImage10n
        End If

        ' The second set starts here and repeats the first set's logo, picture and ten uploads
        ' with the _2 fields, writing into xLogo2, xGraphic2 and xImage2_1 to xImage2_10.
        If Len(xGenLogoImageN_2) > 3 Then
            FileNam = xGenLogoImage_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xGenLogoImageN_2
            ' Every logo slot uses the one logo size, so changing xLogoHeight or xLogoWidth
            ' affects all four sets alike.
            CopyLogo(xLogoHeight, xLogoWidth, FileNam, FileTmpLocation, ImageName)
            xGenLogoImageN_2 = ImageName
            xLogo2 = xGenLogoImageN_2
        End If

        ' The second picture slot writes into xGraphic2 and uses the same image size as the first
        ' set's picture.
        If Len(xGenPictureImageN_2) > 3 Then
            FileNam = xGenPictureImage_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xGenPictureImageN_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xGenPictureImageN_2 = ImageName
            xGraphic2 = xGenPictureImageN_2

        End If

        If Len(xUploadImage1n_2) > 3 Then
            FileNam = xUploadImage1_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage1n_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage1n_2 = ImageName
            xImage2_1 = xUploadImage1n_2
        End If

        If Len(xUploadImage2n_2) > 3 Then
            FileNam = xUploadImage2_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage2n_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage2n_2 = ImageName
            xImage2_2 = xUploadImage2n_2
        End If

        If Len(xUploadImage3n_2) > 3 Then
            FileNam = xUploadImage3_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage3n_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage3n_2 = ImageName
            xImage2_3 = xUploadImage3n_2
        End If

        If Len(xUploadImage4n_2) > 3 Then
            FileNam = xUploadImage4_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage4n_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage4n_2 = ImageName
            xImage2_4 = xUploadImage4n_2
        End If

        If Len(xUploadImage5n_2) > 3 Then
            FileNam = xUploadImage5_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage5n_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage5n_2 = ImageName
            xImage2_5 = xUploadImage5n_2
        End If

        If Len(xUploadImage6n_2) > 3 Then
            FileNam = xUploadImage6_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage6n_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage6n_2 = ImageName
            xImage2_6 = xUploadImage6n_2
        End If

        If Len(xUploadImage7n_2) > 3 Then
            FileNam = xUploadImage7_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage7n_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage7n_2 = ImageName
            xImage2_7 = xUploadImage7n_2
        End If

        If Len(xUploadImage8n_2) > 3 Then
            FileNam = xUploadImage8_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage8n_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage8n_2 = ImageName
            xImage2_8 = xUploadImage8n_2
        End If

        If Len(xUploadImage9n_2) > 3 Then
            FileNam = xUploadImage9_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage9n_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage9n_2 = ImageName
            xImage2_9 = xUploadImage9n_2
        End If

        If Len(xUploadImage10n_2) > 3 Then
            FileNam = xUploadImage10_2
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage10n_2
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage10n_2 = ImageName
            xImage2_10 = xUploadImage10n_2
        End If

        ' The third set repeats the pattern with the _3 fields, ending in xLogo3, xGraphic3 and
        ' xImage3_1 to xImage3_10.
        If Len(xGenLogoImageN_3) > 3 Then
            FileNam = xGenLogoImage_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xGenLogoImageN_3
            CopyLogo(xLogoHeight, xLogoWidth, FileNam, FileTmpLocation, ImageName)
            xGenLogoImageN_3 = ImageName
            xLogo3 = xGenLogoImageN_3
        End If

        If Len(xGenPictureImageN_3) > 3 Then
            FileNam = xGenPictureImage_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xGenPictureImageN_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xGenPictureImageN_3 = ImageName
            xGraphic3 = xGenPictureImageN_3

        End If

        If Len(xUploadImage1n_3) > 3 Then
            FileNam = xUploadImage1_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage1n_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage1n_3 = ImageName
            xImage3_1 = xUploadImage1n_3
        End If

        If Len(xUploadImage2n_3) > 3 Then
            FileNam = xUploadImage2_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage2n_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage2n_3 = ImageName
            xImage3_2 = xUploadImage2n_3
        End If

        If Len(xUploadImage3n_3) > 3 Then
            FileNam = xUploadImage3_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage3n_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage3n_3 = ImageName
            xImage3_3 = xUploadImage3n_3
        End If

        If Len(xUploadImage4n_3) > 3 Then
            FileNam = xUploadImage4_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage4n_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage4n_3 = ImageName
            xImage3_4 = xUploadImage4n_3
        End If

        If Len(xUploadImage5n_3) > 3 Then
            FileNam = xUploadImage5_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage5n_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage5n_3 = ImageName
            xImage3_5 = xUploadImage5n_3
        End If

        If Len(xUploadImage6n_3) > 3 Then
            FileNam = xUploadImage6_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage6n_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage6n_3 = ImageName
            xImage3_6 = xUploadImage6n_3
        End If

        If Len(xUploadImage7n_3) > 3 Then
            FileNam = xUploadImage7_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage7n_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage7n_3 = ImageName
            xImage3_7 = xUploadImage7n_3
        End If

        If Len(xUploadImage8n_3) > 3 Then
            FileNam = xUploadImage8_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage8n_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage8n_3 = ImageName
            xImage3_8 = xUploadImage8n_3
        End If

        If Len(xUploadImage9n_3) > 3 Then
            FileNam = xUploadImage9_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage9n_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage9n_3 = ImageName
            xImage3_9 = xUploadImage9n_3
        End If

        If Len(xUploadImage10n_3) > 3 Then
            FileNam = xUploadImage10_3
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage10n_3
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage10n_3 = ImageName
            xImage3_10 = xUploadImage10n_3
        End If

        ' The fourth set repeats it with the _4 fields, ending in xLogo4, xGraphic4 and xImage4_1
        ' to xImage4_10.
        If Len(xGenLogoImageN_4) > 3 Then
            FileNam = xGenLogoImage_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xGenLogoImageN_4
            CopyLogo(xLogoHeight, xLogoWidth, FileNam, FileTmpLocation, ImageName)
            xGenLogoImageN_4 = ImageName
            xLogo4 = xGenLogoImageN_4
        End If

        If Len(xGenPictureImageN_4) > 3 Then
            FileNam = xGenPictureImage_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xGenPictureImageN_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xGenPictureImageN_4 = ImageName
            xGraphic4 = xGenPictureImageN_4

        End If

        If Len(xUploadImage1n_4) > 3 Then
            FileNam = xUploadImage1_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage1n_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage1n_4 = ImageName
            xImage4_1 = xUploadImage1n_4
        End If

        If Len(xUploadImage2n_4) > 3 Then
            FileNam = xUploadImage2_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage2n_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage2n_4 = ImageName
            xImage4_2 = xUploadImage2n_4
        End If

        If Len(xUploadImage3n_4) > 3 Then
            FileNam = xUploadImage3_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage3n_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage3n_4 = ImageName
            xImage4_3 = xUploadImage3n_4
        End If

        If Len(xUploadImage4n_4) > 3 Then
            FileNam = xUploadImage4_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage4n_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage4n_4 = ImageName
            xImage4_4 = xUploadImage4n_4
        End If

        If Len(xUploadImage5n_4) > 3 Then
            FileNam = xUploadImage5_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage5n_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage5n_4 = ImageName
            xImage4_5 = xUploadImage5n_4
        End If

        If Len(xUploadImage6n_4) > 3 Then
            FileNam = xUploadImage6_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage6n_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage6n_4 = ImageName
            xImage4_6 = xUploadImage6n_4
        End If

        If Len(xUploadImage7n_4) > 3 Then
            FileNam = xUploadImage7_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage7n_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage7n_4 = ImageName
            xImage4_7 = xUploadImage7n_4
        End If

        If Len(xUploadImage8n_4) > 3 Then
            FileNam = xUploadImage8_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage8n_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage8n_4 = ImageName
            xImage4_8 = xUploadImage8n_4
        End If

        If Len(xUploadImage9n_4) > 3 Then
            FileNam = xUploadImage9_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage9n_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage9n_4 = ImageName
            xImage4_9 = xUploadImage9n_4
        End If

        ' This is the last ordinary image block; every CopyImage call up to here uses the image
        ' size held on entry, which the custom-ad blocks then overwrite, so moving a custom-ad
        ' block above this point would change the size these slots get.
        If Len(xUploadImage10n_4) > 3 Then
            FileNam = xUploadImage10_4
            FileTmpLocation = xMapPath & "\Manager\Images\" & xUploadImage10n_4
            CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            xUploadImage10n_4 = ImageName
            xImage4_10 = xUploadImage10n_4
        End If

        ' The audio slots go to the Audio subfolder through CopyNonImage, which takes no size
        ' arguments; the four slots write into xAudio1 to xAudio4.
        If Len(xUploadedAudioN) > 3 Then
            FileNam = xUploadedAudio
            FileTmpLocation = xMapPath & "\Manager\Audio\" & xUploadedAudioN
            ' As with the images, ImageName is read after this call, and its value replaces
            ' xUploadedAudioN before being copied to xAudio1.
            CopyNonImage(FileNam, FileTmpLocation, ImageName)
            xUploadedAudioN = ImageName
            xAudio1 = xUploadedAudioN
        End If

        If Len(xUploadedAudioN_2) > 3 Then
            FileNam = xUploadedAudio_2
            FileTmpLocation = xMapPath & "\Manager\Audio\" & xUploadedAudioN_2
            CopyNonImage(FileNam, FileTmpLocation, ImageName)
            xUploadedAudioN_2 = ImageName
            xAudio2 = xUploadedAudioN_2
        End If

        If Len(xUploadedAudioN_3) > 3 Then
            FileNam = xUploadedAudio_3
            FileTmpLocation = xMapPath & "\Manager\Audio\" & xUploadedAudioN_3
            CopyNonImage(FileNam, FileTmpLocation, ImageName)
            xUploadedAudioN_3 = ImageName
            xAudio3 = xUploadedAudioN_3
        End If

        If Len(xUploadedAudioN_4) > 3 Then
            FileNam = xUploadedAudio_4
            FileTmpLocation = xMapPath & "\Manager\Audio\" & xUploadedAudioN_4
            CopyNonImage(FileNam, FileTmpLocation, ImageName)
            xUploadedAudioN_4 = ImageName
            xAudio4 = xUploadedAudioN_4
        End If

        ' The custom-ad slots go to the CustomAds subfolder and, unlike the other slots, choose
        ' the copy method from the destination's extension.
        If Len(xUploadCustomContentn) > 3 Then
            FileNam = xUploadCustomContent
            FileTmpLocation = xMapPath & "\Manager\CustomAds\" & xUploadCustomContentn
            ' ImageName is preset to the stored name before any copy, so the block still has a
            ' name to save when no extension matches; this also discards the name the previous
            ' block left.
            ImageName = xUploadCustomContentn
            ' UCase makes the match case-insensitive and Right takes the last four characters, so
            ' "clip.Swf" yields ".SWF" and goes to CopyNonImage.
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".SWF" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            ' Video types and .SWF take the same CopyNonImage path as audio, with no size
            ' arguments.
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".WMV" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".AVI" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".MPG" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            ' Five-letter extensions need their own check: for "clip.mpeg" the last four
            ' characters are "MPEG", which does not equal ".MPG", so only this test matches it.
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 5)) = ".MPEG" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            ' The image size is set to the primary screen's bounds before the image checks, e.g.
            ' 1920 and 1080 on a screen of that size; the assignment runs even for video files and
            ' stays in the form fields after this handler, and because all ordinary image blocks
            ' ran earlier, only the custom-ad copies see it here.
            xImageWidth = Screen.PrimaryScreen.Bounds.Width
            xImageHeight = Screen.PrimaryScreen.Bounds.Height
            ' The tests are separate Ifs rather than ElseIf, but no name can end in two of these
            ' ten extensions at once, so at most one copy runs per block.
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".GIF" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".JPG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".PNG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".BMP" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            ' ".JPEG" needs the five-character check for the same reason as ".MPEG": "photo.jpeg"
            ' ends in "JPEG", which does not equal ".JPG".
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 5)) = ".JPEG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            ' With an extension in none of the lists above nothing is copied, and the ad file name
            ' is the picked file's name.
            xUploadCustomContentn = ImageName
            ' xAdFileName receives the final name whether or not a copy ran.
            xAdFileName = ImageName
        End If

        ' The second custom-ad block repeats the first with the _2 fields and writes into
        ' xAdFileName2.
        If Len(xUploadCustomContentn_2) > 3 Then
            FileNam = xUploadCustomContent_2
            FileTmpLocation = xMapPath & "\Manager\CustomAds\" & xUploadCustomContentn_2
            ' Presetting ImageName here again drops the name left by the first custom-ad block, so
            ' each block saves only its own result.
            ImageName = xUploadCustomContentn_2
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".SWF" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".WMV" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".AVI" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".MPG" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 5)) = ".MPEG" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            ' Each custom-ad block assigns the screen size again; the values match the earlier
            ' block unless the primary screen changes in between.
            xImageWidth = Screen.PrimaryScreen.Bounds.Width
            xImageHeight = Screen.PrimaryScreen.Bounds.Height
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".GIF" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".JPG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".PNG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".BMP" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 5)) = ".JPEG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            xUploadCustomContentn_2 = ImageName
            xAdFileName2 = ImageName
        End If

        ' The third custom-ad block uses the same extension dispatch and writes its result into
        ' xAdFileName3.
        If Len(xUploadCustomContentn_3) > 3 Then
            FileNam = xUploadCustomContent_3
            FileTmpLocation = xMapPath & "\Manager\CustomAds\" & xUploadCustomContentn_3
            ImageName = xUploadCustomContentn_3
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".SWF" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".WMV" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".AVI" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".MPG" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 5)) = ".MPEG" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            xImageWidth = Screen.PrimaryScreen.Bounds.Width
            xImageHeight = Screen.PrimaryScreen.Bounds.Height
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".GIF" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".JPG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".PNG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".BMP" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 5)) = ".JPEG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            xUploadCustomContentn_3 = ImageName
            xAdFileName3 = ImageName
        End If

        ' The fourth custom-ad block uses the same extension dispatch and writes its result into
        ' xAdFileName4.
        If Len(xUploadCustomContentn_4) > 3 Then
            FileNam = xUploadCustomContent_4
            FileTmpLocation = xMapPath & "\Manager\CustomAds\" & xUploadCustomContentn_4
            ImageName = xUploadCustomContentn_4
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".SWF" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".WMV" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".AVI" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".MPG" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 5)) = ".MPEG" Then
                CopyNonImage(FileNam, FileTmpLocation, ImageName)
            End If
            xImageWidth = Screen.PrimaryScreen.Bounds.Width
            xImageHeight = Screen.PrimaryScreen.Bounds.Height
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".GIF" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".JPG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".PNG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 4)) = ".BMP" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            If UCase(Microsoft.VisualBasic.Right(FileTmpLocation, 5)) = ".JPEG" Then
                CopyImage(xImageHeight, xImageWidth, FileNam, FileTmpLocation, ImageName)
            End If
            xUploadCustomContentn_4 = ImageName
            xAdFileName4 = ImageName
        End If

        ' The title is read only after every copy block has run, so all file fields hold their
        ' final names before the ad name is fixed; Text already returns a String.
        xAdName = tbTitle.Text.ToString

        'Create Ad
        If Len(xAdName) > 1 And Len(xLayout) > 1 Then
            ' CreateContent runs only when xAdName and xLayout each have at least two characters,
            ' so a one-letter title such as "A" fails. And evaluates both sides, which does no
            ' harm since Len has no side effects. The copy calls have already run when this test
            ' fails, and this handler does not set xContentCreated itself.
            CreateContent()
        End If

        ' The outcome comes from the xContentCreated flag rather than a return value, so the
        ' message reflects the flag as it stands after the optional CreateContent call.
        If xContentCreated = True Then
            MessageBox.Show("Content was successfully created")
        Else
            ' This message also appears when CreateContent ran but left xContentCreated False, not
            ' only when the title or layout test failed.
            MessageBox.Show("Content was not created, due to insufficient information.")
        End If
        ' Main.ShowEditContent is called on both paths, and only after the message box is
        ' dismissed, since MessageBox.Show blocks until then.
        Main.ShowEditContent()
    End Sub
End Class
