' Handles the finish click of WizardEditContent. Every media slot whose name field is filled is
' passed to a copy routine, the name left in ImagesForUploadNN is recorded, and the edit is then
' saved through ContentEdit. Slots are processed in a fixed order: four sets, each with a logo, a
' picture and ten upload images under \Manager\Images; then four audio files under \Manager\Audio;
' then four custom content files under \Manager\CustomAds. For each slot, the field ending in n or
' N supplies the file name used to build the destination path, and the companion field without it
' is passed as the first file argument; after the copy, the N field and a target field such as
' xLogo, xGraphic, xImage4_7, xAudio2 or xAdFileName3 both take the value in ImagesForUploadNN.
' After all slots, the title text box becomes xAdName, ContentEdit runs, a message box reports the
' outcome and Main.ShowEditContent is called.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Partial Public Class EditContentEdit
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs the whole sequence on each finish click. The only local value that carries across slots
	''' is ImagesForUploadNN. Each slot's N field is read first and then overwritten with the copy
	''' result, so a later click sees the post-copy names rather than the names originally entered.
	''' </summary>
	Private Sub WizardEditContent_FinishButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardEditContent.FinishButtonClick
		' Starts as an empty string because it is read after every copy call. The custom content
		' slots reassign it before copying, but the logo, picture, image and audio slots do not
		' reset it. In those slots the stored value is whatever the variable holds once the copy
		' call returns.
		Dim ImagesForUploadNN As String = ""
		' Holds the slot's companion field and is passed as the first file argument to CopyLogo,
		' CopyImage or CopyNonImage.
		Dim ImagesForUploadNN2 As String
		' Full destination path, made of xMapPath, a fixed subfolder and the slot's N name, with
		' no separator added between the parts beyond those in the literal.
		Dim ImagesForUploadPath As String

		' Len returns 0 for Nothing as well as for an empty string, so unset slots are skipped
		' without a null check. The threshold of 3 also skips very short names: 'a.b', with length
		' 3, is skipped, while 'a.png', with length 5, is processed.
		If Len(xGenLogoImageN) > 3 Then
			ImagesForUploadNN2 = xGenLogoImage
			' With xMapPath 'D:\Root' and a name 'logo.png', this gives
			' 'D:\Root\Manager\Images\logo.png'.
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xGenLogoImageN

			' Logo slots are the only ones given xLogoHeight and xLogoWidth, through CopyLogo.
			' Height comes before width here, as in every CopyImage call below.
			CopyLogo(xLogoHeight, xLogoWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			' The N field and xLogo both receive the value left in ImagesForUploadNN, so the two
			' are equal after this block.
			xGenLogoImageN = ImagesForUploadNN
			xLogo = xGenLogoImageN
		End If

		' Picture slots use CopyImage with the shared xImageHeight and xImageWidth. At this point
		' those fields still hold the values they had before the handler ran, because only the
		' custom content blocks further down replace them with screen dimensions.
		If Len(xGenPictureImageN) > 3 Then
			ImagesForUploadNN2 = xGenPictureImage
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xGenPictureImageN

			' The second file argument is the destination path built just above. The fifth
			' argument is the variable read back on the next line.
			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xGenPictureImageN = ImagesForUploadNN
			xGraphic = xGenPictureImageN
		End If

		' Ten upload image slots follow the same pattern. In this first set, xUploadImage1n
		' through xUploadImage10n map to xImage1 through xImage10, with no set suffix on the
		' target.
		If Len(xUploadImage1n) > 3 Then
			ImagesForUploadNN2 = xUploadImage1
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage1n

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage1n = ImagesForUploadNN
			xImage1 = xUploadImage1n
		End If

		If Len(xUploadImage2n) > 3 Then
			ImagesForUploadNN2 = xUploadImage2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage2n

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage2n = ImagesForUploadNN
			xImage2 = xUploadImage2n
		End If

		If Len(xUploadImage3n) > 3 Then
			ImagesForUploadNN2 = xUploadImage3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage3n

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage3n = ImagesForUploadNN
			xImage3 = xUploadImage3n
		End If

		If Len(xUploadImage4n) > 3 Then
			ImagesForUploadNN2 = xUploadImage4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage4n

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage4n = ImagesForUploadNN
			' Each slot writes only its own pair of fields, so slots affect one another only
			' through ImagesForUploadNN and the shared width and height fields.
			xImage4 = xUploadImage4n
		End If

		If Len(xUploadImage5n) > 3 Then
			ImagesForUploadNN2 = xUploadImage5
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage5n

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage5n = ImagesForUploadNN
			xImage5 = xUploadImage5n
		End If

		If Len(xUploadImage6n) > 3 Then
			ImagesForUploadNN2 = xUploadImage6
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage6n

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage6n = ImagesForUploadNN
			xImage6 = xUploadImage6n
		End If

		If Len(xUploadImage7n) > 3 Then
			ImagesForUploadNN2 = xUploadImage7
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage7n

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage7n = ImagesForUploadNN
			xImage7 = xUploadImage7n
		End If

		If Len(xUploadImage8n) > 3 Then
			ImagesForUploadNN2 = xUploadImage8
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage8n

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage8n = ImagesForUploadNN
			xImage8 = xUploadImage8n
		End If

		If Len(xUploadImage9n) > 3 Then
			ImagesForUploadNN2 = xUploadImage9
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage9n

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage9n = ImagesForUploadNN
			xImage9 = xUploadImage9n
		End If

		If Len(xUploadImage10n) > 3 Then
			ImagesForUploadNN2 = xUploadImage10
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage10n

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage10n = ImagesForUploadNN
			xImage10 = xUploadImage10n
		End If

		' The second set repeats the logo, picture and ten-image sequence over fields suffixed _2,
		' writing to xLogo2, xGraphic2 and xImage2_1 to xImage2_10. In the target names the set
		' number comes first, so xUploadImage3n_2 lands in xImage2_3.
		If Len(xGenLogoImageN_2) > 3 Then
			ImagesForUploadNN2 = xGenLogoImage_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xGenLogoImageN_2

			CopyLogo(xLogoHeight, xLogoWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xGenLogoImageN_2 = ImagesForUploadNN
			xLogo2 = xGenLogoImageN_2
		End If

		If Len(xGenPictureImageN_2) > 3 Then
			ImagesForUploadNN2 = xGenPictureImage_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xGenPictureImageN_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xGenPictureImageN_2 = ImagesForUploadNN
			xGraphic2 = xGenPictureImageN_2
		End If

		If Len(xUploadImage1n_2) > 3 Then
			ImagesForUploadNN2 = xUploadImage1_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage1n_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage1n_2 = ImagesForUploadNN
			' The first upload slot of set 2 stores into xImage2_1, not into a field named after
			' its source slot number.
			xImage2_1 = xUploadImage1n_2
		End If

		If Len(xUploadImage2n_2) > 3 Then
			ImagesForUploadNN2 = xUploadImage2_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage2n_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage2n_2 = ImagesForUploadNN
			xImage2_2 = xUploadImage2n_2
		End If

		If Len(xUploadImage3n_2) > 3 Then
			ImagesForUploadNN2 = xUploadImage3_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage3n_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage3n_2 = ImagesForUploadNN
			xImage2_3 = xUploadImage3n_2
		End If

		If Len(xUploadImage4n_2) > 3 Then
			ImagesForUploadNN2 = xUploadImage4_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage4n_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage4n_2 = ImagesForUploadNN
			xImage2_4 = xUploadImage4n_2
		End If

		If Len(xUploadImage5n_2) > 3 Then
			ImagesForUploadNN2 = xUploadImage5_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage5n_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage5n_2 = ImagesForUploadNN
			xImage2_5 = xUploadImage5n_2
		End If

		If Len(xUploadImage6n_2) > 3 Then
			ImagesForUploadNN2 = xUploadImage6_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage6n_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage6n_2 = ImagesForUploadNN
			xImage2_6 = xUploadImage6n_2
		End If

		If Len(xUploadImage7n_2) > 3 Then
			ImagesForUploadNN2 = xUploadImage7_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage7n_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage7n_2 = ImagesForUploadNN
			xImage2_7 = xUploadImage7n_2
		End If

		If Len(xUploadImage8n_2) > 3 Then
			ImagesForUploadNN2 = xUploadImage8_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage8n_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage8n_2 = ImagesForUploadNN
			xImage2_8 = xUploadImage8n_2
		End If

		If Len(xUploadImage9n_2) > 3 Then
			ImagesForUploadNN2 = xUploadImage9_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage9n_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage9n_2 = ImagesForUploadNN
			xImage2_9 = xUploadImage9n_2
		End If

		If Len(xUploadImage10n_2) > 3 Then
			ImagesForUploadNN2 = xUploadImage10_2
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage10n_2

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage10n_2 = ImagesForUploadNN
			xImage2_10 = xUploadImage10n_2
		End If

		' The third set works over fields suffixed _3 and writes to xLogo3, xGraphic3 and
		' xImage3_1 to xImage3_10.
		If Len(xGenLogoImageN_3) > 3 Then
			ImagesForUploadNN2 = xGenLogoImage_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xGenLogoImageN_3

			CopyLogo(xLogoHeight, xLogoWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xGenLogoImageN_3 = ImagesForUploadNN
			xLogo3 = xGenLogoImageN_3
		End If

		If Len(xGenPictureImageN_3) > 3 Then
			ImagesForUploadNN2 = xGenPictureImage_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xGenPictureImageN_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xGenPictureImageN_3 = ImagesForUploadNN
			xGraphic3 = xGenPictureImageN_3
		End If

		If Len(xUploadImage1n_3) > 3 Then
			ImagesForUploadNN2 = xUploadImage1_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage1n_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage1n_3 = ImagesForUploadNN
			xImage3_1 = xUploadImage1n_3
		End If

		If Len(xUploadImage2n_3) > 3 Then
			ImagesForUploadNN2 = xUploadImage2_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage2n_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage2n_3 = ImagesForUploadNN
			xImage3_2 = xUploadImage2n_3
		End If

		If Len(xUploadImage3n_3) > 3 Then
			ImagesForUploadNN2 = xUploadImage3_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage3n_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage3n_3 = ImagesForUploadNN
			xImage3_3 = xUploadImage3n_3
		End If

		If Len(xUploadImage4n_3) > 3 Then
			ImagesForUploadNN2 = xUploadImage4_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage4n_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage4n_3 = ImagesForUploadNN
			xImage3_4 = xUploadImage4n_3
		End If

		If Len(xUploadImage5n_3) > 3 Then
			ImagesForUploadNN2 = xUploadImage5_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage5n_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage5n_3 = ImagesForUploadNN
			xImage3_5 = xUploadImage5n_3
		End If

		If Len(xUploadImage6n_3) > 3 Then
			ImagesForUploadNN2 = xUploadImage6_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage6n_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage6n_3 = ImagesForUploadNN
			xImage3_6 = xUploadImage6n_3
		End If

		If Len(xUploadImage7n_3) > 3 Then
			ImagesForUploadNN2 = xUploadImage7_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage7n_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage7n_3 = ImagesForUploadNN
			xImage3_7 = xUploadImage7n_3
		End If

		If Len(xUploadImage8n_3) > 3 Then
			ImagesForUploadNN2 = xUploadImage8_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage8n_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage8n_3 = ImagesForUploadNN
			xImage3_8 = xUploadImage8n_3
		End If

		If Len(xUploadImage9n_3) > 3 Then
			ImagesForUploadNN2 = xUploadImage9_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage9n_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage9n_3 = ImagesForUploadNN
			xImage3_9 = xUploadImage9n_3
		End If

		If Len(xUploadImage10n_3) > 3 Then
			ImagesForUploadNN2 = xUploadImage10_3
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage10n_3

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage10n_3 = ImagesForUploadNN
			xImage3_10 = xUploadImage10n_3
		End If

		' The fourth and last set works over fields suffixed _4 and writes to xLogo4, xGraphic4
		' and xImage4_1 to xImage4_10. A further set would need another run of twelve blocks here
		' and its own target fields.
		If Len(xGenLogoImageN_4) > 3 Then
			ImagesForUploadNN2 = xGenLogoImage_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xGenLogoImageN_4

			CopyLogo(xLogoHeight, xLogoWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xGenLogoImageN_4 = ImagesForUploadNN
			xLogo4 = xGenLogoImageN_4
		End If

		If Len(xGenPictureImageN_4) > 3 Then
			ImagesForUploadNN2 = xGenPictureImage_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xGenPictureImageN_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xGenPictureImageN_4 = ImagesForUploadNN
			xGraphic4 = xGenPictureImageN_4
		End If

		If Len(xUploadImage1n_4) > 3 Then
			ImagesForUploadNN2 = xUploadImage1_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage1n_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage1n_4 = ImagesForUploadNN
			xImage4_1 = xUploadImage1n_4
		End If

		If Len(xUploadImage2n_4) > 3 Then
			ImagesForUploadNN2 = xUploadImage2_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage2n_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage2n_4 = ImagesForUploadNN
			xImage4_2 = xUploadImage2n_4
		End If

		If Len(xUploadImage3n_4) > 3 Then
			ImagesForUploadNN2 = xUploadImage3_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage3n_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage3n_4 = ImagesForUploadNN
			xImage4_3 = xUploadImage3n_4
		End If

		If Len(xUploadImage4n_4) > 3 Then
			ImagesForUploadNN2 = xUploadImage4_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage4n_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage4n_4 = ImagesForUploadNN
			xImage4_4 = xUploadImage4n_4
		End If

		If Len(xUploadImage5n_4) > 3 Then
			ImagesForUploadNN2 = xUploadImage5_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage5n_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage5n_4 = ImagesForUploadNN
			xImage4_5 = xUploadImage5n_4
		End If

		If Len(xUploadImage6n_4) > 3 Then
			ImagesForUploadNN2 = xUploadImage6_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage6n_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage6n_4 = ImagesForUploadNN
			xImage4_6 = xUploadImage6n_4
		End If

		If Len(xUploadImage7n_4) > 3 Then
			ImagesForUploadNN2 = xUploadImage7_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage7n_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage7n_4 = ImagesForUploadNN
			xImage4_7 = xUploadImage7n_4
		End If

		If Len(xUploadImage8n_4) > 3 Then
			ImagesForUploadNN2 = xUploadImage8_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage8n_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage8n_4 = ImagesForUploadNN
			xImage4_8 = xUploadImage8n_4
		End If

		If Len(xUploadImage9n_4) > 3 Then
			ImagesForUploadNN2 = xUploadImage9_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage9n_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage9n_4 = ImagesForUploadNN
			xImage4_9 = xUploadImage9n_4
		End If

		If Len(xUploadImage10n_4) > 3 Then
			ImagesForUploadNN2 = xUploadImage10_4
			ImagesForUploadPath = xMapPath & "\Manager\Images\" & xUploadImage10n_4

			CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadImage10n_4 = ImagesForUploadNN
			xImage4_10 = xUploadImage10n_4
		End If

		' Audio slots use the \Manager\Audio folder and CopyNonImage, which takes no height or
		' width. The four audio slots map to xAudio1 through xAudio4.
		If Len(xUploadedAudioN) > 3 Then
			ImagesForUploadNN2 = xUploadedAudio
			ImagesForUploadPath = xMapPath & "\Manager\Audio\" & xUploadedAudioN

			' No dimension fields are passed, so the later screen-size assignment to xImageWidth
			' and xImageHeight has no bearing on these calls.
			CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadedAudioN = ImagesForUploadNN
			xAudio1 = xUploadedAudioN
		End If

		If Len(xUploadedAudioN_2) > 3 Then
			ImagesForUploadNN2 = xUploadedAudio_2
			ImagesForUploadPath = xMapPath & "\Manager\Audio\" & xUploadedAudioN_2

			CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadedAudioN_2 = ImagesForUploadNN
			xAudio2 = xUploadedAudioN_2
		End If

		If Len(xUploadedAudioN_3) > 3 Then
			ImagesForUploadNN2 = xUploadedAudio_3
			ImagesForUploadPath = xMapPath & "\Manager\Audio\" & xUploadedAudioN_3

			CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadedAudioN_3 = ImagesForUploadNN
			xAudio3 = xUploadedAudioN_3
		End If

		If Len(xUploadedAudioN_4) > 3 Then
			ImagesForUploadNN2 = xUploadedAudio_4
			ImagesForUploadPath = xMapPath & "\Manager\Audio\" & xUploadedAudioN_4

			CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)

			xUploadedAudioN_4 = ImagesForUploadNN
			xAudio4 = xUploadedAudioN_4
		End If

		' Custom content slots choose the copy routine by file extension rather than by slot kind,
		' and the destination goes under \Manager\CustomAds.
		If Len(xUploadCustomContentn) > 3 Then
			ImagesForUploadNN2 = xUploadCustomContent
			ImagesForUploadPath = xMapPath & "\Manager\CustomAds\" & xUploadCustomContentn
			' This preloading step exists only in the custom content slots. The logo, picture,
			' image and audio slots have no equivalent.
			ImagesForUploadNN = xUploadCustomContentn
			' Extensions are tested on the end of the full path after uppercasing, so 'clip.swf'
			' and 'CLIP.SWF' both match. Each test is a separate If, but the ten extensions
			' differ, so at most one test matches a given file.
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".SWF" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".WMV" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".AVI" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".MPG" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			' MPEG and JPEG need Right with 5 characters. For 'intro.mpeg', Right(..., 4) is
			' 'MPEG' without the dot and fails the .MPG test, while Right(..., 5) is '.MPEG' and
			' matches.
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 5)) = ".MPEG" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			' Replaces the shared image size with the primary screen bounds for every non-empty
			' custom slot, video ones included. The fields are not restored, so every CopyImage
			' call after this point uses the screen size. These blocks must therefore stay after
			' all logo, picture and image slots, or those slots would be copied at screen size.
			xImageWidth = Screen.PrimaryScreen.Bounds.Width
			xImageHeight = Screen.PrimaryScreen.Bounds.Height
			' Still-image extensions go through CopyImage sized to the screen. For example, on a
			' 1920 by 1080 primary screen, height 1080 and width 1920 are passed.
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".GIF" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".JPG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".PNG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".BMP" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 5)) = ".JPEG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If

			' Both the slot's N field and the ad file name take the post-copy name, or the picked
			' name when no copy ran.
			xUploadCustomContentn = ImagesForUploadNN
			xAdFileName = ImagesForUploadNN
		End If

		' The second custom slot follows the same extension rules, and its result is stored in
		' xAdFileName2.
		If Len(xUploadCustomContentn_2) > 3 Then
			ImagesForUploadNN2 = xUploadCustomContent_2
			ImagesForUploadPath = xMapPath & "\Manager\CustomAds\" & xUploadCustomContentn_2
			ImagesForUploadNN = xUploadCustomContentn_2
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".SWF" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".WMV" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".AVI" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".MPG" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 5)) = ".MPEG" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			' Screen bounds are read again in each custom block, so each one uses the primary
			' screen size at the moment it runs.
			xImageWidth = Screen.PrimaryScreen.Bounds.Width
			xImageHeight = Screen.PrimaryScreen.Bounds.Height
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".GIF" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".JPG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".PNG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".BMP" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 5)) = ".JPEG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If

			xUploadCustomContentn_2 = ImagesForUploadNN
			' xAdFileName2 and xUploadCustomContentn_2 end up holding the same name, as in the
			' first custom slot.
			xAdFileName2 = ImagesForUploadNN
		End If

		' The third custom slot stores its result in xAdFileName3.
		If Len(xUploadCustomContentn_3) > 3 Then
			ImagesForUploadNN2 = xUploadCustomContent_3
			ImagesForUploadPath = xMapPath & "\Manager\CustomAds\" & xUploadCustomContentn_3
			ImagesForUploadNN = xUploadCustomContentn_3
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".SWF" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".WMV" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".AVI" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".MPG" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 5)) = ".MPEG" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			xImageWidth = Screen.PrimaryScreen.Bounds.Width
			xImageHeight = Screen.PrimaryScreen.Bounds.Height
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".GIF" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".JPG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".PNG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".BMP" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 5)) = ".JPEG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If

			xUploadCustomContentn_3 = ImagesForUploadNN
			xAdFileName3 = ImagesForUploadNN
		End If

		' The fourth custom slot stores its result in xAdFileName4. An extension outside the ten
		' listed, such as '.txt', matches none of the tests, so no copy routine is called for it.
		If Len(xUploadCustomContentn_4) > 3 Then
			ImagesForUploadNN2 = xUploadCustomContent_4
			ImagesForUploadPath = xMapPath & "\Manager\CustomAds\" & xUploadCustomContentn_4
			ImagesForUploadNN = xUploadCustomContentn_4
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".SWF" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".WMV" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".AVI" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".MPG" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 5)) = ".MPEG" Then
				CopyNonImage(ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			xImageWidth = Screen.PrimaryScreen.Bounds.Width
			xImageHeight = Screen.PrimaryScreen.Bounds.Height
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".GIF" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".JPG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".PNG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 4)) = ".BMP" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			If UCase(Microsoft.VisualBasic.Right(ImagesForUploadPath, 5)) = ".JPEG" Then
				CopyImage(xImageHeight, xImageWidth, ImagesForUploadNN2, ImagesForUploadPath, ImagesForUploadNN)
			End If
			xUploadCustomContentn_4 = ImagesForUploadNN
			xAdFileName4 = ImagesForUploadNN
		End If

		' The title is read only after all copies, so xAdName reflects the text box at the time of
		' the click.
		xAdName = Me.tbTitle.Text.ToString

		' Called only after every name field above has been updated, so any of these fields it
		' reads holds the post-copy names. It runs even when the title or layout is empty.
		ContentEdit()

		' Evaluated after ContentEdit has already run, so it only decides which message is shown.
		' Len is 0 for Nothing or an empty string, and VB's Or evaluates both sides, which cannot
		' fail here since Len does not throw.
		If Len(xAdName) < 1 Or Len(xLayout) < 1 Then
			MessageBox.Show("Content was not edited, due to insufficient information.")
		Else
			MessageBox.Show("Content was successfully edited")
		End If

		' Called on both branches. MessageBox.Show blocks until the user closes the box, so this
		' call always follows the user's acknowledgement of the message.
		Main.ShowEditContent()
	End Sub
End Class
