' Previews one Flash template in the Shockwave Flash control, filled with fixed sample business
' data. On load it reads a Licensed flag from the Location table, then calls ShowFlash. ShowFlash
' looks up the template row whose RowID comes from the Templates form's label and builds the file
' path under the startup folder. It checks the file's real size against the size stored in the
' row, picks sample images from the template's file name, sets the movie's variables and plays it.
' Failures at each stage go to Main.UpdateStatusLog and are not rethrown.
Imports System.Data.SqlClient

''' <summary>
''' The class fields carry state from the Load handler into ShowFlash, so xRowID must be set before
''' ShowFlash runs.
''' </summary>
Public Class TemplateShowFlash

    ''' <summary>
    ''' Set from the Location query in Load; if that query fails it keeps False, and ShowFlash runs
    ''' either way.
    ''' </summary>
    Dim xLicensed As Boolean = False
    ''' <summary>
    ''' Converted from the Templates label text and concatenated into the template query in
    ''' ShowFlash.
    ''' </summary>
    Dim xRowID As Integer
    Dim xServiceType As String
    ''' <summary>
    ''' Starts as the bare file name from the row and is later rebuilt into a full path under
    ''' Manager\Flash.
    ''' </summary>
    Dim xTemplateName As String
    ''' <summary>
    ''' Keeps the bare file name, because the image selection matches on names and prefixes, not on
    ''' paths.
    ''' </summary>
    Dim xTemplateName2 As String
    ''' <summary>
    ''' Kept as text from the database and compared numerically with the file's real length.
    ''' </summary>
    Dim xListedFileSize As String
    Dim xFunctionName As String
    Dim xValue As String
    ''' <summary>
    ''' Root for every Flash, image and placeholder path built below.
    ''' </summary>
    Dim xMapPath As String = Application.StartupPath

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' A caller using ShowDialog sees Cancel.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub TemplateShowFlash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The label text is converted to Integer outside the Try, so a conversion failure here is
        ' not caught by the handler below.
        xRowID = Templates.lblTemplateRowID.Text.ToString()

        Try
            Dim sqlConnection1 As SqlConnection
            Dim myConnectionString As String
            myConnectionString = My.Settings.ixsaVexConnectionString
            sqlConnection1 = New SqlConnection(myConnectionString)

            Dim sqlDataAdapter1_iDC As SqlDataAdapter
            Dim daDriveForFolders As DataSet
            ' Always reads the row with LocationID '1'; if no row exists, Rows(0) throws and the
            ' catch logs it, leaving xLicensed False.
            Dim mySQL As String = "SELECT Licensed FROM Location WHERE LocationID = '1'"
            sqlDataAdapter1_iDC = New SqlDataAdapter(mySQL, sqlConnection1)

            daDriveForFolders = New DataSet()
            sqlDataAdapter1_iDC.Fill(daDriveForFolders, "daDriveForFolders")
            ' Item returns an Object converted to Boolean; a DBNull value raises a cast error that
            ' the catch handles.
            xLicensed = daDriveForFolders.Tables("daDriveForFolders").Rows(0).Item("Licensed")
        Catch ex As Exception
            xFunctionName = "TSF_Start"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Runs even when the license query failed, since xLicensed does not gate the preview.
        ShowFlash()

    End Sub

    Private Sub ShowFlash()

        Dim sqlConnection1 As SqlConnection
        Dim myConnectionString As String
        Dim sqlDataAdapter1 As SqlDataAdapter
        ' Declared outside the Try so the display block further down can read the same rows after
        ' this block ends.
        Dim daTemplateView As New DataSet()

        Try

            myConnectionString = My.Settings.ixsaVexConnectionString
            sqlConnection1 = New SqlConnection(myConnectionString)

            ' Only the first row of the result is ever used.
            Dim mySQL As String = "SELECT ServiceType, TemplateName, FileSize FROM Templates WHERE RowID = '" & xRowID & "'"
            sqlDataAdapter1 = New SqlDataAdapter(mySQL, sqlConnection1)

            sqlDataAdapter1.Fill(daTemplateView, "daTemplateView")
            Dim drCount1 As Integer = daTemplateView.Tables("daTemplateView").Rows.Count
            ' With no matching row the path below is longer than 3 characters, so the block at the
            ' size check still runs. It keeps this placeholder path and skips the listed size
            ' comparison.
            If drCount1 = 0 Then
                xTemplateName = xMapPath & "\Manager\Flash\NoImage.jpg"
            Else
                ' Each Item is converted to String in order, so a DBNull in a later column raises
                ' into the catch with the earlier fields already set.
                xServiceType = daTemplateView.Tables("daTemplateView").Rows(0).Item("ServiceType")
                xTemplateName = daTemplateView.Tables("daTemplateView").Rows(0).Item("TemplateName")
                xTemplateName2 = daTemplateView.Tables("daTemplateView").Rows(0).Item("TemplateName")
                ' A DBNull here leaves xTemplateName set, so the display block below still runs
                ' with xListedFileSize still Nothing.
                xListedFileSize = daTemplateView.Tables("daTemplateView").Rows(0).Item("FileSize")
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "TSF_ShowSample0"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


        ' If the query threw before any name was set, xTemplateName is Nothing, Len returns 0 and
        ' nothing is shown.
        If Len(xTemplateName) > 3 Then

            Try

                ' Example: TemplateName 3_Product_2001.swf becomes
                ' StartupPath\Manager\Flash\3_Product_2001.swf.
                If daTemplateView.Tables("daTemplateView").Rows.Count > 0 Then
                    xTemplateName = daTemplateView.Tables("daTemplateView").Rows(0).Item("TemplateName")
                    xTemplateName = xMapPath & "\Manager\Flash\" & xTemplateName
                End If
                ' Reading Length throws when the file is missing; the catch logs it as
                ' TSF_ShowSample, and the control is never touched.
                Dim xRealFileSize As Long = _
                My.Computer.FileSystem.GetFileInfo( _
                    xTemplateName _
                 ).Length
                ' The value goes to text and back into the Long, so it is unchanged.
                xRealFileSize = xRealFileSize.ToString
                ' The listed text is converted to a number for this comparison. Example: listed
                ' 10240 and file length 10240 are equal, so playback goes on; with 10241 the
                ' message shows and nothing plays. Non-numeric listed text raises a cast error
                ' that the catch handles. The row-count test skips the check for the placeholder
                ' image.
                If daTemplateView.Tables("daTemplateView").Rows.Count > 0 AndAlso xListedFileSize <> xRealFileSize Then
                    MessageBox.Show("Error displaying this Template")
                    Exit Sub
                Else
                    Console.WriteLine(xTemplateName & " - " & xRealFileSize)
                End If

                ' Every value sent to the movie is a fixed sample string; none comes from the
                ' database row.
                Dim xBusinessName = "Sample Business"
                Dim xLogo As String = ""
                Dim xWebsite As String = "www.sample-business.example"
                Dim xPhone As String = "888-555-0100"
                Dim xAddress1 As String = "123 Sample Street"
                Dim xAddress2 As String = ""
                Dim xCity As String = "Sampletown"
                Dim xState As String = "CA"
                Dim xZip As String = "00000"
                Dim xEmail = "info@sample-business.example"
                Dim xDescription1 = "Product Description 1"
                Dim xDescription2 = "Product Description 2"
                Dim xDescription3 = "Product Description 3"
                Dim xPageTitle As String = "Special Offer"
                Dim xItemDescriptions1 = "Item 1 Line 2"
                Dim xItemDescriptions2 = "Item 2 Line 2"
                Dim xItemDescriptions3 = "Item 3 Line 2"
                Dim xItemDescriptions4 = "Item 4 Line 2"
                Dim xItemDescriptions5 = "Item 5 Line 2"
                Dim xItemDescriptions6 = "Item 6 Line 2"
                Dim xItemDescriptions7 = "Item 7 Line 2"
                Dim xItemDescriptions8 = "Item 8 Line 2"
                Dim xItemDescriptions9 = "Item 9 Line 2"
                Dim xItemDescriptions10 = "Item 10 Line 2"
                Dim xPrice1 = "Item 1 Line 3"
                Dim xPrice2 = "Item 2 Line 3"
                Dim xPrice3 = "Item 3 Line 3"
                Dim xPrice4 = "Item 4 Line 3"
                Dim xPrice5 = "Item 5 Line 3"
                Dim xPrice6 = "Item 6 Line 3"
                Dim xPrice7 = "Item 7 Line 3"
                Dim xPrice8 = "Item 8 Line 3"
                Dim xPrice9 = "Item 9 Line 3"
                Dim xPrice10 = "Item 10 Line 3"
                Dim xProductName1 = "Item 1 Line 1"
                Dim xProductName2 = "Item 2 Line 1"
                Dim xProductName3 = "Item 3 Line 1"
                Dim xProductName4 = "Item 4 Line 1"
                Dim xProductName5 = "Item 5 Line 1"
                Dim xProductName6 = "Item 6 Line 1"
                Dim xProductName7 = "Item 7 Line 1"
                Dim xProductName8 = "Item 8 Line 1"
                Dim xProductName9 = "Item 9 Line 1"
                Dim xProductName10 = "Item 10 Line 1"
                ' Default for any name matched by none of the tests below.
                Dim xImage1 As String = xMapPath & "\Manager\Images\" & "Pic1A.jpg"
                Dim xImage2 As String = ""
                Dim xImage3 As String = ""
                Dim xImage4 As String = ""
                Dim xImage5 As String = ""
                Dim xImage6 As String = ""
                Dim xImage7 As String = ""
                Dim xImage8 As String = ""
                Dim xImage9 As String = ""
                Dim xImage10 As String = ""

                ' Only these ten exact names get Pic1A.jpg or Pic1B.jpg. Any other name keeps the
                ' Pic1A.jpg set above.
                If xTemplateName2 = "1_Product_1001_Generic_Blue_FU.swf" Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic1A.jpg"
                End If
                If xTemplateName2 = "1_Product_1002_Generic_Green_FU.swf" Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic1A.jpg"
                End If
                If xTemplateName2 = "1_Product_1003_Generic_Orange_FU.swf" Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic1A.jpg"
                End If
                If xTemplateName2 = "1_Product_1004_Generic_Red_FU.swf" Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic1A.jpg"
                End If
                If xTemplateName2 = "1_Product_1005_Generic_Yellow_FU.swf" Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic1A.jpg"
                End If
                If xTemplateName2 = "1_Product_1006_Generic_Blue_FU.swf" Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic1B.jpg"
                End If
                If xTemplateName2 = "1_Product_1007_Generic_Green_FU.swf" Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic1B.jpg"
                End If
                If xTemplateName2 = "1_Product_1008_Generic_Orange_FU.swf" Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic1B.jpg"
                End If
                If xTemplateName2 = "1_Product_1009_Generic_Purple_FU.swf" Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic1B.jpg"
                End If
                If xTemplateName2 = "1_Product_1010_Generic_Red_FU.swf" Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic1B.jpg"
                End If

                ' Compares the first ten characters of the bare name. Example: 2_Product_3001.swf
                ' gives Pic2A and Pic2B, and Image3 to Image10 stay empty. The prefixes differ, so
                ' at most one prefix block fires.
                If (Microsoft.VisualBasic.Left(xTemplateName2, 10) = "2_Product_") Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic2A.jpg"
                    xImage2 = xMapPath & "\Manager\Images\" & "Pic2B.jpg"
                End If

                If (Microsoft.VisualBasic.Left(xTemplateName2, 10) = "3_Product_") Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic3A.jpg"
                    xImage2 = xMapPath & "\Manager\Images\" & "Pic3B.jpg"
                    xImage3 = xMapPath & "\Manager\Images\" & "Pic3C.jpg"
                End If

                If (Microsoft.VisualBasic.Left(xTemplateName2, 10) = "4_Product_") Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic4A.jpg"
                    xImage2 = xMapPath & "\Manager\Images\" & "Pic4B.jpg"
                    xImage3 = xMapPath & "\Manager\Images\" & "Pic4C.jpg"
                    xImage4 = xMapPath & "\Manager\Images\" & "Pic4D.jpg"
                End If

                If (Microsoft.VisualBasic.Left(xTemplateName2, 10) = "5_Product_") Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic5A.jpg"
                    xImage2 = xMapPath & "\Manager\Images\" & "Pic5B.jpg"
                    xImage3 = xMapPath & "\Manager\Images\" & "Pic5C.jpg"
                    xImage4 = xMapPath & "\Manager\Images\" & "Pic5D.jpg"
                    xImage5 = xMapPath & "\Manager\Images\" & "Pic5E.jpg"
                End If

                ' This prefix fills six slots from the Pic10 image set, not a Pic6 set.
                If (Microsoft.VisualBasic.Left(xTemplateName2, 10) = "6_Product_") Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic10A.jpg"
                    xImage2 = xMapPath & "\Manager\Images\" & "Pic10B.jpg"
                    xImage3 = xMapPath & "\Manager\Images\" & "Pic10C.jpg"
                    xImage4 = xMapPath & "\Manager\Images\" & "Pic10D.jpg"
                    xImage5 = xMapPath & "\Manager\Images\" & "Pic10E.jpg"
                    xImage6 = xMapPath & "\Manager\Images\" & "Pic10F.jpg"
                End If

                If (Microsoft.VisualBasic.Left(xTemplateName2, 10) = "8_Product_") Then
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic8A.jpg"
                    xImage2 = xMapPath & "\Manager\Images\" & "Pic8B.jpg"
                    xImage3 = xMapPath & "\Manager\Images\" & "Pic8C.jpg"
                    xImage4 = xMapPath & "\Manager\Images\" & "Pic8D.jpg"
                    xImage5 = xMapPath & "\Manager\Images\" & "Pic8E.jpg"
                    xImage6 = xMapPath & "\Manager\Images\" & "Pic8F.jpg"
                    xImage7 = xMapPath & "\Manager\Images\" & "Pic8G.jpg"
                    xImage8 = xMapPath & "\Manager\Images\" & "Pic8H.jpg"
                End If

                ' A prefix with no block here, such as 7_ or 9_, keeps the defaults set above:
                ' Pic1A.jpg and empty strings for the rest.
                If (Microsoft.VisualBasic.Left(xTemplateName2, 10) = "10_Product") Then
                    ' The prefix is exactly ten characters, so a 10_Product_ name lands here and
                    ' matches none of the 1_Product_ exact names above.
                    xImage1 = xMapPath & "\Manager\Images\" & "Pic10A.jpg"
                    xImage2 = xMapPath & "\Manager\Images\" & "Pic10B.jpg"
                    xImage3 = xMapPath & "\Manager\Images\" & "Pic10C.jpg"
                    xImage4 = xMapPath & "\Manager\Images\" & "Pic10D.jpg"
                    xImage5 = xMapPath & "\Manager\Images\" & "Pic10E.jpg"
                    xImage6 = xMapPath & "\Manager\Images\" & "Pic10F.jpg"
                    xImage7 = xMapPath & "\Manager\Images\" & "Pic10G.jpg"
                    xImage8 = xMapPath & "\Manager\Images\" & "Pic10H.jpg"
                    xImage9 = xMapPath & "\Manager\Images\" & "Pic10I.jpg"
                    xImage10 = xMapPath & "\Manager\Images\" & "Pic10J.jpg"
                End If

                ' Launch the Flash file
                AxShockwaveFlash1.Stop()

                ' Set after Stop and before any SetVariable call, so every variable is set before
                ' playback starts.
                AxShockwaveFlash1.Movie = xTemplateName
                ' Each key is the variable name the movie reads, paired with the matching sample
                ' value.
                AxShockwaveFlash1.SetVariable("BusinessName", xBusinessName)
                AxShockwaveFlash1.SetVariable("Email", xEmail)
                AxShockwaveFlash1.SetVariable("Logo", xLogo)
                AxShockwaveFlash1.SetVariable("Address", xAddress1)
                ' Image and Image1 both receive xImage1.
                AxShockwaveFlash1.SetVariable("Image", xImage1)
                AxShockwaveFlash1.SetVariable("City", xCity)
                AxShockwaveFlash1.SetVariable("State", xState)
                AxShockwaveFlash1.SetVariable("Zip", xZip)
                AxShockwaveFlash1.SetVariable("Phone", xPhone)
                AxShockwaveFlash1.SetVariable("Website", xWebsite)
                AxShockwaveFlash1.SetVariable("Description1", xDescription1)
                AxShockwaveFlash1.SetVariable("Description2", xDescription2)
                AxShockwaveFlash1.SetVariable("Description3", xDescription3)
                AxShockwaveFlash1.SetVariable("PageTitle", xPageTitle)
                AxShockwaveFlash1.SetVariable("Desc1", xItemDescriptions1)
                AxShockwaveFlash1.SetVariable("Desc2", xItemDescriptions2)
                AxShockwaveFlash1.SetVariable("Desc3", xItemDescriptions3)
                AxShockwaveFlash1.SetVariable("Desc4", xItemDescriptions4)
                AxShockwaveFlash1.SetVariable("Desc5", xItemDescriptions5)
                AxShockwaveFlash1.SetVariable("Desc6", xItemDescriptions6)
                AxShockwaveFlash1.SetVariable("Desc7", xItemDescriptions7)
                AxShockwaveFlash1.SetVariable("Desc8", xItemDescriptions8)
                AxShockwaveFlash1.SetVariable("Desc9", xItemDescriptions9)
                AxShockwaveFlash1.SetVariable("Desc10", xItemDescriptions10)
                AxShockwaveFlash1.SetVariable("Price1", xPrice1)
                AxShockwaveFlash1.SetVariable("Price2", xPrice2)
                AxShockwaveFlash1.SetVariable("Price3", xPrice3)
                AxShockwaveFlash1.SetVariable("Price4", xPrice4)
                AxShockwaveFlash1.SetVariable("Price5", xPrice5)
                AxShockwaveFlash1.SetVariable("Price6", xPrice6)
                AxShockwaveFlash1.SetVariable("Price7", xPrice7)
                AxShockwaveFlash1.SetVariable("Price8", xPrice8)
                AxShockwaveFlash1.SetVariable("Price9", xPrice9)
                AxShockwaveFlash1.SetVariable("Price10", xPrice10)
                AxShockwaveFlash1.SetVariable("Product1", xProductName1)
                AxShockwaveFlash1.SetVariable("Product2", xProductName2)
                AxShockwaveFlash1.SetVariable("Product3", xProductName3)
                AxShockwaveFlash1.SetVariable("Product4", xProductName4)
                AxShockwaveFlash1.SetVariable("Product5", xProductName5)
                AxShockwaveFlash1.SetVariable("Product6", xProductName6)
                AxShockwaveFlash1.SetVariable("Product7", xProductName7)
                AxShockwaveFlash1.SetVariable("Product8", xProductName8)
                AxShockwaveFlash1.SetVariable("Product9", xProductName9)
                AxShockwaveFlash1.SetVariable("Product10", xProductName10)
                ' Unused slots are sent as empty strings, not skipped.
                AxShockwaveFlash1.SetVariable("Image1", xImage1)
                AxShockwaveFlash1.SetVariable("Image2", xImage2)
                AxShockwaveFlash1.SetVariable("Image3", xImage3)
                AxShockwaveFlash1.SetVariable("Image4", xImage4)
                AxShockwaveFlash1.SetVariable("Image5", xImage5)
                AxShockwaveFlash1.SetVariable("Image6", xImage6)
                AxShockwaveFlash1.SetVariable("Image7", xImage7)
                AxShockwaveFlash1.SetVariable("Image8", xImage8)
                AxShockwaveFlash1.SetVariable("Image9", xImage9)
                AxShockwaveFlash1.SetVariable("Image10", xImage10)

                ' Called only after all variables are set, so the movie starts with the sample
                ' values in place.
                AxShockwaveFlash1.Play()

            Catch ex As Exception
                ' Any failure from the file check through playback ends here, after the message
                ' goes to the console and the log.
                Console.WriteLine(ex.Message)
                xFunctionName = "TSF_ShowSample"
                xValue = "Error: " & ex.Message
                Main.UpdateStatusLog(xFunctionName, xValue)
            End Try
        End If
    End Sub

