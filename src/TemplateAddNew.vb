' Installs template packages chosen by the user as a zip file, running as the finish step of a
' wizard form. The finish handler copies the zip into a temp folder under the application
' directory, extracts it, and reads a license line that is checked against the local Location row.
' It then makes sure the template category exists, reads one template per line of the package's
' data file, inserts each into the Templates table and copies its files into the Flash folder.
' State passes between these steps only through the class-level fields, so the steps must run in
' their written order. The temp folder is removed at the end of the finish handler and again
' whenever the form closes.
Imports System.Data.SqlClient

Public Class TemplateAddNew

    Dim xFunctionName, xValue As String
    ''' <summary>
    ''' Base directory for every path this form builds; the temp, Flash and package folders all hang
    ''' under its Manager subfolder.
    ''' </summary>
    Dim xMapPath As String = Application.StartupPath
    ''' <summary>
    ''' Held as Object but always assigned a string; it is concatenated into paths and passed to the
    ''' Directory methods, where it converts back to a string.
    ''' </summary>
    Dim xTempFolder As Object = xMapPath & "\Manager\Temp"
    Dim xZippedFile, xZippedFileName, xZippedFolder As String
    Dim xLicenseQuery, xTemplateLicense, xTemplateEmail, xFolioNumberFromTable, xEmailFromTable As String
    ''' <summary>
    ''' Gate for the category and data-file steps of the finish handler; it becomes True only when
    ''' the package license line matches the free marker or the local location's unique ID.
    ''' </summary>
    Dim xLicenseOK As Boolean = False
    Dim xPackageID, xTemplateCategory As String
    Dim xDescription As String = ""
    Dim xCategory As String = ""
    Dim xTemplateCategoryID As String = ""
    Dim xColor As String = ""
    Dim xDuration As String = ""
    Dim xFileSize As String = ""
    Dim xHeight As String = ""
    Dim xWidth As String = ""
    Dim xLogoHeight As String = ""
    Dim xLogoWidth As String = ""
    Dim xImageHeight As String = ""
    Dim xImageWidth As String = ""
    Dim xNewTemplate As String = ""
    Dim xNewTemplateName As String = ""
    Dim xNewTemplateSS As String = ""
    Dim xNewTemplateSSName As String = ""
    Dim xTemplateName As String = ""
    Dim xTemplateImage As String = ""
    ''' <summary>
    ''' Overwritten with an empty string at the start of every data-file line, so this initial value
    ''' is replaced before any insert reads it.
    ''' </summary>
    Dim xItems As String = "1"
    Dim TemplateUploaded As Boolean = False
    Dim TemplateSSUploaded As Boolean = False
    ''' <summary>
    ''' Set when at least one template row has been inserted and its files copied; the finish
    ''' message reports success on that alone, even if other lines failed.
    ''' </summary>
    Dim xTemplateSuccess As Boolean = False


    ' Code to validate all Controls in all Containers
    '
    ' INPUT:
    ' Control.ControlCollection ctls       -  ControlCollection type
    '                                    please pass just ME.Controls
    ' ErrorProvider ep                   -  normal ErrorProvider control
    '                                    to catch error messages.
    ' If any of the fields registers an error then this datatype gets
    ' conains the list of errors.

    Public Shared Function ValidateAllControls( _
   ByVal ctls As Control.ControlCollection, _
   ByVal ep As ErrorProvider) As String

        ' Runs in two passes. The first pass only moves focus across every eligible control,
        ' letting focus-driven validation set ErrorProvider messages. DoEvents then lets queued
        ' events finish before the second pass reads the messages.
        ValidateAllControls(ctls, ep, True)
        Application.DoEvents()
        Return ValidateAllControls(ctls, ep, False)

    End Function

    ''' <summary>
    ''' Walks the control tree depth first. Containers, meaning any control with children, are only
    ''' recursed into and are never checked themselves. Each leaf adds its ErrorProvider text
    ''' followed by a line feed, so two failing fields give "msgA\nmsgB\n".
    ''' </summary>
    Private Shared Function ValidateAllControls( _
        ByVal ctls As Control.ControlCollection, _
        ByVal ep As ErrorProvider, ByVal focusOnly As Boolean) As String

        Dim errMsg As String = String.Empty
        Dim errCtlMsg As String = String.Empty

        Dim ctl As Control

        For Each ctl In ctls

            ' Recurse into any child control, up until the leaf control
            If (Not (ctl.Controls) Is Nothing) AndAlso _
               (ctl.Controls.Count > 0) Then

                If focusOnly = True Then
                    ' In the focus pass the recursive result is ignored, because no messages are
                    ' collected then.
                    ValidateAllControls(ctl.Controls, ep, focusOnly)
                Else
                    errMsg &= ValidateAllControls(ctl.Controls, ep, focusOnly)
                End If

                ' Validate the control
            Else
                ' Any exception from Focus or GetError on one control is swallowed so that the
                ' rest of the tree is still visited.
                Try

                    ' Skip hidden and disabled controls and radio buttons
                    If ctl.Visible AndAlso ctl.Enabled AndAlso _
                       Not ctl.GetType Is GetType(RadioButton) Then

                        ' For focus setting purposes, casting exceptions will trap
                        ctl.Focus()

                        If focusOnly = False Then
                            ' Empty when the control has no error set, so only controls with a
                            ' message add to the result.
                            errCtlMsg = ep.GetError(ctl)

                            If errCtlMsg.Length > 0 Then
                                errMsg &= errCtlMsg & ControlChars.Lf
                            End If

                        End If

                    End If

                Catch
                End Try
            End If
        Next

        Return errMsg

    End Function

    Private Sub WizardAddTemplate_BackButtonClick(ByVal sender As KellermanSoftware.ThemedWizard.Wizard, ByVal args As KellermanSoftware.ThemedWizard.WizardClickEventArgs) Handles WizardAddTemplate.BackButtonClick


    End Sub

    Private Sub WizardAddTemplate_CancelButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardAddTemplate.CancelButtonClick

        ' Returns to the template list as an MDI child of the main window before this form closes.
        Templates.MdiParent = Main
        Templates.Show()
        Me.Close()

    End Sub

    Private Sub WizardAddTemplate_FinishButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardAddTemplate.FinishButtonClick
        'Copy .ZIP to Temp Folder
        Try
            ' The extension check ignores case, so "Pack.ZIP" and "pack.zip" both pass. The name
            ' must also be longer than 20 characters; for example "pack.zip" (8 characters) is
            ' rejected with an error and the handler stops.
            If (UCase(Microsoft.VisualBasic.Right(xZippedFileName, 4))) = ".ZIP" Then
                If Len(xZippedFileName) > 20 Then
                    If System.IO.Directory.Exists(xTempFolder) = False Then
                        System.IO.Directory.CreateDirectory(xTempFolder)
                        Console.WriteLine("TempFolder created")
                    End If
                    Dim strZippedFile As String = xZippedFile
                    Dim strZippedFileName As String = xMapPath & "\Manager\Temp\" & xZippedFileName
                    ' File.Copy with no overwrite flag throws if a file of that name is already in
                    ' the temp folder. The Catch below logs it and the handler carries on with the
                    ' extraction.
                    System.IO.File.Copy(strZippedFile, strZippedFileName)

                Else
                    MessageBox.Show("Error processing this file")
                    Exit Sub
                End If
            Else
                MessageBox.Show("Incorrect File Type")
                Exit Sub
            End If
        Catch ex As Exception
            xFunctionName = "TAN_ZipCopy"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        'Extract Zip to Temp Folder
        Try
            ' Create instance of class
            Dim theZip As EACompression.ZipArchive = New EACompression.ZipArchive("YOUR_EACOMPRESSION_LICENSE_KEY")
            ' Load the archive
            theZip.Load(xTempFolder & "\" & xZippedFileName)
            Dim files() As EACompression.ZipFile = theZip.Files
            Dim n As Integer
            n = files.Length
            ' extract all the files with the package password
            Dim Password As String = "YOUR_TEMPLATE_PACKAGE_PASSWORD"
            Dim bEnableOverwrite As Boolean = True

            ' Extracts everything into the temp folder itself. The later steps expect the archive
            ' to hold a folder named like the zip without its extension. Failures go only to the
            ' console, so a failed extraction shows up later as a missing LicenseFile.txt.
            theZip.ExtractAll(xTempFolder, Password)
        Catch ex As Exception
            Console.Write(ex.Message)
        End Try

        'Verify Zip Contents
        Try
            Dim reader As System.IO.StreamReader
            Dim xTemplateLicenseInfo As String
            ' Replace with CompareMethod.Text removes every ".zip" in any case; for example
            ' "SpringPromoTemplates.zip" gives the folder "SpringPromoTemplates".
            xZippedFolder = Replace(xZippedFileName, ".zip", "", 1, -1, CompareMethod.Text)
            Dim xLicenseFile As String = xTempFolder & "\" & xZippedFolder & "\LicenseFile.txt"

            ' If LicenseFile.txt is absent, the exception lands in the Catch below and xLicenseOK
            ' stays False. The category and data steps are then skipped, and the finish message
            ' reports an error.
            reader = New System.IO.StreamReader(xLicenseFile)
            xTemplateLicenseInfo = reader.ReadLine()

            Console.WriteLine(xTemplateLicenseInfo)
            xTemplateLicense = ""
            xTemplateEmail = ""
            xPackageID = ""
            xTemplateCategory = ""

            ' Only the first line is read. It must be longer than 15 characters and hold at least
            ' four pipe-separated fields: license, email, package ID and category. Fewer fields
            ' throws IndexOutOfRange and ends this step with xLicenseOK unset.
            If Len(xTemplateLicenseInfo) > 15 Then
                Dim xArray() As String = Nothing
                xArray = xTemplateLicenseInfo.Split("|"c)
                Dim xItemStr As String
                For Each xItemStr In xArray
                Next
                xTemplateLicense = xArray(0)
                xTemplateEmail = xArray(1)
                xPackageID = xArray(2)
                xTemplateCategory = xArray(3)
            End If
            Console.WriteLine("xTemplateLicense: " & xTemplateLicense)
            Console.WriteLine("xTemplateEmail: " & xTemplateEmail)
            Console.WriteLine("xPackageID: " & xPackageID)
            Console.WriteLine("xTemplateCategory: " & xTemplateCategory)

            'GET Location Info
            Dim strConn As String = My.Settings.ixsaVexConnectionString
            Dim myConn As New SqlConnection(strConn)
            ' Reads the row with LocationID '1' only. Its LocUniqueID is the value a package
            ' license must match unless the package is marked free.
            xLicenseQuery = "SELECT LocUniqueID, Email FROM Location WHERE LocationID = '1'"
            Dim daLocation As New SqlDataAdapter(xLicenseQuery, myConn)
            Dim dsLocation As New DataSet
            daLocation.Fill(dsLocation, "daLocation")
            Dim iRecordCount As Integer = dsLocation.Tables("daLocation").Rows.Count
            If iRecordCount = 0 Then
                Console.WriteLine("No Location Found")
                xFunctionName = "TAN_GetInfo"
                xValue = "No information found"
                Main.UpdateStatusLog(xFunctionName, xValue)
            Else
                ' DBNull columns become empty strings, so the comparison below never works on a
                ' null.
                If IsDBNull(dsLocation.Tables("daLocation").Rows(0)("LocUniqueID")) Then
                    xFolioNumberFromTable = ""
                Else
                    xFolioNumberFromTable = dsLocation.Tables("daLocation").Rows(0)("LocUniqueID")

                End If
                If IsDBNull(dsLocation.Tables("daLocation").Rows(0)("Email")) Then
                    xEmailFromTable = ""
                Else
                    xEmailFromTable = dsLocation.Tables("daLocation").Rows(0)("Email")
                End If
            End If
            ' A mismatch closes the reader and exits the whole handler before the cleanup at its
            ' end. The temp folder then stays until the form closes, when FormClosed deletes it.
            If xTemplateLicense = "FREETEMPLATE" Then
                xLicenseOK = True
            ElseIf xTemplateLicense = xFolioNumberFromTable Then
                xLicenseOK = True
            Else
                xLicenseOK = False
                reader.Close()
                MessageBox.Show("Invalid Template License")
                Exit Sub
            End If
            reader.Close()
            reader.Dispose()
        Catch ex As Exception
            Console.WriteLine("The file could not be read:")
            Console.WriteLine(ex.Message)
        End Try

        'Input New Template Category if needed, and Template, Template Storage Structure
        Dim xAddTemplateCategory As Boolean = False
        Dim xNewTemplateCategory As String
        If xLicenseOK = True Then
            Dim iRecCount As Integer


            Try

                Dim strConn1 As String = My.Settings.ixsaVexConnectionString
                Dim myConn1 As New SqlConnection(strConn1)
                ' Looks up the category ID by the name from the license line, with the name passed
                ' as a parameter. Only the first matching row is used if several share the name.
                xLicenseQuery = "SELECT TemplateCategoryID FROM TemplateCategory WHERE CategoryName = @CategoryName"
                Dim daTempCat As New SqlDataAdapter(xLicenseQuery, myConn1)
                daTempCat.SelectCommand.Parameters.AddWithValue("@CategoryName", xTemplateCategory)
                Dim dsTempCat As New DataSet
                daTempCat.Fill(dsTempCat, "daTempCatID")
                iRecCount = dsTempCat.Tables("daTempCatID").Rows.Count
                If iRecCount = 0 Then
                    Console.WriteLine("No Template Category Found")

                Else
                    If IsDBNull(dsTempCat.Tables("daTempCatID").Rows(0)("TemplateCategoryID")) Then
                        xTemplateCategoryID = ""
                    Else
                        xTemplateCategoryID = dsTempCat.Tables("daTempCatID").Rows(0)("TemplateCategoryID")
                    End If
                End If
            Catch ex As Exception
                xFunctionName = "TAN_TempCat"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try


            ' Also true when the lookup above threw before counting, because iRecCount keeps its
            ' default of zero; an insert is then attempted anyway.
            If iRecCount = 0 Then
                Try
                    xNewTemplateCategory = xTemplateCategory
                    Dim xBelongsTo As String = "Local"
                    Dim strConnAddTempCat As String = My.Settings.ixsaVexConnectionString
                    Dim sqlConnAddTempCat As New SqlConnection(strConnAddTempCat)
                    Dim sqlCmdAddTempCat As SqlCommand
                    ' New categories are always recorded as belonging to "Local".
                    Dim strSQLCmdAddTempCat As String = "INSERT INTO TemplateCategory (CategoryName, BelongsToLogin) VALUES(@CategoryName, @BelongsToLogin)"
                    Console.WriteLine(strSQLCmdAddTempCat)
                    sqlCmdAddTempCat = New SqlCommand(strSQLCmdAddTempCat)
                    sqlCmdAddTempCat.Parameters.AddWithValue("@CategoryName", xNewTemplateCategory)
                    sqlCmdAddTempCat.Parameters.AddWithValue("@BelongsToLogin", xBelongsTo)
                    sqlCmdAddTempCat.Connection = sqlConnAddTempCat
                    sqlConnAddTempCat.Open()
                    sqlCmdAddTempCat.ExecuteNonQuery()
                    sqlCmdAddTempCat.Connection.Close()
                    xAddTemplateCategory = True

                Catch ex As Exception
                    xFunctionName = "TAN_AddTempCat"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try

            End If
            ' After a successful insert the ID is read back by name, because the INSERT does not
            ' return the generated key.
            If xAddTemplateCategory = True Then
                Try

                    Dim strConnTempCatID As String = My.Settings.ixsaVexConnectionString
                    Dim myConnTempCatID As New SqlConnection(strConnTempCatID)
                    Dim xLicenseQueryTempCatID As String = "SELECT TemplateCategoryID FROM TemplateCategory WHERE CategoryName = @CategoryName"
                    Dim daTempCatID As New SqlDataAdapter(xLicenseQueryTempCatID, myConnTempCatID)
                    daTempCatID.SelectCommand.Parameters.AddWithValue("@CategoryName", xTemplateCategory)
                    Dim dsTempCatID As New DataSet
                    daTempCatID.Fill(dsTempCatID, "daTempCatID")
                    iRecCount = dsTempCatID.Tables("daTempCatID").Rows.Count
                    If iRecCount = 0 Then
                        Console.WriteLine("No Template Category Found")

                    Else
                        If IsDBNull(dsTempCatID.Tables("daTempCatID").Rows(0)("TemplateCategoryID")) Then
                            xTemplateCategoryID = ""
                        Else
                            xTemplateCategoryID = dsTempCatID.Tables("daTempCatID").Rows(0)("TemplateCategoryID")
                        End If
                    End If
                Catch ex As Exception
                    xFunctionName = "TAN_TempCat"
                    xValue = "Error: " & ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try


            End If
        End If

        'Open/Process txt File
        If xLicenseOK = True Then
            Try
                Dim reader As System.IO.StreamReader
                Dim xTemplateInfo As String
                xZippedFolder = Replace(xZippedFileName, ".zip", "", 1, -1, CompareMethod.Text)
                Dim xDataFile As String = xTempFolder & "\" & xZippedFolder & "\DataFile.txt"

                reader = New System.IO.StreamReader(xDataFile)

                ' Each pass resets every template field before parsing, so a short or blank line
                ' can never reuse values from the line before. The final ReadLine returns Nothing,
                ' which has length 0 and therefore inserts nothing before the loop ends.
                Do
                    xTemplateInfo = reader.ReadLine()
                    Console.WriteLine(xTemplateInfo)
                    xCategory = ""
                    xDescription = ""
                    xItems = ""
                    xTemplateName = ""
                    xTemplateImage = ""
                    xColor = ""
                    xDuration = ""
                    xFileSize = ""
                    xHeight = ""
                    xWidth = ""
                    xLogoHeight = ""
                    xLogoWidth = ""
                    xImageHeight = ""
                    xImageWidth = ""

                    ' A usable line holds at least 14 pipe-separated fields in the order assigned
                    ' below. A line over 15 characters with fewer fields throws, which ends the
                    ' whole loop through the outer Catch.
                    If Len(xTemplateInfo) > 15 Then
                        Dim xArray() As String = Nothing
                        xArray = xTemplateInfo.Split("|"c)
                        Dim xItemStr As String
                        For Each xItemStr In xArray
                        Next
                        xCategory = xArray(0)
                        xDescription = xArray(1)
                        xItems = xArray(2)
                        xTemplateName = xArray(3)
                        xTemplateImage = xArray(4)
                        xColor = xArray(5)
                        xDuration = xArray(6)
                        xFileSize = xArray(7)
                        xHeight = xArray(8)
                        xWidth = xArray(9)
                        xLogoHeight = xArray(10)
                        xLogoWidth = xArray(11)
                        xImageHeight = xArray(12)
                        xImageWidth = xArray(13)

                    End If
                    Console.WriteLine("xCategory: " & xCategory)
                    Console.WriteLine("xDescription: " & xDescription)
                    Console.WriteLine("xItems: " & xItems)
                    Console.WriteLine("xTemplateName: " & xTemplateName)
                    Console.WriteLine("xTemplateImage: " & xTemplateImage)
                    Console.WriteLine("xColor: " & xColor)
                    Console.WriteLine("xDuration: " & xDuration)
                    Console.WriteLine("xFileSize: " & xFileSize)
                    Console.WriteLine("xHeight: " & xHeight)
                    Console.WriteLine("xWidth: " & xWidth)
                    Console.WriteLine("xLogoHeight: " & xLogoHeight)
                    Console.WriteLine("xLogoWidth: " & xLogoWidth)
                    Console.WriteLine("xImageHeight: " & xImageHeight)
                    Console.WriteLine("xImageWidth: " & xImageWidth)
                    ' Lines with a category of two characters or fewer, or a template name of five
                    ' characters or fewer, are skipped quietly. "And" here evaluates both sides;
                    ' that is harmless because Len accepts empty strings.
                    If Len(xCategory) > 2 And Len(xTemplateName) > 5 Then
                        Try
                            Dim xFlashFolder As String = xMapPath & "\Manager\Flash"
                            Dim xPackageFolder As String = xTempFolder & "\" & xZippedFolder
                            ' Both file names from the data line must resolve inside the Flash
                            ' folder and inside the extracted package folder. A name such as
                            ' "..\x.swf" fails, and the row is logged as an error instead of being
                            ' inserted.
                            If Not IsInsideFolder(xFlashFolder, xFlashFolder & "\" & xTemplateName) OrElse _
                               Not IsInsideFolder(xFlashFolder, xFlashFolder & "\" & xTemplateImage) OrElse _
                               Not IsInsideFolder(xPackageFolder, xPackageFolder & "\" & xTemplateName) OrElse _
                               Not IsInsideFolder(xPackageFolder, xPackageFolder & "\" & xTemplateImage) Then
                                Throw New System.IO.IOException("Invalid template file name: " & xTemplateName)
                            End If
                            Dim strConnAddTemplate As String = My.Settings.ixsaVexConnectionString
                            Dim sqlConnAddTemplate As New SqlConnection(strConnAddTemplate)
                            Dim sqlCmdAddTemplate As SqlCommand
                            ' Type, owner and service type are fixed literals. Every row is also
                            ' marked active and licensed, and the category ID comes from the
                            ' lookup above, so all templates in one package share that ID.
                            Dim strSQLCmdAddTemplate As String = "INSERT INTO Templates (Type, BelongsToLogin, ServiceType, Category, TemplateCategoryID, Description, Items, TemplateName, TemplateImage, Color, Duration, FileSize, Height, Width, LogoHeight, LogoWidth, ImageHeight, ImageWidth, Active, Licensed) VALUES('Flash','Local','Pro',@Category,@TemplateCategoryID,@Description,@Items,@TemplateName,@TemplateImage,@Color,@Duration,@FileSize,@Height,@Width,@LogoHeight,@LogoWidth,@ImageHeight,@ImageWidth,'Y','True')"
                            Console.WriteLine(strSQLCmdAddTemplate)
                            sqlCmdAddTemplate = New SqlCommand(strSQLCmdAddTemplate)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@Category", xCategory)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@TemplateCategoryID", xTemplateCategoryID)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@Description", xDescription)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@Items", xItems)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@TemplateName", xTemplateName)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@TemplateImage", xTemplateImage)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@Color", xColor)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@Duration", xDuration)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@FileSize", xFileSize)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@Height", xHeight)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@Width", xWidth)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@LogoHeight", xLogoHeight)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@LogoWidth", xLogoWidth)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@ImageHeight", xImageHeight)
                            sqlCmdAddTemplate.Parameters.AddWithValue("@ImageWidth", xImageWidth)
                            sqlCmdAddTemplate.Connection = sqlConnAddTemplate
                            sqlConnAddTemplate.Open()
                            sqlCmdAddTemplate.ExecuteNonQuery()
                            ' The row is inserted before the files are copied, so a failed copy
                            ' leaves the database row in place and only logs the error.
                            sqlCmdAddTemplate.Connection.Close()

                            Dim xNewTemplate As String = xTempFolder & "\" & xZippedFolder & "\" & xTemplateName
                            Dim xNewTemplateName As String = xMapPath & "\Manager\Flash\" & xTemplateName
                            'NOTE: this can overwrite files
                            My.Computer.FileSystem.CopyFile(xNewTemplate, xNewTemplateName, True)

                            Dim xNewTemplateSS As String = xTempFolder & "\" & xZippedFolder & "\" & xTemplateImage
                            Dim xNewTemplateSSName As String = xMapPath & "\Manager\Flash\" & xTemplateImage
                            My.Computer.FileSystem.CopyFile(xNewTemplateSS, xNewTemplateSSName, True)

                            xFunctionName = "TAN_FinComplete"
                            xValue = "Added New Template: " & xDescription
                            Main.UpdateStatusLog(xFunctionName, xValue)
                            xTemplateSuccess = True
                        Catch ex As Exception
                            xFunctionName = "TAN_FinComplete"
                            xValue = "Error: " & ex.Message
                            Main.UpdateStatusLog(xFunctionName, xValue)
                        End Try
                    End If
                Loop Until xTemplateInfo Is Nothing
                reader.Close()
                reader.Dispose()
            Catch ex As Exception
                Console.WriteLine("The file could not be read:")
                Console.WriteLine(ex.Message)
            End Try
        End If

        'Provide FinishMessage
        DeleteTempFolder()
        If xTemplateSuccess = True Then
            MessageBox.Show("Templates successfully added")
        Else
            MessageBox.Show("Error installing Templates")
        End If
        Templates.MdiParent = Main
        Templates.Show()
        Me.Close()
        Exit Sub

    End Sub

    Private Sub WizardAddTemplate_HelpButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WizardAddTemplate.HelpButtonClick
        Try
            Help.ShowHelp(Me, "ixsaVexHelp.chm", "add_view_templates.htm")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub


    Private Sub WizardAddTemplate_NextButtonClick(ByVal sender As KellermanSoftware.ThemedWizard.Wizard, ByVal args As KellermanSoftware.ThemedWizard.WizardNextButtonClickEventArgs) Handles WizardAddTemplate.NextButtonClick

        ' If the next page is the access information and we just came from the first page, steer to the third page instead
        If (Me.WizardAddTemplate.CurrentPageIndex <> Me.WizAddZip.PageIndex) AndAlso (Me.WizardAddTemplate.CurrentPageIndex = Me.WizAddZip.PageIndex) Then
            args.Cancel = True
            Me.WizardAddTemplate.CurrentPageIndex = Me.WizFinish.PageIndex
        End If
    End Sub

    ''' <summary>
    ''' Writes one row to the Logs table. The timestamp is Now converted to a string in the current
    ''' culture's format. Null function names or values are stored as empty strings.
    ''' </summary>
    Public Sub UpdateStatusLog(ByVal xFunctionName As String, ByVal xValue As String)

        Try
            Dim xLogDate As String = Now()
            Dim strConnAddLog As String = My.Settings.ixsaVexConnectionString
            Dim sqlConnAddLog As New SqlConnection(strConnAddLog)
            Dim sqlCmdAddLog As SqlCommand
            Dim strSQLCmdAddLog As String = "INSERT INTO Logs (LogDateTime, FunctionName, Value) VALUES(@LogDateTime, @FunctionName, @Value)"
            Console.WriteLine(strSQLCmdAddLog)
            sqlCmdAddLog = New SqlCommand(strSQLCmdAddLog)
            sqlCmdAddLog.Parameters.AddWithValue("@LogDateTime", xLogDate)
            sqlCmdAddLog.Parameters.AddWithValue("@FunctionName", If(xFunctionName, ""))
            sqlCmdAddLog.Parameters.AddWithValue("@Value", If(xValue, ""))
            sqlCmdAddLog.Connection = sqlConnAddLog
            sqlConnAddLog.Open()
            ' The inner Finally closes the connection even when the insert fails. The outer Catch
            ' then only writes the message to the console, so logging never raises an error to the
            ' caller.
            Try
                sqlCmdAddLog.ExecuteNonQuery()
            Finally
                sqlCmdAddLog.Connection.Close()
            End Try
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Stores both the full path, which is the source of the later copy, and the bare file name,
    ''' which drives the temp-folder paths and the extension and length checks. Cancelling the
    ''' dialog leaves any earlier choice in place.
    ''' </summary>
    Private Sub btnAddZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddZip.Click

        'Obtain .ZIP file from user
        Dim fd As OpenFileDialog = New OpenFileDialog()
        With fd

            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "Zip File| *.zip"
            .FilterIndex = 2

            If (.ShowDialog = DialogResult.OK) Then
                xZippedFile = fd.FileName.ToString()
                Dim xFileInfo As New System.IO.FileInfo(fd.FileName)
                xZippedFileName = xFileInfo.Name
                lblFileName.Text = "Selected File: " & xZippedFileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' GetFullPath resolves ".." and "." before comparing, and the base is given exactly one
    ''' trailing separator so that a sibling such as "Flash2" does not match "Flash". For example,
    ''' base "C:\App\Manager\Flash" and path "C:\App\Manager\Flash\..\a.swf" resolve to
    ''' "C:\App\Manager\a.swf", which gives False. The comparison ignores case.
    ''' </summary>
    Private Shared Function IsInsideFolder(ByVal xBaseFolder As String, ByVal xPath As String) As Boolean
        Dim xBase As String = System.IO.Path.GetFullPath(xBaseFolder).TrimEnd(System.IO.Path.DirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
        Dim xFull As String = System.IO.Path.GetFullPath(xPath)
        Return xFull.StartsWith(xBase, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Deletes the temp folder with all its contents. The existence check makes a second call, from
    ''' FormClosed after the finish handler, a no-op.
    ''' </summary>
    Private Sub DeleteTempFolder()
        If System.IO.Directory.Exists(xTempFolder) = True Then
            Dim xDelete As String = xTempFolder
            System.IO.Directory.Delete(xTempFolder, True)
        End If
    End Sub

    ''' <summary>
    ''' Makes sure no extracted package files stay on disk when the form closes, including after the
    ''' early exits in the finish handler.
    ''' </summary>
    Private Sub TemplateAddNew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DeleteTempFolder()
    End Sub

End Class
