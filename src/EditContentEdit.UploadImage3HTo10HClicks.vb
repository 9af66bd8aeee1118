' Lets the user pick an image file for each of image slots 3 through 10 and records the choice
' under whichever of four sections, "A" to "D", xPresentSection currently names. Each handler runs
' the same sequence: show a file dialog, store the full path, store the bare file name, pass the
' stored path to AutosizeImage to preview it in the slot's picture box, and finally raise the
' slot's new-upload flag. Section "A" writes to the unsuffixed fields, and sections "B", "C" and
' "D" write to the fields ending in _2, _3 and _4. The handlers share xPresentSection and
' AutosizeImage with the rest of the partial class, and each slot uses one preview box whatever
' section is active.
Imports System.Data.OleDb
Imports System.Drawing.Graphics
Imports System.IO
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports Dart.PowerTCP.Ftp
Imports Dart.PowerTCP
Imports EACompression.ZipLib
Imports System.Drawing.Imaging
Imports EACompression.CommonUtilities
Imports EACompression.FileParsing
Imports System.Windows.Forms

Partial Public Class EditContentEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles image slot 3. Worked example: with xPresentSection = "D" and the user choosing
    ''' D:\img\banner.jpg, xUploadImage3_4 becomes "D:\img\banner.jpg", xUploadImage3n_4 becomes
    ''' "banner.jpg", pbUploadImage3 receives the preview and xNewUploadImage3_4 becomes True, while
    ''' the A, B and C fields keep their values.
    ''' </summary>
    Private Sub btnUploadImage3H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage3H.Click
        ' A new dialog is built on every click, so this code carries no folder or filter choice
        ' over from an earlier pick.
        Dim mOpenFileDialog As New OpenFileDialog()
        With mOpenFileDialog
            ' CheckFileExists makes the dialog refuse names of files that do not exist, so
            ' FileInfo and AutosizeImage below receive a path that existed at the moment of
            ' selection.
            .CheckFileExists = True
            .ShowReadOnly = False
            ' Filter entries come in label|pattern pairs; the second pair groups the listed image
            ' extensions under one label, while the first still allows any file to be chosen.
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            ' FilterIndex is 1-based, so 2 makes the image-extension entry the default instead of
            ' "All Files".
            .FilterIndex = 2
            ' On Cancel or when the dialog is closed, nothing below runs, so any path, name and
            ' flag already stored for this slot and section stay as they were.
            If .ShowDialog() = DialogResult.OK Then
                ' The four section tests are separate If blocks, not ElseIf; because
                ' xPresentSection holds one value, at most one matches, and a value other than "A"
                ' to "D" matches none, which leaves every field untouched and skips the preview.
                If (xPresentSection = "A") Then
                    xUploadImage3 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "B") Then
                    xUploadImage3_2 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "C") Then
                    xUploadImage3_3 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "D") Then
                    xUploadImage3_4 = mOpenFileDialog.FileName.ToString()
                End If
                ' FileInfo only parses the chosen path here; its Name is the last path component,
                ' with extension and without directory, which is what the n fields keep alongside
                ' the full path.
                Dim mFileInfo As New System.IO.FileInfo(mOpenFileDialog.FileName)
                If (xPresentSection = "A") Then
                    xUploadImage3n = mFileInfo.Name
                End If
                If (xPresentSection = "B") Then
                    xUploadImage3n_2 = mFileInfo.Name
                End If
                If (xPresentSection = "C") Then
                    xUploadImage3n_3 = mFileInfo.Name
                End If
                If (xPresentSection = "D") Then
                    xUploadImage3n_4 = mFileInfo.Name
                End If
                ' The preview reads the field assigned above, so the path has to be stored first;
                ' if these blocks were moved above the assignments, AutosizeImage would receive
                ' the previous selection for this section, or an unset value on a first pick.
                If (xPresentSection = "A") Then
                    AutosizeImage(xUploadImage3, pbUploadImage3, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "B") Then
                    AutosizeImage(xUploadImage3_2, pbUploadImage3, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "C") Then
                    AutosizeImage(xUploadImage3_3, pbUploadImage3, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "D") Then
                    AutosizeImage(xUploadImage3_4, pbUploadImage3, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                ' The flag is set only after the path, name and preview steps finish, so if
                ' AutosizeImage throws, the path and name are already updated while the flag keeps
                ' its previous value.
                If (xPresentSection = "A") Then
                    xNewUploadImage3 = True
                End If
                If (xPresentSection = "B") Then
                    xNewUploadImage3_2 = True
                End If
                If (xPresentSection = "C") Then
                    xNewUploadImage3_3 = True
                End If
                If (xPresentSection = "D") Then
                    xNewUploadImage3_4 = True
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same sequence as the slot 3 handler, applied to slot 4: fields xUploadImage4, xUploadImage4n
    ''' and xNewUploadImage4 with their section suffixes, and preview box pbUploadImage4.
    ''' </summary>
    Private Sub btnUploadImage4H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage4H.Click
        Dim mOpenFileDialog As New OpenFileDialog()
        With mOpenFileDialog
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2
            ' Only an OK result continues; any other dialog result ends the handler with no state
            ' change.
            If .ShowDialog() = DialogResult.OK Then
                ' Section mapping: "A" to xUploadImage4, "B" to xUploadImage4_2, "C" to
                ' xUploadImage4_3, "D" to xUploadImage4_4. The name and flag groups below reuse
                ' the same suffix rule, so adding a section needs a matching field in all three
                ' groups plus a preview call.
                If (xPresentSection = "A") Then
                    xUploadImage4 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "B") Then
                    xUploadImage4_2 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "C") Then
                    xUploadImage4_3 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "D") Then
                    xUploadImage4_4 = mOpenFileDialog.FileName.ToString()
                End If
                ' FileInfo is built whatever the section is, even when no block below reads it.
                Dim mFileInfo As New System.IO.FileInfo(mOpenFileDialog.FileName)
                If (xPresentSection = "A") Then
                    xUploadImage4n = mFileInfo.Name
                End If
                If (xPresentSection = "B") Then
                    xUploadImage4n_2 = mFileInfo.Name
                End If
                If (xPresentSection = "C") Then
                    xUploadImage4n_3 = mFileInfo.Name
                End If
                If (xPresentSection = "D") Then
                    xUploadImage4n_4 = mFileInfo.Name
                End If
                ' Each section passes its own path field but the same pbUploadImage4, so the box
                ' shows the pick made most recently through this handler, whichever section it was
                ' made in.
                If (xPresentSection = "A") Then
                    AutosizeImage(xUploadImage4, pbUploadImage4, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "B") Then
                    AutosizeImage(xUploadImage4_2, pbUploadImage4, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "C") Then
                    AutosizeImage(xUploadImage4_3, pbUploadImage4, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "D") Then
                    AutosizeImage(xUploadImage4_4, pbUploadImage4, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                ' Raised only for the matched section; the other three sections' flags for slot 4
                ' are neither set nor cleared here.
                If (xPresentSection = "A") Then
                    xNewUploadImage4 = True
                End If
                If (xPresentSection = "B") Then
                    xNewUploadImage4_2 = True
                End If
                If (xPresentSection = "C") Then
                    xNewUploadImage4_3 = True
                End If
                If (xPresentSection = "D") Then
                    xNewUploadImage4_4 = True
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handles image slot 5 with the same dialog settings and steps, targeting the xUploadImage5
    ''' field family and pbUploadImage5.
    ''' </summary>
    Private Sub btnUploadImage5H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage5H.Click
        Dim mOpenFileDialog As New OpenFileDialog()
        With mOpenFileDialog
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2
            ' Example: section "B" and a pick of E:\art\cover.png lead to xUploadImage5_2 =
            ' "E:\art\cover.png" and, below, xUploadImage5n_2 = "cover.png" and xNewUploadImage5_2
            ' = True.
            If .ShowDialog() = DialogResult.OK Then
                ' FileName is already a String, so ToString yields the same text; the value stored
                ' is the full path returned by the dialog.
                If (xPresentSection = "A") Then
                    xUploadImage5 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "B") Then
                    xUploadImage5_2 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "C") Then
                    xUploadImage5_3 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "D") Then
                    xUploadImage5_4 = mOpenFileDialog.FileName.ToString()
                End If
                Dim mFileInfo As New System.IO.FileInfo(mOpenFileDialog.FileName)
                If (xPresentSection = "A") Then
                    xUploadImage5n = mFileInfo.Name
                End If
                If (xPresentSection = "B") Then
                    xUploadImage5n_2 = mFileInfo.Name
                End If
                If (xPresentSection = "C") Then
                    xUploadImage5n_3 = mFileInfo.Name
                End If
                If (xPresentSection = "D") Then
                    xUploadImage5n_4 = mFileInfo.Name
                End If
                ' All four calls pass the CenterImage size mode, so the only argument that differs
                ' between sections is the path field.
                If (xPresentSection = "A") Then
                    AutosizeImage(xUploadImage5, pbUploadImage5, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "B") Then
                    AutosizeImage(xUploadImage5_2, pbUploadImage5, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "C") Then
                    AutosizeImage(xUploadImage5_3, pbUploadImage5, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "D") Then
                    AutosizeImage(xUploadImage5_4, pbUploadImage5, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                ' Picking again in the same section overwrites the path and name and sets the flag
                ' to True again, so a repeated pick has the same end state as a single one.
                If (xPresentSection = "A") Then
                    xNewUploadImage5 = True
                End If
                If (xPresentSection = "B") Then
                    xNewUploadImage5_2 = True
                End If
                If (xPresentSection = "C") Then
                    xNewUploadImage5_3 = True
                End If
                If (xPresentSection = "D") Then
                    xNewUploadImage5_4 = True
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handles image slot 6; the fields follow the xUploadImage6 / xUploadImage6n /
    ''' xNewUploadImage6 pattern with suffixes _2 to _4 for sections B to D, and the preview goes to
    ''' pbUploadImage6.
    ''' </summary>
    Private Sub btnUploadImage6H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage6H.Click
        Dim mOpenFileDialog As New OpenFileDialog()
        With mOpenFileDialog
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2
            ' The section is read after the dialog closes, so the stored pick goes to whichever
            ' section is active at that moment.
            If .ShowDialog() = DialogResult.OK Then
                If (xPresentSection = "A") Then
                    xUploadImage6 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "B") Then
                    xUploadImage6_2 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "C") Then
                    xUploadImage6_3 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "D") Then
                    xUploadImage6_4 = mOpenFileDialog.FileName.ToString()
                End If
                ' Name is taken from the dialog's full path, so for F:\a\b\photo.jpeg the n field
                ' for the active section becomes "photo.jpeg".
                Dim mFileInfo As New System.IO.FileInfo(mOpenFileDialog.FileName)
                If (xPresentSection = "A") Then
                    xUploadImage6n = mFileInfo.Name
                End If
                If (xPresentSection = "B") Then
                    xUploadImage6n_2 = mFileInfo.Name
                End If
                If (xPresentSection = "C") Then
                    xUploadImage6n_3 = mFileInfo.Name
                End If
                If (xPresentSection = "D") Then
                    xUploadImage6n_4 = mFileInfo.Name
                End If
                ' The path argument here is the field just written above for the same section,
                ' keeping the preview consistent with what was stored.
                If (xPresentSection = "A") Then
                    AutosizeImage(xUploadImage6, pbUploadImage6, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "B") Then
                    AutosizeImage(xUploadImage6_2, pbUploadImage6, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "C") Then
                    AutosizeImage(xUploadImage6_3, pbUploadImage6, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "D") Then
                    AutosizeImage(xUploadImage6_4, pbUploadImage6, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                ' These flags are only set to True in this handler, never to False.
                If (xPresentSection = "A") Then
                    xNewUploadImage6 = True
                End If
                If (xPresentSection = "B") Then
                    xNewUploadImage6_2 = True
                End If
                If (xPresentSection = "C") Then
                    xNewUploadImage6_3 = True
                End If
                If (xPresentSection = "D") Then
                    xNewUploadImage6_4 = True
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handles image slot 7 with the same steps; fields are the xUploadImage7 family and the
    ''' preview box is pbUploadImage7.
    ''' </summary>
    Private Sub btnUploadImage7H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage7H.Click
        Dim mOpenFileDialog As New OpenFileDialog()
        With mOpenFileDialog
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2
            ' Case-sensitive single-letter tests follow; a lowercase "a" or an empty
            ' xPresentSection would match none of them, and the selection would be dropped after
            ' the dialog closes.
            If .ShowDialog() = DialogResult.OK Then
                If (xPresentSection = "A") Then
                    xUploadImage7 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "B") Then
                    xUploadImage7_2 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "C") Then
                    xUploadImage7_3 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "D") Then
                    xUploadImage7_4 = mOpenFileDialog.FileName.ToString()
                End If
                ' The FileInfo is created once and shared by the four name assignments, which read
                ' only its Name.
                Dim mFileInfo As New System.IO.FileInfo(mOpenFileDialog.FileName)
                If (xPresentSection = "A") Then
                    xUploadImage7n = mFileInfo.Name
                End If
                If (xPresentSection = "B") Then
                    xUploadImage7n_2 = mFileInfo.Name
                End If
                If (xPresentSection = "C") Then
                    xUploadImage7n_3 = mFileInfo.Name
                End If
                If (xPresentSection = "D") Then
                    xUploadImage7n_4 = mFileInfo.Name
                End If
                ' pbUploadImage7 is shared by all four sections, so only the path argument selects
                ' which section's stored file is previewed.
                If (xPresentSection = "A") Then
                    AutosizeImage(xUploadImage7, pbUploadImage7, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "B") Then
                    AutosizeImage(xUploadImage7_2, pbUploadImage7, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "C") Then
                    AutosizeImage(xUploadImage7_3, pbUploadImage7, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "D") Then
                    AutosizeImage(xUploadImage7_4, pbUploadImage7, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                ' Last step, so by the time the flag is True for a section the path and name
                ' fields for that section already hold this pick.
                If (xPresentSection = "A") Then
                    xNewUploadImage7 = True
                End If
                If (xPresentSection = "B") Then
                    xNewUploadImage7_2 = True
                End If
                If (xPresentSection = "C") Then
                    xNewUploadImage7_3 = True
                End If
                If (xPresentSection = "D") Then
                    xNewUploadImage7_4 = True
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handles image slot 8; same dialog, same section mapping, writing to the xUploadImage8 family
    ''' and previewing in pbUploadImage8.
    ''' </summary>
    Private Sub btnUploadImage8H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage8H.Click
        Dim mOpenFileDialog As New OpenFileDialog()
        With mOpenFileDialog
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2
            ' On OK the FileName property holds the single selected path, since Multiselect is
            ' left at its default here.
            If .ShowDialog() = DialogResult.OK Then
                ' Example: section "A" with a pick of G:\x\y.gif sets xUploadImage8 to the full
                ' path and, further down, xUploadImage8n to "y.gif" and xNewUploadImage8 to True.
                If (xPresentSection = "A") Then
                    xUploadImage8 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "B") Then
                    xUploadImage8_2 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "C") Then
                    xUploadImage8_3 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "D") Then
                    xUploadImage8_4 = mOpenFileDialog.FileName.ToString()
                End If
                Dim mFileInfo As New System.IO.FileInfo(mOpenFileDialog.FileName)
                If (xPresentSection = "A") Then
                    xUploadImage8n = mFileInfo.Name
                End If
                If (xPresentSection = "B") Then
                    xUploadImage8n_2 = mFileInfo.Name
                End If
                If (xPresentSection = "C") Then
                    xUploadImage8n_3 = mFileInfo.Name
                End If
                If (xPresentSection = "D") Then
                    xUploadImage8n_4 = mFileInfo.Name
                End If
                ' Runs after both the path and name fields are set, so any code reached from
                ' AutosizeImage that reads them already sees this pick.
                If (xPresentSection = "A") Then
                    AutosizeImage(xUploadImage8, pbUploadImage8, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "B") Then
                    AutosizeImage(xUploadImage8_2, pbUploadImage8, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "C") Then
                    AutosizeImage(xUploadImage8_3, pbUploadImage8, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "D") Then
                    AutosizeImage(xUploadImage8_4, pbUploadImage8, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                ' Sets only the active section's flag for slot 8.
                If (xPresentSection = "A") Then
                    xNewUploadImage8 = True
                End If
                If (xPresentSection = "B") Then
                    xNewUploadImage8_2 = True
                End If
                If (xPresentSection = "C") Then
                    xNewUploadImage8_3 = True
                End If
                If (xPresentSection = "D") Then
                    xNewUploadImage8_4 = True
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handles image slot 9 in the same way, using the xUploadImage9 fields and pbUploadImage9.
    ''' </summary>
    Private Sub btnUploadImage9H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage9H.Click
        Dim mOpenFileDialog As New OpenFileDialog()
        With mOpenFileDialog
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2
            ' Nothing is written before this check, so a cancelled dialog leaves slot 9 exactly as
            ' it was for all four sections.
            If .ShowDialog() = DialogResult.OK Then
                If (xPresentSection = "A") Then
                    xUploadImage9 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "B") Then
                    xUploadImage9_2 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "C") Then
                    xUploadImage9_3 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "D") Then
                    xUploadImage9_4 = mOpenFileDialog.FileName.ToString()
                End If
                ' Name drops the directory part but keeps the extension, so two files with the
                ' same name in different folders give the same n value while their path fields
                ' differ.
                Dim mFileInfo As New System.IO.FileInfo(mOpenFileDialog.FileName)
                If (xPresentSection = "A") Then
                    xUploadImage9n = mFileInfo.Name
                End If
                If (xPresentSection = "B") Then
                    xUploadImage9n_2 = mFileInfo.Name
                End If
                If (xPresentSection = "C") Then
                    xUploadImage9n_3 = mFileInfo.Name
                End If
                If (xPresentSection = "D") Then
                    xUploadImage9n_4 = mFileInfo.Name
                End If
                ' Preview uses the slot 9 box for every section.
                If (xPresentSection = "A") Then
                    AutosizeImage(xUploadImage9, pbUploadImage9, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "B") Then
                    AutosizeImage(xUploadImage9_2, pbUploadImage9, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "C") Then
                    AutosizeImage(xUploadImage9_3, pbUploadImage9, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "D") Then
                    AutosizeImage(xUploadImage9_4, pbUploadImage9, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                ' Raised last, after the path, name and preview steps for the matched section.
                If (xPresentSection = "A") Then
                    xNewUploadImage9 = True
                End If
                If (xPresentSection = "B") Then
                    xNewUploadImage9_2 = True
                End If
                If (xPresentSection = "C") Then
                    xNewUploadImage9_3 = True
                End If
                If (xPresentSection = "D") Then
                    xNewUploadImage9_4 = True
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Handles image slot 10, the last slot here, with the same steps; fields are the
    ''' xUploadImage10 family and the preview goes to pbUploadImage10.
    ''' </summary>
    Private Sub btnUploadImage10H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage10H.Click
        Dim mOpenFileDialog As New OpenFileDialog()
        With mOpenFileDialog
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2
            ' Cancel or close skips everything that follows.
            If .ShowDialog() = DialogResult.OK Then
                ' Suffixes follow the slot number, so "B" writes xUploadImage10_2, "C"
                ' xUploadImage10_3 and "D" xUploadImage10_4.
                If (xPresentSection = "A") Then
                    xUploadImage10 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "B") Then
                    xUploadImage10_2 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "C") Then
                    xUploadImage10_3 = mOpenFileDialog.FileName.ToString()
                End If
                If (xPresentSection = "D") Then
                    xUploadImage10_4 = mOpenFileDialog.FileName.ToString()
                End If
                ' The dialog has already checked that the file exists, so this FileInfo refers to
                ' a file that existed when it was chosen.
                Dim mFileInfo As New System.IO.FileInfo(mOpenFileDialog.FileName)
                If (xPresentSection = "A") Then
                    xUploadImage10n = mFileInfo.Name
                End If
                If (xPresentSection = "B") Then
                    xUploadImage10n_2 = mFileInfo.Name
                End If
                If (xPresentSection = "C") Then
                    xUploadImage10n_3 = mFileInfo.Name
                End If
                If (xPresentSection = "D") Then
                    xUploadImage10n_4 = mFileInfo.Name
                End If
                ' Same ordering rule as the other slots: the path field must be assigned before it
                ' is passed here.
                If (xPresentSection = "A") Then
                    AutosizeImage(xUploadImage10, pbUploadImage10, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "B") Then
                    AutosizeImage(xUploadImage10_2, pbUploadImage10, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "C") Then
                    AutosizeImage(xUploadImage10_3, pbUploadImage10, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                If (xPresentSection = "D") Then
                    AutosizeImage(xUploadImage10_4, pbUploadImage10, Windows.Forms.PictureBoxSizeMode.CenterImage)
                End If
                ' Sets the slot 10 flag for the active section only; an unrecognised section value
                ' leaves all four slot 10 flags unchanged.
                If (xPresentSection = "A") Then
                    xNewUploadImage10 = True
                End If
                If (xPresentSection = "B") Then
                    xNewUploadImage10_2 = True
                End If
                If (xPresentSection = "C") Then
                    xNewUploadImage10_3 = True
                End If
                If (xPresentSection = "D") Then
                    xNewUploadImage10_4 = True
                End If
            End If
        End With
    End Sub

End Class
