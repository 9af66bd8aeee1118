' Lets the user check a form's input controls, load startup data, and choose and preview image
' files for this form. ValidateAllControls moves focus through every visible, enabled leaf control
' so their validation handlers can run, then gathers the messages those handlers left on an
' ErrorProvider. Load fills the template tables, switches the thread culture to en-US and reads
' the licence flag and account type of location 1 into shared variables. FormClosed puts the saved
' culture back. Each image button stores the chosen path and file name in one of four variable
' sets picked by xPresentSection ("A" to "D"). It then calls AutosizeImage, which copies the file
' into a bitmap that fits its PictureBox.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms.WebBrowser
Imports System.Runtime.InteropServices
Imports System.Text.Encoding

Partial Public Class AddContent
    Inherits Form

    ''' <summary>
    ''' Makes two passes over the same tree. The first only moves focus, so that each control the
    ''' focus leaves can raise its validation events and record errors on ep. DoEvents then
    ''' processes pending window messages before the second pass. The second pass moves focus again
    ''' and collects the error text. The result is every non-empty error, each followed by vbLf, or
    ''' an empty string if there are none.
    ''' </summary>
    Public Shared Function ValidateAllControls(ByVal ctls As Control.ControlCollection, ByVal ep As ErrorProvider) As String
        ValidateAllControls(ctls, ep, True)
        Application.DoEvents()
        Return ValidateAllControls(ctls, ep, False)
    End Function
    ''' <summary>
    ''' Recursive worker. A control with child controls is treated only as a container: it is never
    ''' focused or checked itself, and the walk goes into its children. Only controls without
    ''' children are focused and read. For example, a GroupBox holding two TextBoxes adds the two
    ''' TextBoxes' errors and nothing for the GroupBox. The focusOnly flag is passed unchanged down
    ''' the whole tree.
    ''' </summary>
    Private Shared Function ValidateAllControls(ByVal ctls As Control.ControlCollection, ByVal ep As ErrorProvider, ByVal focusOnly As Boolean) As String
        Dim bigError As String = String.Empty
        Dim curError As String = String.Empty
        Dim ctl As Control
        For Each ctl In ctls
            If ctl.Controls IsNot Nothing AndAlso ctl.Controls.Count > 0 Then
                ' In the focus-only pass the returned string from the subtree is discarded,
                ' because that pass only needs the focus changes.
                If focusOnly Then
                    ValidateAllControls(ctl.Controls, ep, focusOnly)
                Else
                    ' Errors from nested containers are appended in the order of the control
                    ' collections, so the text follows the depth-first order of the form's tree.
                    bigError &= ValidateAllControls(ctl.Controls, ep, focusOnly)
                End If
            Else
                ' Any exception from focusing or reading the error is swallowed. That control then
                ' adds nothing, and the loop goes on with its siblings.
                Try
                    ' The RadioButton test compares exact types, so a class derived from
                    ' RadioButton is still focused and checked. Hidden or disabled controls are
                    ' skipped in both passes.
                    If ctl.Visible AndAlso ctl.Enabled AndAlso ctl.GetType() IsNot GetType(RadioButton) Then
                        ctl.Focus()

                        If Not focusOnly Then
                            ' GetError gives an empty string when ep holds no error for the
                            ' control, so only controls with a message add to the result.
                            curError = ep.GetError(ctl)
                            If curError.Length > 0 Then
                                ' Each message ends with a line feed. For example, errors "Name
                                ' required" and "Bad date" give "Name required" & vbLf & "Bad
                                ' date" & vbLf.
                                bigError &= curError & vbLf
                            End If
                        End If
                    End If
                Catch
                End Try
            End If
        Next
        Return bigError
    End Function