#Region "Functions"
    ' -------------------------------------------------------------------------------------------------
    ' Update Status Log
    ' -------------------------------------------------------------------------------------------------
    Sub UpdateStatusLog( _
    ByVal xFunctionName As String, _
    ByVal xValue As String)

        ' The parameters shadow the class fields of the same names, so this routine uses only what
        ' it is passed.
        Dim xDate As String
        Dim connection As SqlConnection
        Dim myConnectionString As String
        Dim updateCommand As SqlCommand
        Dim xQueryUpdateData As String

        Try

            ' Now is converted to text in the local format and passed to the insert as that text.
            xDate = Now
            myConnectionString = My.Settings.ixsaVexConnectionString
            connection = New SqlConnection(myConnectionString)

            ' Named parameters carry the values, so a quote inside an error message cannot break
            ' the statement.
            xQueryUpdateData = "INSERT INTO Logs (LogDateTime, FunctionName, Value) " _
                & "VALUES(@LogDateTime, @FunctionName, @Value)"

            Console.WriteLine(xQueryUpdateData)
            updateCommand = New SqlCommand(xQueryUpdateData)
            updateCommand.Parameters.AddWithValue("@LogDateTime", xDate)
            ' If() replaces a Nothing argument with an empty string, so the insert always gets a
            ' value.
            updateCommand.Parameters.AddWithValue("@FunctionName", If(xFunctionName, String.Empty))
            updateCommand.Parameters.AddWithValue("@Value", If(xValue, String.Empty))
            updateCommand.Connection = connection
            ' Opened outside the inner Try, so a failed open goes to the outer catch with no
            ' connection to close.
            connection.Open()
            Try
                updateCommand.ExecuteNonQuery()
            Finally
                ' Closes the connection whether or not the insert succeeded.
                updateCommand.Connection.Close()
            End Try

        Catch ex As Exception
            ' Errors are only written to the console and never rethrown, so a failed log write
            ' does not interrupt the caller.
            Console.WriteLine(ex.Message)
        End Try

    End Sub
#End Region

End Class
