' Downloads ad files from an FTP server into local folders for each campaign the database marks as
' not yet on the local drive, then flips that mark. FTPDownloadTemplate3 and FTPDownloadTemplate4
' handle the third and fourth ad slots and save into Manager\Flash under xMapPath. FTPDownloadLogo
' does the same for campaign logos, saving into Manager\Images. Each method loads the pending rows
' into a DataSet, walks them in CampaignID order and fetches each file through the shared Ftp1
' component; on success it writes "Yes" back so the row is not selected again. All three overwrite
' the same class-level fields (MaxRows, xCampaignID, FileToGet and the per-row values), so running
' two at once would mix their values.
Imports System.Data.SqlClient
Imports Dart.PowerTCP.Ftp

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-row values for slots 3 and 4, copied from the current DataSet row. A DBNull type or file
    ''' name becomes "", which then fails the length check, so no download is tried.
    ''' </summary>
    Dim xAdType3 As String
    Dim xAdType4 As String
    Dim xAdFileName3 As String
    Dim xAdFileName4 As String

    ''' <summary>
    ''' Holds the current row's local-drive flag. It is set to "Yes" after a successful download,
    ''' and that value is what gets written back to the Campaign row.
    ''' </summary>
    Dim xAdOnLocalDrive3 As String
    Dim xAdOnLocalDrive4 As String

    ''' <summary>
    ''' Remote path passed to Ftp1.Get, built from a folder prefix ("Flash/" or "Logos/") plus the
    ''' file name. It is reset to "" at the start of each row and overwritten before each extra
    ''' download.
    ''' </summary>
    Dim FileToGet As String

    ''' <summary>
    ''' Downloads the slot-3 file for campaigns whose AdType3 is Template, News, Weather or
    ''' Horoscope and whose AdOnLocalDrive3 is "No". News rows also pull two companion files, and
    ''' Horoscope rows pull one fixed file. A failed single download is logged and the loop moves
    ''' on; any other error stops the method and is logged under the tag FTPDownloadTemplate3-2.
    ''' </summary>
    Private Sub FTPDownloadTemplate3()
        Try
            Dim myCon As SqlConnection
            Dim myConnectionString As String
            myConnectionString = My.Settings.ixsaVexConnectionString
            myCon = New SqlConnection(myConnectionString)

            Dim myCmd As SqlCommand
            Dim sqlTemp As String

            Dim sqlSelect As String
            ' In SQL, AND binds tighter than OR, so this reads as four (flag AND type) pairs
            ' joined by OR. A row qualifies when AdOnLocalDrive3 is 'No' and AdType3 is one of the
            ' four listed types.
            sqlSelect = "SELECT CampaignID, AdOnLocalDrive3, AdType3, AdFileName3 FROM Campaign WHERE (AdOnLocalDrive3 = 'No') AND (AdType3 = 'Template') OR (AdOnLocalDrive3 = 'No') AND (AdType3 = N'News') OR (AdOnLocalDrive3 = 'No') AND (AdType3 = N'Weather') OR (AdOnLocalDrive3 = 'No') AND (AdType3 = N'Horoscope') ORDER BY CampaignID"

            Dim myAdapter As SqlDataAdapter
            myAdapter = New SqlDataAdapter(sqlSelect, myCon)

            Dim mySet As DataSet
            mySet = New DataSet()

            ' Fill opens and closes a closed connection by itself, so myCon is still closed
            ' afterwards and can be opened later for the update.
            myAdapter.Fill(mySet, "daFTPDownloadTemplate3")
            ' MaxRows is a field shared with the other download methods. With no pending rows, the
            ' method returns before touching the FTP component or the status label.
            MaxRows = mySet.Tables("daFTPDownloadTemplate3").Rows.Count
            If MaxRows = 0 Then Exit Sub

            Dim blnContinue As Boolean
            blnContinue = True

            Dim incRows As Integer
            incRows = 0
            ' The inner While visits each row once. blnContinue is cleared when incRows reaches
            ' MaxRows, so the outer Do makes a single pass.
            Do
                While (incRows < MaxRows)

                    Console.WriteLine("===FTPDownloadTemplate3==== incRows: " & incRows)
                    Console.WriteLine("MaxRows: " & MaxRows)

                    ' CampaignID and AdOnLocalDrive3 are read without a DBNull check. A null in
                    ' either column makes the assignment throw, which ends the method through the
                    ' outer Catch.
                    xCampaignID = mySet.Tables("daFTPDownloadTemplate3").Rows(incRows).Item("CampaignID")
                    xAdOnLocalDrive3 = mySet.Tables("daFTPDownloadTemplate3").Rows(incRows).Item("AdOnLocalDrive3")
                    If IsDBNull(mySet.Tables("daFTPDownloadTemplate3").Rows(incRows).Item("AdType3")) Then
                        xAdType3 = ""
                    Else
                        xAdType3 = mySet.Tables("daFTPDownloadTemplate3").Rows(incRows).Item("AdType3")
                    End If
                    If IsDBNull(mySet.Tables("daFTPDownloadTemplate3").Rows(incRows).Item("AdFileName3")) Then
                        xAdFileName3 = ""
                    Else
                        xAdFileName3 = mySet.Tables("daFTPDownloadTemplate3").Rows(incRows).Item("AdFileName3")
                    End If

                    StatusLabel.Text = "Downloading Template 3: " + xAdFileName3

                    Console.WriteLine("xAdFileName3: " + xAdFileName3)

                    'FTP Local Template to Campaigns

                    FileToGet = ""
                    ' A row whose flag is not "No" ends the whole method rather than skipping to
                    ' the next row. Any remaining rows wait for a later call.
                    If xAdOnLocalDrive3 = "No" Then
                        ' Names of four characters or fewer, including the "" used for DBNull,
                        ' skip every download for the row. The row still counts, and the loop
                        ' advances.
                        If Len(xAdFileName3) > 4 Then
                            ' VB evaluates And before Or, so this repeats the query's filter.
                            ' FileToGet gets the "Flash/" prefix only for the four listed types
                            ' and otherwise stays "".
                            If xAdType3 = "Template" And xAdOnLocalDrive3 = "No" Or xAdType3 = "News" And xAdOnLocalDrive3 = "No" Or xAdType3 = "Weather" And xAdOnLocalDrive3 = "No" Or xAdType3 = "Horoscope" And xAdOnLocalDrive3 = "No" Then
                                FileToGet = "Flash/" + xAdFileName3
                            End If
                            ' Server and credentials come from application settings. They are
                            ' assigned again before every Get because Ftp1 is closed at the end of
                            ' each row.
                            Ftp1.Server = My.Settings.FtpServer
                            Ftp1.Username = My.Settings.FtpUser
                            Ftp1.Password = My.Settings.FtpPassword

                            Console.WriteLine("Attempting to get file " + FileToGet)

                            Try
                                Dim f As FtpFile
                                ' The remote file is saved under the same name into Manager\Flash
                                ' below xMapPath. If Get throws, the flag stays "No" and the
                                ' update below is skipped, so the query returns the campaign again
                                ' on a later call.
                                f = Ftp1.Get(FileToGet, xMapPath + "\Manager\Flash\" + xAdFileName3)
                                xAdOnLocalDrive3 = "Yes"

                                xFunctionName = "Get Template 3"
                                xValue = "Done: " + xAdFileName3
                                UpdateStatusLog(xFunctionName, xValue)

                                myConnectionString = My.Settings.ixsaVexConnectionString

                                ' The parameterised update writes the new "Yes" flag for this
                                ' campaign only. The connection is opened just for this statement
                                ' and closed right after it.
                                sqlTemp = "UPDATE Campaign SET AdOnLocalDrive3 = @AdOnLocalDrive3 WHERE CampaignID = @CampaignID"
                                Console.WriteLine(sqlTemp)
                                myCmd = New SqlCommand(sqlTemp)
                                myCmd.Parameters.AddWithValue("@AdOnLocalDrive3", xAdOnLocalDrive3)
                                myCmd.Parameters.AddWithValue("@CampaignID", xCampaignID)

                                myCmd.Connection = myCon
                                myCon.Open()
                                myCmd.ExecuteNonQuery()
                                myCmd.Connection.Close()
                                myCon.Close()

                                Console.WriteLine("Successfully retrieved file " + f.RemoteFileName)
                                Console.WriteLine("incRows1: " & incRows)

                            Catch ex As Exception
                                ' A failed download or update is logged with the tag
                                ' FTPDownloadTemplate3-1 and does not stop the loop. The News and
                                ' Horoscope extras below are still attempted.
                                Console.WriteLine(ex.Message)

                                xFunctionName = "Error: FTPDownloadTemplate3-1"
                                xValue = "Exception: " + ex.Message
                                UpdateStatusLog(xFunctionName, xValue)

                            End Try

                            ' News templates come with two companion files whose names swap
                            ' "P.swf" for "H.swf" and "V.swf". For example, "Daily_P.swf" also
                            ' fetches "Daily_H.swf" and "Daily_V.swf". Replace changes every
                            ' occurrence, and a name without "P.swf" is simply fetched again
                            ' unchanged.
                            If xAdType3 = "News" Then

                                Dim NewString As String
                                NewString = xAdFileName3
                                NewString = Replace(NewString, "P.swf", "H.swf")
                                FileToGet = "Flash/" + NewString
                                Ftp1.Server = My.Settings.FtpServer
                                Ftp1.Username = My.Settings.FtpUser
                                Ftp1.Password = My.Settings.FtpPassword

                                Console.WriteLine("Attempting to get file " + FileToGet)

                                ' Failures of the companion downloads are only logged. They never
                                ' change AdOnLocalDrive3, so they are fetched again whenever the
                                ' row is retried.
                                Try
                                    Dim f As FtpFile
                                    f = Ftp1.Get(FileToGet, xMapPath + "\Manager\Flash\" + NewString)
                                Catch ex As Exception
                                    Console.WriteLine(ex.Message)

                                    xFunctionName = "Error: FTPDownloadTemplate-3-H"
                                    xValue = "Exception: " + ex.Message
                                    UpdateStatusLog(xFunctionName, xValue)
                                End Try


                                Dim NewString1 As String
                                NewString1 = xAdFileName3
                                NewString1 = Replace(NewString1, "P.swf", "V.swf")
                                FileToGet = "Flash/" + NewString1
                                Ftp1.Server = My.Settings.FtpServer
                                Ftp1.Username = My.Settings.FtpUser
                                Ftp1.Password = My.Settings.FtpPassword

                                Console.WriteLine("Attempting to get file " + FileToGet)

                                Try
                                    Dim f As FtpFile
                                    f = Ftp1.Get(FileToGet, xMapPath + "\Manager\Flash\" + NewString1)
                                Catch ex As Exception
                                    Console.WriteLine(ex.Message)

                                    xFunctionName = "Error: FTPDownloadTemplate-3-V"
                                    xValue = "Exception: " + ex.Message
                                    UpdateStatusLog(xFunctionName, xValue)
                                End Try
                            End If
                            ' Horoscope templates also need one fixed shared file, which is
                            ' downloaded under the same name for every Horoscope row.
                            If xAdType3 = "Horoscope" Then
                                FileToGet = "Flash/12_Product_1001_Astrology_Purple_FU.swf"
                                Ftp1.Server = My.Settings.FtpServer
                                Ftp1.Username = My.Settings.FtpUser
                                Ftp1.Password = My.Settings.FtpPassword

                                Console.WriteLine("Attempting to get file " + FileToGet)

                                Try
                                    Dim f As FtpFile
                                    f = Ftp1.Get(FileToGet, xMapPath + "\Manager\Flash\" + "12_Product_1001_Astrology_Purple_FU.swf")
                                Catch ex As Exception
                                    Console.WriteLine(ex.Message)

                                    xFunctionName = "Error: FTPDownloadTemplate-3-HR"
                                    xValue = "Exception: " + ex.Message
                                    UpdateStatusLog(xFunctionName, xValue)
                                End Try
                            End If
                        End If
                    Else
                        Exit Sub
                    End If

                    'End FTP Local Template to Campaigns

                    Ftp1.Close()

                    ' Moves to the next row. After the last row, blnContinue is cleared and the
                    ' While is left, which also ends the Do.
                    incRows = incRows + 1

                    If incRows = MaxRows Then
                        blnContinue = False
                        Exit While
                    End If

                End While
            Loop While blnContinue

        Catch ex As Exception
            ' Any exception outside the per-download Try blocks, such as a failed Fill or a bad
            ' cast while reading a row, abandons the remaining rows and is logged with the -2 tag.
            xFunctionName = "Error: FTPDownloadTemplate3-2"
            xValue = "Exception: " + ex.Message
            UpdateStatusLog(xFunctionName, xValue)

        End Try
    End Sub

    ''' <summary>
    ''' Repeats the steps of FTPDownloadTemplate3 on the slot-4 columns (AdType4, AdFileName4,
    ''' AdOnLocalDrive4), with its own "Template 4" status text and log tags.
    ''' </summary>
    Private Sub FTPDownloadTemplate4()
        Try
            Dim myCon As SqlConnection
            Dim myConnectionString As String
            myConnectionString = My.Settings.ixsaVexConnectionString
            myCon = New SqlConnection(myConnectionString)

            Dim myCmd As SqlCommand
            Dim sqlTemp As String

            Dim sqlSelect As String
            ' Reads the same way as the slot-3 query, with AND before OR: AdOnLocalDrive4 must be
            ' 'No' and AdType4 must be one of the four types.
            sqlSelect = "SELECT CampaignID, AdOnLocalDrive4, AdType4, AdFileName4 FROM Campaign WHERE (AdOnLocalDrive4 = 'No') AND (AdType4 = 'Template') OR (AdOnLocalDrive4 = 'No') AND (AdType4 = N'News') OR (AdOnLocalDrive4 = 'No') AND (AdType4 = N'Weather') OR (AdOnLocalDrive4 = 'No') AND (AdType4 = N'Horoscope') ORDER BY CampaignID"

            Dim myAdapter As SqlDataAdapter
            myAdapter = New SqlDataAdapter(sqlSelect, myCon)

            Dim mySet As DataSet
            mySet = New DataSet()

            myAdapter.Fill(mySet, "daFTPDownloadTemplate4")
            ' Overwrites the shared MaxRows with the slot-4 row count; zero rows return at once.
            MaxRows = mySet.Tables("daFTPDownloadTemplate4").Rows.Count
            If MaxRows = 0 Then Exit Sub

            Dim blnContinue As Boolean
            blnContinue = True

            Dim incRows As Integer
            incRows = 0
            Do
                While (incRows < MaxRows)

                    Console.WriteLine("===FTPDownloadTemplate4==== incRows: " & incRows)
                    Console.WriteLine("MaxRows: " & MaxRows)

                    ' As in slot 3, a DBNull CampaignID or flag throws here and is caught by the
                    ' outer handler with the FTPDownloadTemplate4-2 tag.
                    xCampaignID = mySet.Tables("daFTPDownloadTemplate4").Rows(incRows).Item("CampaignID")
                    xAdOnLocalDrive4 = mySet.Tables("daFTPDownloadTemplate4").Rows(incRows).Item("AdOnLocalDrive4")
                    If IsDBNull(mySet.Tables("daFTPDownloadTemplate4").Rows(incRows).Item("AdType4")) Then
                        xAdType4 = ""
                    Else
                        xAdType4 = mySet.Tables("daFTPDownloadTemplate4").Rows(incRows).Item("AdType4")
                    End If
                    If IsDBNull(mySet.Tables("daFTPDownloadTemplate4").Rows(incRows).Item("AdFileName4")) Then
                        xAdFileName4 = ""
                    Else
                        xAdFileName4 = mySet.Tables("daFTPDownloadTemplate4").Rows(incRows).Item("AdFileName4")
                    End If

                    StatusLabel.Text = "Downloading Template 4: " + xAdFileName4

                    Console.WriteLine("xAdFileName4: " + xAdFileName4)

                    'FTP Local Template to Campaigns

                    FileToGet = ""
                    ' A flag other than "No" returns from the method and leaves later rows for the
                    ' next call.
                    If xAdOnLocalDrive4 = "No" Then
                        ' Short or empty file names skip all slot-4 downloads for the row without
                        ' any log entry.
                        If Len(xAdFileName4) > 4 Then
                            If xAdType4 = "Template" And xAdOnLocalDrive4 = "No" Or xAdType4 = "News" And xAdOnLocalDrive4 = "No" Or xAdType4 = "Weather" And xAdOnLocalDrive4 = "No" Or xAdType4 = "Horoscope" And xAdOnLocalDrive4 = "No" Then
                                FileToGet = "Flash/" + xAdFileName4
                            End If
                            Ftp1.Server = My.Settings.FtpServer
                            Ftp1.Username = My.Settings.FtpUser
                            Ftp1.Password = My.Settings.FtpPassword

                            Console.WriteLine("Attempting to get file " + FileToGet)

                            Try
                                Dim f As FtpFile
                                ' On success, the slot-4 flag is marked "Yes" and written back. On
                                ' failure, the row stays pending and is selected again next time.
                                f = Ftp1.Get(FileToGet, xMapPath + "\Manager\Flash\" + xAdFileName4)
                                xAdOnLocalDrive4 = "Yes"

                                xFunctionName = "Get Template 4"
                                xValue = "Done: " + xAdFileName4
                                UpdateStatusLog(xFunctionName, xValue)

                                myConnectionString = My.Settings.ixsaVexConnectionString

                                ' Updates only AdOnLocalDrive4 for the current CampaignID, opening
                                ' myCon just for this statement.
                                sqlTemp = "UPDATE Campaign SET AdOnLocalDrive4 = @AdOnLocalDrive4 WHERE CampaignID = @CampaignID"
                                Console.WriteLine(sqlTemp)
                                myCmd = New SqlCommand(sqlTemp)
                                myCmd.Parameters.AddWithValue("@AdOnLocalDrive4", xAdOnLocalDrive4)
                                myCmd.Parameters.AddWithValue("@CampaignID", xCampaignID)

                                myCmd.Connection = myCon
                                myCon.Open()
                                myCmd.ExecuteNonQuery()
                                myCmd.Connection.Close()
                                myCon.Close()

                                Console.WriteLine("Successfully retrieved file " + f.RemoteFileName)
                                Console.WriteLine("incRows1: " & incRows)

                            Catch ex As Exception
                                Console.WriteLine(ex.Message)

                                ' A failed main download or update is logged here, and the
                                ' companion downloads below still run.
                                xFunctionName = "Error: FTPDownloadTemplate4-1"
                                xValue = "Exception: " + ex.Message
                                UpdateStatusLog(xFunctionName, xValue)

                            End Try

                            ' Fetches the same H and V companion files as slot 3. For example,
                            ' "Promo_P.swf" also fetches "Promo_H.swf" and "Promo_V.swf".
                            If xAdType4 = "News" Then

                                Dim NewString As String
                                NewString = xAdFileName4
                                NewString = Replace(NewString, "P.swf", "H.swf")
                                FileToGet = "Flash/" + NewString
                                Ftp1.Server = My.Settings.FtpServer
                                Ftp1.Username = My.Settings.FtpUser
                                Ftp1.Password = My.Settings.FtpPassword

                                Console.WriteLine("Attempting to get file " + FileToGet)

                                Try
                                    Dim f As FtpFile
                                    f = Ftp1.Get(FileToGet, xMapPath + "\Manager\Flash\" + NewString)
                                Catch ex As Exception
                                    Console.WriteLine(ex.Message)

                                    xFunctionName = "Error: FTPDownloadTemplate-4-H"
                                    xValue = "Exception: " + ex.Message
                                    UpdateStatusLog(xFunctionName, xValue)
                                End Try


                                Dim NewString1 As String
                                NewString1 = xAdFileName4
                                NewString1 = Replace(NewString1, "P.swf", "V.swf")
                                FileToGet = "Flash/" + NewString1
                                Ftp1.Server = My.Settings.FtpServer
                                Ftp1.Username = My.Settings.FtpUser
                                Ftp1.Password = My.Settings.FtpPassword

                                Console.WriteLine("Attempting to get file " + FileToGet)

                                Try
                                    Dim f As FtpFile
                                    f = Ftp1.Get(FileToGet, xMapPath + "\Manager\Flash\" + NewString1)
                                Catch ex As Exception
                                    Console.WriteLine(ex.Message)

                                    xFunctionName = "Error: FTPDownloadTemplate-4-V"
                                    xValue = "Exception: " + ex.Message
                                    UpdateStatusLog(xFunctionName, xValue)
                                End Try
                            End If
                            ' Horoscope rows fetch the same fixed shared file that slot 3 uses.
                            If xAdType4 = "Horoscope" Then
                                FileToGet = "Flash/12_Product_1001_Astrology_Purple_FU.swf"
                                Ftp1.Server = My.Settings.FtpServer
                                Ftp1.Username = My.Settings.FtpUser
                                Ftp1.Password = My.Settings.FtpPassword

                                Console.WriteLine("Attempting to get file " + FileToGet)

                                Try
                                    Dim f As FtpFile
                                    f = Ftp1.Get(FileToGet, xMapPath + "\Manager\Flash\" + "12_Product_1001_Astrology_Purple_FU.swf")
                                Catch ex As Exception
                                    Console.WriteLine(ex.Message)

                                    xFunctionName = "Error: FTPDownloadTemplate-4-HR"
                                    xValue = "Exception: " + ex.Message
                                    UpdateStatusLog(xFunctionName, xValue)
                                End Try
                            End If
                        End If
                    Else
                        Exit Sub
                    End If

                    'End FTP Local Template to Campaigns

                    Ftp1.Close()

                    ' Moves to the next row. Reaching MaxRows clears blnContinue, so the outer Do
                    ' does not repeat.
                    incRows = incRows + 1

                    If incRows = MaxRows Then
                        blnContinue = False
                        Exit While
                    End If

                End While
            Loop While blnContinue

        Catch ex As Exception
            ' Errors outside the per-file Try blocks end slot-4 processing for this call.
            xFunctionName = "Error: FTPDownloadTemplate4-2"
            xValue = "Exception: " + ex.Message
            UpdateStatusLog(xFunctionName, xValue)

        End Try
    End Sub

    ''' <summary>
    ''' Downloads logos for campaigns whose AdType is 'Template' and whose LogoAvailable is 'No'.
    ''' Each logo comes from the remote "Logos/" folder and is saved into Manager\Images under
    ''' xMapPath, and LogoAvailable is marked "Yes" on success. It uses the same single-pass row
    ''' loop, settings-based FTP login and two-level error tags as the template methods.
    ''' </summary>
    Private Sub FTPDownloadLogo()
        Try
            Dim myCon As SqlConnection
            Dim myConnectionString As String
            myConnectionString = My.Settings.ixsaVexConnectionString
            myCon = New SqlConnection(myConnectionString)

            Dim myCmd As SqlCommand
            Dim sqlTemp As String

            Dim sqlSelect As String
            ' SELECT * supplies the CampaignID, LogoAvailable, AdType and Logo columns that the
            ' loop reads by name. AdType here is the column without a slot number.
            sqlSelect = "SELECT * FROM Campaign WHERE LogoAvailable = 'No' AND AdType = 'Template' ORDER BY CampaignID"

            Dim myAdapter As SqlDataAdapter
            myAdapter = New SqlDataAdapter(sqlSelect, myCon)

            Dim mySet As DataSet
            mySet = New DataSet()

            myAdapter.Fill(mySet, "daFTPDownloadLogo")
            ' Shares MaxRows with the template methods; no pending logos means an immediate
            ' return.
            MaxRows = mySet.Tables("daFTPDownloadLogo").Rows.Count
            If MaxRows = 0 Then Exit Sub

            Dim blnContinue As Boolean
            blnContinue = True

            Dim incRows As Integer
            incRows = 0
            Do
                While (incRows < MaxRows)

                    Console.WriteLine("===FTPDownloadLogo==== incRows: " & incRows)
                    Console.WriteLine("MaxRows: " & MaxRows)

                    xCampaignID = mySet.Tables("daFTPDownloadLogo").Rows(incRows).Item("CampaignID")
                    ' xLogoAvailable, xAdType and xLogo are not declared in these methods and are
                    ' overwritten on each row. A DBNull LogoAvailable throws here and ends the
                    ' method.
                    xLogoAvailable = mySet.Tables("daFTPDownloadLogo").Rows(incRows).Item("LogoAvailable")
                    If IsDBNull(mySet.Tables("daFTPDownloadLogo").Rows(incRows).Item("AdType")) Then
                        xAdType = ""
                    Else
                        xAdType = mySet.Tables("daFTPDownloadLogo").Rows(incRows).Item("AdType")
                    End If
                    If IsDBNull(mySet.Tables("daFTPDownloadLogo").Rows(incRows).Item("Logo")) Then
                        xLogo = ""
                    Else
                        xLogo = mySet.Tables("daFTPDownloadLogo").Rows(incRows).Item("Logo")
                    End If

                    StatusLabel.Text = "Downloading Logo: " + xLogo

                    Console.WriteLine("xLogo: " + xLogo)

                    FileToGet = ""
                    ' Repeats the query filter. A row failing it ends the method instead of
                    ' skipping to the next row.
                    If xAdType = "Template" And xLogoAvailable = "No" Then
                        ' Logo names of four characters or fewer, including DBNull turned into "",
                        ' are skipped with no log entry.
                        If Len(xLogo) > 4 Then
                            FileToGet = "Logos/" + xLogo
                            Ftp1.Server = My.Settings.FtpServer
                            Ftp1.Username = My.Settings.FtpUser
                            Ftp1.Password = My.Settings.FtpPassword

                            Console.WriteLine("Attempting to get file " + FileToGet)

                            Try
                                Dim f As FtpFile

                                ' The logo is saved under its own name into Manager\Images. If
                                ' this throws, LogoAvailable stays "No" and the campaign is
                                ' retried on the next call.
                                f = Ftp1.Get(FileToGet, xMapPath + "\Manager\Images\" + xLogo)
                                xLogoAvailable = "Yes"

                                xFunctionName = "Get Logo"
                                xValue = "Done: " + xLogo
                                UpdateStatusLog(xFunctionName, xValue)

                                myConnectionString = My.Settings.ixsaVexConnectionString

                                ' Writes the "Yes" flag for this campaign only, through the same
                                ' open-execute-close pattern as the template updates.
                                sqlTemp = "UPDATE Campaign SET LogoAvailable = @LogoAvailable WHERE CampaignID = @CampaignID"
                                Console.WriteLine(sqlTemp)
                                myCmd = New SqlCommand(sqlTemp)
                                myCmd.Parameters.AddWithValue("@LogoAvailable", xLogoAvailable)
                                myCmd.Parameters.AddWithValue("@CampaignID", xCampaignID)

                                myCmd.Connection = myCon
                                myCon.Open()
                                myCmd.ExecuteNonQuery()
                                myCmd.Connection.Close()
                                myCon.Close()

                                Console.WriteLine("Successfully retrieved file " + f.RemoteFileName)
                                Console.WriteLine("incRows1: " & incRows)

                            Catch ex As Exception
                                Console.WriteLine(ex.Message)

                                ' A failed logo download or flag update is logged with the -1 tag,
                                ' and the loop continues with the next row.
                                xFunctionName = "Error: FTPDownloadLogo-1"
                                xValue = "Exception: " + ex.Message
                                UpdateStatusLog(xFunctionName, xValue)

                            End Try
                        End If
                    Else
                        Exit Sub
                    End If

                    'End FTP Templates to Campaigns

                    Ftp1.Close()

                    ' Advances to the next row. After the last row, blnContinue is cleared, ending
                    ' both loops.
                    incRows = incRows + 1

                    If incRows = MaxRows Then
                        blnContinue = False
                        Exit While
                    End If

                End While
            Loop While blnContinue

        Catch ex As Exception
            ' Any error outside the per-logo Try, such as a failed Fill, stops the remaining rows
            ' and is logged with the -2 tag.
            xFunctionName = "Error: FTPDownloadLogo-2"
            xValue = "Exception: " + ex.Message
            UpdateStatusLog(xFunctionName, xValue)

        End Try
    End Sub

End Class