#Region "Main Form"

    ''' <summary>
    ''' Compares cultures by name. When the saved culture is not en-US, Load replaced it with en-US,
    ''' so this restores it when the form closes. When it already was en-US, Load changed nothing,
    ''' so nothing needs restoring.
    ''' </summary>
    Private Sub AddContent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Return Culture Information to CurrentCulture
        If curCulture.ToString <> "en-US" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
        End If
    End Sub
    ''' <summary>
    ''' The steps are independent. A failure while filling the templates is logged under "AC_Start0"
    ''' and does not stop the culture switch or the location query. The culture is changed only
    ''' after the two fills, so the fills run under the thread's earlier culture.
    ''' </summary>
    Private Sub AddContent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Templates are filled before categories. If the first Fill throws, the second is
            ' skipped because both are in one Try.
            Me.TemplatesTableAdapter.Fill(Me.DsTemplatesDataSet.Templates)
            Me.TemplateCategoryTableAdapter.Fill(Me.DsTemplateCategoryDataSet.TemplateCategory)

        Catch ex As Exception
            xFunctionName = "AC_Start0"
            xValue = "Error: " + ex.Message
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ''Set CurrentCulture to en-US
        If curCulture.ToString <> "en-US" Then
            ' From here until FormClosed, formatting and parsing of numbers and dates on the UI
            ' thread follow en-US rules, whatever the machine's regional settings are.
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        End If

        Try

            ' The query text is fixed with no user input. The location key is compared as the
            ' string '1'.
            Dim connstring As String = My.Settings.ixsaVexConnectionString
            Dim conn As SqlConnection = New SqlConnection(connstring)
            Dim sql As String = "SELECT Licensed, AccountType FROM Location WHERE LocationID = '1'"


            Dim da As SqlDataAdapter = New SqlDataAdapter(sql, conn)
            Dim ds As DataSet = New DataSet()
            ' Fill opens and closes the connection itself when it is closed. The name
            ' "daDriveForFolders" is only the label of the DataSet table read just below.
            da.Fill(ds, "daDriveForFolders")
            ' Reads only the first returned row. With no row, Rows(0) throws. A DBNull Licensed
            ' makes CBool throw. Either exception is logged as "AC_Start", and xLicensed and
            ' xAccountType keep whatever values they had. If the CBool succeeds but the CStr
            ' fails, only xLicensed is updated.
            xLicensed = CBool(ds.Tables("daDriveForFolders").Rows(0)("Licensed"))
            xAccountType = CStr(ds.Tables("daDriveForFolders").Rows(0)("AccountType"))
        Catch ex As Exception
            xFunctionName = "AC_Start"
            xValue = "Error: " + ex.Message
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub
    ''Resize Picture
    Public Sub AutosizeImage(ByVal ImagePath As String, ByVal picBox As PictureBox, Optional ByVal pSizeMode As PictureBoxSizeMode = PictureBoxSizeMode.CenterImage)
        ' The PictureBox is cleared before anything else, so a missing file or an error leaves it
        ' empty. Images larger than the box in either dimension are scaled down by the larger of
        ' the two ratios, keeping the aspect ratio. Smaller images are copied at their own size
        ' and never enlarged. Placement inside the box is then left to SizeMode, which is
        ' CenterImage unless the caller passes another mode.
        Try
            picBox.Image = Nothing
            picBox.SizeMode = pSizeMode
            If IO.File.Exists(ImagePath) = True Then
                ' Using disposes the bitmap loaded from the file, and Image.FromFile keeps the
                ' file locked while that bitmap lives. The PictureBox therefore gets a separate
                ' copy, and the file is released once this block ends. If the file is not a Bitmap
                ' image, the CType throws and the Catch logs it.
                Using bmpIn As Bitmap = CType(Drawing.Image.FromFile(ImagePath), Bitmap)
                    ' Each ratio is the image size divided by the box size. A box with zero width or
                    ' height gives an infinite ratio; each side of the new Bitmap is then kept at
                    ' one pixel or more.
                    Dim dBLratio As Double = bmpIn.Width / picBox.Width
                    Dim dBLratioH As Double = bmpIn.Height / picBox.Height
                    Dim scale As Double
                    ' Scaling is needed when either dimension exceeds the box. For example, an
                    ' 800x600 image in a 400x400 box gives ratios 2 and 1.5.
                    If dBLratio > 1 Or dBLratioH > 1 Then
                        ' Taking the larger ratio makes both sides fit. In the 800x600 example the
                        ' scale is 2, giving a 400x300 bitmap; scaling by 1.5 would give 533x400,
                        ' which is too wide.
                        If dBLratio > dBLratioH Then
                            scale = dBLratio
                        Else
                            scale = dBLratioH
                        End If
                        ' CInt rounds half to even, so a very thin image could round a side to 0;
                        ' each side is kept at 1 or more, e.g. 10000x1 in a 100x100 box gives a
                        ' height of 0.01, which becomes 1.
                        Dim bmpOut As New Bitmap(Math.Max(1, CInt(bmpIn.Width / scale)), Math.Max(1, CInt(bmpIn.Height / scale)))
                        ' Copies the source DPI to the new bitmap so that the size DrawImage uses
                        ' for the drawn image matches the source.
                        bmpOut.SetResolution(bmpIn.HorizontalResolution, bmpIn.VerticalResolution)
                        Using g As Graphics = Graphics.FromImage(bmpOut)
                            ' Bicubic interpolation is set before drawing because the image is
                            ' being reduced here. The chosen mode controls how source pixels are
                            ' blended during the reduction.
                            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                            ' Draws the whole source rectangle into the whole target rectangle,
                            ' which is what performs the resize.
                            g.DrawImage(bmpIn, New Rectangle(0, 0, bmpOut.Width, bmpOut.Height), 0, 0, bmpIn.Width, bmpIn.Height, GraphicsUnit.Pixel)
                        End Using
                        picBox.Image = bmpOut
                    Else

                        ' Same copy without resizing. A new bitmap is still made so the file lock
                        ' is released when bmpIn is disposed.
                        Dim bmpOut As New Bitmap(bmpIn.Width, bmpIn.Height)
                        bmpOut.SetResolution(bmpIn.HorizontalResolution, bmpIn.VerticalResolution)
                        Using g As Graphics = Graphics.FromImage(bmpOut)
                            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                            g.DrawImage(bmpIn, New Rectangle(0, 0, bmpIn.Width, bmpIn.Height), 0, 0, bmpIn.Width, bmpIn.Height, GraphicsUnit.Pixel)
                        End Using

                        picBox.Image = bmpOut
                    End If
                End Using
            Else
                picBox.Image = Nothing
            End If
        Catch ex As Exception
            ' The error is written both to the console and to the status log under "AC_Autosize".
            ' The caller gets no signal beyond the empty PictureBox.
            Console.WriteLine(ex.Message)
            xFunctionName = "AC_Autosize"
            xValue = "Error: " + ex.Message
            Call Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Handles btnGenLogo. A cancelled dialog changes nothing. On OK, the full path and the file
    ''' name go into the variables for the current section. Any section value other than "A" to "D"
    ''' stores nothing but still previews the section A path, which is the Else branch below.
    ''' </summary>
    Private Sub btnGenHLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenLogo.Click
        'Get Image path
        Dim fileChoose As OpenFileDialog = New OpenFileDialog

        With fileChoose
            .CheckFileExists = True
            .ShowReadOnly = False
            ' Each filter is a description|pattern pair. FilterIndex is 1-based, so 2 selects the
            ' image-type entry rather than "All Files".
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2

            If .ShowDialog() = DialogResult.OK Then
                If xPresentSection = "A" Then
                    xGenLogoImage = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "B" Then
                    xGenLogoImage_2 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "C" Then
                    xGenLogoImage_3 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "D" Then
                    xGenLogoImage_4 = fileChoose.FileName.ToString()
                End If
                'Get Image Name
                Dim MyFile As FileInfo = New FileInfo(fileChoose.FileName)
                If xPresentSection = "A" Then
                    xGenLogoImageN = MyFile.Name
                End If
                If xPresentSection = "B" Then
                    xGenLogoImageN_2 = MyFile.Name
                End If
                If xPresentSection = "C" Then
                    xGenLogoImageN_3 = MyFile.Name
                End If
                If xPresentSection = "D" Then
                    xGenLogoImageN_4 = MyFile.Name
                End If
                ' Sections B, C and D preview their own path. Every other value, including "A",
                ' falls to the Else branch and shows xGenLogoImage.
                If xPresentSection = "B" Then
                    AutosizeImage(xGenLogoImage_2, pbGenLogo)
                ElseIf xPresentSection = "C" Then
                    AutosizeImage(xGenLogoImage_3, pbGenLogo)
                ElseIf xPresentSection = "D" Then
                    AutosizeImage(xGenLogoImage_4, pbGenLogo)
                Else
                    AutosizeImage(xGenLogoImage, pbGenLogo)
                End If
            End If
        End With

    End Sub
    ''' <summary>
    ''' Handles btnGenPicture and works the same way as the logo handler, using the xGenPictureImage
    ''' variables and pbGenPicture. An unknown section likewise previews the section A path without
    ''' storing anything.
    ''' </summary>
    Private Sub btnGenHPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenPicture.Click
        'Get Image path
        Dim fileChoose As OpenFileDialog = New OpenFileDialog

        With fileChoose
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2

            If .ShowDialog() = DialogResult.OK Then
                If xPresentSection = "A" Then
                    xGenPictureImage = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "B" Then
                    xGenPictureImage_2 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "C" Then
                    xGenPictureImage_3 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "D" Then
                    xGenPictureImage_4 = fileChoose.FileName.ToString()
                End If
                'Get Image Name
                Dim MyFile As FileInfo = New FileInfo(fileChoose.FileName)
                If xPresentSection = "A" Then
                    xGenPictureImageN = MyFile.Name
                End If
                If xPresentSection = "B" Then
                    xGenPictureImageN_2 = MyFile.Name
                End If
                If xPresentSection = "C" Then
                    xGenPictureImageN_3 = MyFile.Name
                End If
                If xPresentSection = "D" Then
                    xGenPictureImageN_4 = MyFile.Name
                End If
                ' As in the logo handler, any section other than B, C or D previews
                ' xGenPictureImage.
                If xPresentSection = "B" Then
                    AutosizeImage(xGenPictureImage_2, pbGenPicture)
                ElseIf xPresentSection = "C" Then
                    AutosizeImage(xGenPictureImage_3, pbGenPicture)
                ElseIf xPresentSection = "D" Then
                    AutosizeImage(xGenPictureImage_4, pbGenPicture)
                Else
                    AutosizeImage(xGenPictureImage, pbGenPicture)
                End If
            End If
        End With
    End Sub

    'Upload Images - Horizontal
    Private Sub btnUploadImage1H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage1.Click
        'Get Image path
        Dim fileChoose As OpenFileDialog = New OpenFileDialog

        ' Handles btnUploadImage1. Unlike the logo and picture handlers, the preview is refreshed
        ' only for sections "A" to "D". With any other section value nothing is stored, and
        ' pbUploadImage1 keeps its current image.
        With fileChoose
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2

            If .ShowDialog() = DialogResult.OK Then
                If xPresentSection = "A" Then
                    xUploadImage1 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "B" Then
                    xUploadImage1_2 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "C" Then
                    xUploadImage1_3 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "D" Then
                    xUploadImage1_4 = fileChoose.FileName.ToString()
                End If
                'Get Image Name
                Dim MyFile As FileInfo = New FileInfo(fileChoose.FileName)
                If xPresentSection = "A" Then
                    xUploadImage1n = MyFile.Name
                End If
                If xPresentSection = "B" Then
                    xUploadImage1n_2 = MyFile.Name
                End If
                If xPresentSection = "C" Then
                    xUploadImage1n_3 = MyFile.Name
                End If
                If xPresentSection = "D" Then
                    xUploadImage1n_4 = MyFile.Name
                End If
                ' Each section previews only its own path in the shared pbUploadImage1. Switching
                ' sections therefore does not reload the box here.
                If xPresentSection = "A" Then
                    AutosizeImage(xUploadImage1, pbUploadImage1)
                End If
                If xPresentSection = "B" Then
                    AutosizeImage(xUploadImage1_2, pbUploadImage1)
                End If
                If xPresentSection = "C" Then
                    AutosizeImage(xUploadImage1_3, pbUploadImage1)
                End If
                If xPresentSection = "D" Then
                    AutosizeImage(xUploadImage1_4, pbUploadImage1)
                End If

            End If
        End With
    End Sub
    ''' <summary>
    ''' Handles btnUploadImage2. Same steps as slot 1, using the xUploadImage2 variable set and
    ''' pbUploadImage2. It previews only for sections "A" to "D".
    ''' </summary>
    Private Sub btnUploadImage2H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage2.Click
        'Get Image path
        Dim fileChoose As OpenFileDialog = New OpenFileDialog

        With fileChoose
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2

            If .ShowDialog() = DialogResult.OK Then
                If xPresentSection = "A" Then
                    xUploadImage2 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "B" Then
                    xUploadImage2_2 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "C" Then
                    xUploadImage2_3 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "D" Then
                    xUploadImage2_4 = fileChoose.FileName.ToString()
                End If
                'Get Image Name
                Dim MyFile As FileInfo = New FileInfo(fileChoose.FileName)
                If xPresentSection = "A" Then
                    xUploadImage2n = MyFile.Name
                End If
                If xPresentSection = "B" Then
                    xUploadImage2n_2 = MyFile.Name
                End If
                If xPresentSection = "C" Then
                    xUploadImage2n_3 = MyFile.Name
                End If
                If xPresentSection = "D" Then
                    xUploadImage2n_4 = MyFile.Name
                End If
                ' A section outside "A" to "D" leaves pbUploadImage2 as it was.
                If xPresentSection = "A" Then
                    AutosizeImage(xUploadImage2, pbUploadImage2)
                End If
                If xPresentSection = "B" Then
                    AutosizeImage(xUploadImage2_2, pbUploadImage2)
                End If
                If xPresentSection = "C" Then
                    AutosizeImage(xUploadImage2_3, pbUploadImage2)
                End If
                If xPresentSection = "D" Then
                    AutosizeImage(xUploadImage2_4, pbUploadImage2)
                End If

            End If
        End With
    End Sub
    ''' <summary>
    ''' Handles btnUploadImage3. Same steps as slot 1, using the xUploadImage3 variables and
    ''' pbUploadImage3. Cancelling the dialog leaves every variable and the preview unchanged.
    ''' </summary>
    Private Sub btnUploadImage3H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage3.Click
        'Get Image path
        Dim fileChoose As OpenFileDialog = New OpenFileDialog

        With fileChoose
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2

            If .ShowDialog() = DialogResult.OK Then
                If xPresentSection = "A" Then
                    xUploadImage3 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "B" Then
                    xUploadImage3_2 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "C" Then
                    xUploadImage3_3 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "D" Then
                    xUploadImage3_4 = fileChoose.FileName.ToString()
                End If
                'Get Image Name
                Dim MyFile As FileInfo = New FileInfo(fileChoose.FileName)
                If xPresentSection = "A" Then
                    xUploadImage3n = MyFile.Name
                End If
                If xPresentSection = "B" Then
                    xUploadImage3n_2 = MyFile.Name
                End If
                If xPresentSection = "C" Then
                    xUploadImage3n_3 = MyFile.Name
                End If
                If xPresentSection = "D" Then
                    xUploadImage3n_4 = MyFile.Name
                End If
                ' Previews only the path stored for the current section, so the box shows the
                ' image just chosen.
                If xPresentSection = "A" Then
                    AutosizeImage(xUploadImage3, pbUploadImage3)
                End If
                If xPresentSection = "B" Then
                    AutosizeImage(xUploadImage3_2, pbUploadImage3)
                End If
                If xPresentSection = "C" Then
                    AutosizeImage(xUploadImage3_3, pbUploadImage3)
                End If
                If xPresentSection = "D" Then
                    AutosizeImage(xUploadImage3_4, pbUploadImage3)
                End If

            End If
        End With
    End Sub
    ''' <summary>
    ''' Handles btnUploadImage4. Same steps as slot 1, using the xUploadImage4 variables and
    ''' pbUploadImage4.
    ''' </summary>
    Private Sub btnUploadImage4H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage4.Click
        'Get Image path
        Dim fileChoose As OpenFileDialog = New OpenFileDialog

        With fileChoose
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2

            If .ShowDialog() = DialogResult.OK Then
                If xPresentSection = "A" Then
                    xUploadImage4 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "B" Then
                    xUploadImage4_2 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "C" Then
                    xUploadImage4_3 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "D" Then
                    xUploadImage4_4 = fileChoose.FileName.ToString()
                End If
                'Get Image Name
                Dim MyFile As FileInfo = New FileInfo(fileChoose.FileName)
                If xPresentSection = "A" Then
                    xUploadImage4n = MyFile.Name
                End If
                If xPresentSection = "B" Then
                    xUploadImage4n_2 = MyFile.Name
                End If
                If xPresentSection = "C" Then
                    xUploadImage4n_3 = MyFile.Name
                End If
                If xPresentSection = "D" Then
                    xUploadImage4n_4 = MyFile.Name
                End If
                ' A section outside "A" to "D" leaves pbUploadImage4 as it was.
                If xPresentSection = "A" Then
                    AutosizeImage(xUploadImage4, pbUploadImage4)
                End If
                If xPresentSection = "B" Then
                    AutosizeImage(xUploadImage4_2, pbUploadImage4)
                End If
                If xPresentSection = "C" Then
                    AutosizeImage(xUploadImage4_3, pbUploadImage4)
                End If
                If xPresentSection = "D" Then
                    AutosizeImage(xUploadImage4_4, pbUploadImage4)
                End If

            End If
        End With
    End Sub
    ''' <summary>
    ''' Handles btnUploadImage5. Same steps as slot 1, using the xUploadImage5 variables and
    ''' pbUploadImage5.
    ''' </summary>
    Private Sub btnUploadImage5H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage5.Click
        'Get Image path
        Dim fileChoose As OpenFileDialog = New OpenFileDialog

        With fileChoose
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2

            If .ShowDialog() = DialogResult.OK Then
                If xPresentSection = "A" Then
                    xUploadImage5 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "B" Then
                    xUploadImage5_2 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "C" Then
                    xUploadImage5_3 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "D" Then
                    xUploadImage5_4 = fileChoose.FileName.ToString()
                End If
                'Get Image Name
                Dim MyFile As FileInfo = New FileInfo(fileChoose.FileName)
                If xPresentSection = "A" Then
                    xUploadImage5n = MyFile.Name
                End If
                If xPresentSection = "B" Then
                    xUploadImage5n_2 = MyFile.Name
                End If
                If xPresentSection = "C" Then
                    xUploadImage5n_3 = MyFile.Name
                End If
                If xPresentSection = "D" Then
                    xUploadImage5n_4 = MyFile.Name
                End If
                ' Previews the path just stored for the current section, and nothing for other
                ' section values.
                If xPresentSection = "A" Then
                    AutosizeImage(xUploadImage5, pbUploadImage5)
                End If
                If xPresentSection = "B" Then
                    AutosizeImage(xUploadImage5_2, pbUploadImage5)
                End If
                If xPresentSection = "C" Then
                    AutosizeImage(xUploadImage5_3, pbUploadImage5)
                End If
                If xPresentSection = "D" Then
                    AutosizeImage(xUploadImage5_4, pbUploadImage5)
                End If

            End If
        End With
    End Sub
    ''' <summary>
    ''' Handles btnUploadImage6. Same steps as slot 1, using the xUploadImage6 variables and
    ''' pbUploadImage6. The chosen path is stored before the preview, so it is kept even if
    ''' AutosizeImage cannot load the image.
    ''' </summary>
    Private Sub btnUploadImage6H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadImage6.Click
        'Get Image path
        Dim fileChoose As OpenFileDialog = New OpenFileDialog

        With fileChoose
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|Bitmap Files (*)|*.bmp;*.gif;*.jpg;*.png;*.jpeg"
            .FilterIndex = 2

            If .ShowDialog() = DialogResult.OK Then
                If xPresentSection = "A" Then
                    xUploadImage6 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "B" Then
                    xUploadImage6_2 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "C" Then
                    xUploadImage6_3 = fileChoose.FileName.ToString()
                End If
                If xPresentSection = "D" Then
                    xUploadImage6_4 = fileChoose.FileName.ToString()
                End If
                'Get Image Name
                Dim MyFile As FileInfo = New FileInfo(fileChoose.FileName)
                If xPresentSection = "A" Then
                    xUploadImage6n = MyFile.Name
                End If
                If xPresentSection = "B" Then
                    xUploadImage6n_2 = MyFile.Name
                End If
                If xPresentSection = "C" Then
                    xUploadImage6n_3 = MyFile.Name
                End If
                If xPresentSection = "D" Then
                    xUploadImage6n_4 = MyFile.Name
                End If
                ' If the image fails to load, AutosizeImage logs the error and leaves
                ' pbUploadImage6 empty, but the stored path and name stay set.
                If xPresentSection = "A" Then
                    AutosizeImage(xUploadImage6, pbUploadImage6)
                End If
                If xPresentSection = "B" Then
                    AutosizeImage(xUploadImage6_2, pbUploadImage6)
                End If
                If xPresentSection = "C" Then
                    AutosizeImage(xUploadImage6_3, pbUploadImage6)
                End If
                If xPresentSection = "D" Then
                    AutosizeImage(xUploadImage6_4, pbUploadImage6)
                End If
            End If
        End With
    End Sub


#End Region

End Class
