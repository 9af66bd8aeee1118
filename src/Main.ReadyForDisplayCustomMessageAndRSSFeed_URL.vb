' Background jobs of the main form that bring a local campaign database up to date, row by row,
' from SQL queries. The jobs download missing fourth audio files over FTP and mark them present.
' They promote campaigns whose assets are all present to ready for display in both Campaign and
' AdSpread. They switch on today's AdSpread rows for location 1 or 2, and they rebuild custom
' messages and news-channel data per location under a new batch number. The routines share
' class-level fields such as MaxRows, xCampaignID, xLocationID, xLocUniqueID, xHost, xFunctionName
' and xValue, each overwriting them as it goes. Errors are reported through UpdateStatusLog and
' not rethrown.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Management
Imports Microsoft.Win32
Imports WMPLib
Imports System.Threading
Imports System.Security.Principal
Imports ThemedWizard.Navigation
Imports Dart.PowerTCP.Ftp
Imports EACompression.FileCompressor
Imports EACompression.Utilities
Imports System.Drawing.Color
Imports System.Drawing.Rectangle

Partial Public Class Main
    Inherits Form

    '************************************************
    'DECLARE VARIABLES
    '************************************************

    Dim xHost As String
    ''' <summary>
    ''' Audio4Available value of the row being processed; it is set to "Yes" only after a successful
    ''' FTP get and then written back to that campaign.
    ''' </summary>
    Private xAudio4Available As String
    ''' <summary>
    ''' Audio4 file name of the row being processed, or "" when the column is NULL; it names both
    ''' the remote file under "Audio/" and the local copy.
    ''' </summary>
    Private xAudio4 As String
    ''' <summary>
    ''' Filled once per location by Get_CustomMessage_Data, which creates it before Fill (one per
    ''' thread, like condbixsaVex).
    ''' </summary>
    <ThreadStatic()> Shared dtCustomMessageDetails As DataTable

    '***********************************************
    'MAIN ROUTINES TO BE CALLED ON LOGIN OR TIMER
    '***********************************************

    Private Sub FTPDownloadAudio4()
        ' Fetches every Template campaign whose fourth audio is not yet available, pulls each file
        ' over FTP into the Manager\Audio folder under xMapPath, and flips Audio4Available to
        ' 'Yes' in the database for each file that arrives.
        Try
            'Declare variables for connecting to database
            Dim ConnectionString As String
            Dim Connection As SqlConnection
            Dim DataAdapter As SqlDataAdapter
            Dim DataSet As DataSet
            Dim SQL As String

            ConnectionString = My.Settings.ixsaVexConnectionString
            Connection = New SqlConnection(ConnectionString)
            ' Ordering by CampaignID fixes the download order; the filter already matches the test
            ' at the Else branch below, so every returned row passes that test.
            SQL = "SELECT * FROM Campaign WHERE Audio4Available = 'No' AND AdType4 = 'Template' ORDER BY CampaignID"
            DataAdapter = New SqlDataAdapter(SQL, Connection)
            DataSet = New DataSet
            DataAdapter.Fill(DataSet, "daFTPDownloadAudio4")
            MaxRows = DataSet.Tables("daFTPDownloadAudio4").Rows.Count
            ' With no pending rows the method ends here without touching Ftp1.
            If MaxRows = 0 Then
                Exit Try
            End If

            ' rowsScanned is cleared at the same moment the last row is passed, so control leaves
            ' the While through Exit While and the jump back to IncRowsLabel is not taken.
            Dim rowsScanned As Boolean = True
            Dim incRows As Integer = 0
IncRowsLabel:
            While (incRows < MaxRows)
                System.Console.WriteLine("===FTPDownloadAudio4==== incRows: " & incRows)
                System.Console.WriteLine("MaxRows: " & MaxRows)
                ' CampaignID is read without a DBNull check, so a NULL here throws and the outer
                ' Catch ends the whole scan.
                xCampaignID = DataSet.Tables("daFTPDownloadAudio4").Rows(incRows)("CampaignID")
                xAudio4Available = DataSet.Tables("daFTPDownloadAudio4").Rows(incRows)("Audio4Available")

                If IsDBNull(DataSet.Tables("daFTPDownloadAudio4").Rows(incRows)("AdType4")) Then
                    xAdType4 = ""
                Else
                    xAdType4 = DataSet.Tables("daFTPDownloadAudio4").Rows(incRows)("AdType4")
                End If

                If IsDBNull(DataSet.Tables("daFTPDownloadAudio4").Rows(incRows)("Audio4")) Then
                    xAudio4 = ""
                Else
                    xAudio4 = DataSet.Tables("daFTPDownloadAudio4").Rows(incRows)("Audio4")
                End If

                StatusLabel.Text = "Downloading Audio 4: " & xAudio4
                System.Console.WriteLine("xAudio4: " & xAudio4)

                FileToGet = ""
                ' A row failing this test leaves the method through Exit Try, skipping Ftp1.Close
                ' and all later rows.
                If xAdType4 = "Template" And xAudio4Available = "No" Then
                    ' A name of four characters or fewer, including "" from a NULL column, is
                    ' skipped; its row stays 'No' and is selected again on the next run.
                    If Len(xAudio4) > 4 Then
                        FileToGet = "Audio/" & xAudio4
                        ' Server and credentials are set before every get, because the connection
                        ' is closed again at the end of each row.
                        Ftp1.Server = My.Settings.AudioFtpServer
                        Ftp1.Username = My.Settings.AudioFtpUser
                        Ftp1.Password = My.Settings.AudioFtpPassword
                        System.Console.WriteLine("Attempting to get file " & FileToGet)
                        Try
                            ' The same file name is used on both sides: "Audio/" plus the name
                            ' remotely, and xMapPath & "\Manager\Audio\" plus the name locally.
                            Dim res As FtpFile = Ftp1.Get(FileToGet, xMapPath & "\Manager\Audio\" & xAudio4)
                            ' This line runs only when Get returns without throwing, so a failed
                            ' transfer never marks the campaign as available.
                            xAudio4Available = "Yes"
                            xFunctionName = "Get Audio 4"
                            xValue = "Done: " & xAudio4
                            UpdateStatusLog(xFunctionName, xValue)

                            ConnectionString = My.Settings.ixsaVexConnectionString
                            Dim SQLUpdate1 As String = "UPDATE Campaign SET Audio4Available = @Audio4Available WHERE CampaignID = @CampaignID"
                            Dim cmd1 As System.Data.SqlClient.SqlCommand
                            Console.WriteLine(SQLUpdate1)
                            cmd1 = New System.Data.SqlClient.SqlCommand(SQLUpdate1)
                            cmd1.Parameters.AddWithValue("@Audio4Available", xAudio4Available)
                            cmd1.Parameters.AddWithValue("@CampaignID", xCampaignID)
                            cmd1.Connection = Connection
                            ' The one SqlConnection from the select is opened and closed around
                            ' each update, so it can be reused for the next row.
                            Connection.Open()
                            cmd1.ExecuteNonQuery()
                            cmd1.Connection.Close()
                            Connection.Close()
                            System.Console.WriteLine("Successfully retrieved file " + res.RemoteFileName)
                            System.Console.WriteLine("incRows1: " & incRows)
                        Catch ex As Exception
                            System.Console.WriteLine(ex.Message)
                            xFunctionName = "Error: FTPDownloadAudio4-1"
                            xValue = "Exception: " & ex.Message
                            UpdateStatusLog(xFunctionName, xValue)
                        End Try
                    End If
                Else
                    Exit Try
                End If
                Ftp1.Close()

            incRows = incRows + 1
                If incRows = MaxRows Then
                    rowsScanned = False
                    Exit While
                End If
            End While
            If rowsScanned = True Then
                GoTo IncRowsLabel
            End If


        Catch ex As Exception
            ' Catches failures outside the per-file block, such as the select itself or a NULL
            ' CampaignID, and logs them under a separate function name.
            xFunctionName = "Error: FTPDownloadAudio4-2"
            xValue = "Exception: " & ex.Message
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Marks campaigns as ready for display once every asset flag is 'Yes'. Both the Campaign row
    ''' and all AdSpread rows with that CampaignID are set, and the timer stops when nothing is
    ''' pending.
    ''' </summary>
    Private Sub SetReadyForDisplay()
        'TO BE CALLED ON A TIMER
        Try

            Dim MainRun As Boolean = False

            'Declare variables for connecting to database
            Dim ConnectionString As String
            Dim Connection As SqlConnection
            Dim DataAdapter As SqlDataAdapter
            Dim DataSet As DataSet
            Dim SQL As String

            ConnectionString = My.Settings.ixsaVexConnectionString
            Connection = New SqlConnection(ConnectionString)
            ' Requiring ReadyForDisplay = 0 keeps campaigns already promoted out of the result, so
            ' each campaign is updated once; all 51 flag columns must be 'Yes' for a row to
            ' qualify.
            SQL = "SELECT CampaignID FROM Campaign WHERE AdOnLocalDrive = 'Yes' AND AdOnLocalDrive2 = 'Yes' AND LogoAvailable = 'Yes' AND Logo2Available = 'Yes' AND "
            SQL = SQL & "GraphicAvailable = 'Yes' AND Graphic2Available = 'Yes' AND Image1Available = 'Yes' AND Image2Available = 'Yes' AND Image3Available = 'Yes' AND "
            SQL = SQL & "Image4Available = 'Yes' AND Image5Available = 'Yes' AND Image6Available = 'Yes' AND Image7Available = 'Yes' AND Image8Available = 'Yes'"
            SQL = SQL & "AND Image9Available = 'Yes' AND Image10Available = 'Yes' AND Image2_1Available = 'Yes' AND Image2_2Available = 'Yes' AND "
            SQL = SQL & "Image2_3Available = 'Yes' AND Image2_4Available = 'Yes' AND Image2_5Available = 'Yes' AND Image2_6Available = 'Yes' AND "
            SQL = SQL & "Image2_7Available = 'Yes' AND Image2_8Available = 'Yes' AND Image2_9Available = 'Yes' AND Image2_10Available = 'Yes' AND "
            SQL = SQL & "Image3_1Available = 'Yes' AND Image3_2Available = 'Yes' AND Image3_3Available = 'Yes' AND Image3_4Available = 'Yes' AND Image3_5Available = 'Yes' AND "
            SQL = SQL & "Image3_6Available = 'Yes' AND Image3_7Available = 'Yes' AND Image3_8Available = 'Yes' AND Image3_9Available = 'Yes' AND Image3_10Available = 'Yes' AND "
            SQL = SQL & "Image4_1Available = 'Yes' AND Image4_2Available = 'Yes' AND Image4_3Available = 'Yes' AND Image4_4Available = 'Yes' AND Image4_5Available = 'Yes' AND "
            SQL = SQL & "Image4_6Available = 'Yes' AND Image4_7Available = 'Yes' AND Image4_8Available = 'Yes' AND Image4_9Available = 'Yes' AND Image4_10Available = 'Yes' AND "
            SQL = SQL & "Audio1Available = 'Yes' AND Audio2Available = 'Yes' AND Audio3Available = 'Yes' AND Audio4Available = 'Yes' AND ReadyForDisplay = 0"
            Console.WriteLine(SQL)
            DataAdapter = New SqlDataAdapter(SQL, Connection)
            DataSet = New DataSet
            DataAdapter.Fill(DataSet, "daReadyForDisplay")
            MaxRows = DataSet.Tables("daReadyForDisplay").Rows.Count
            If MaxRows = 0 Then
                ' When no campaign is pending, ReadyForDisplayTimer is switched off; this routine
                ' does not switch it back on.
                ReadyForDisplayTimer.Enabled = False
                Exit Try
            End If

            Dim rowsScanned As Boolean = True
            Dim incRows As Integer = 0
IncRowsLabel:
            While (incRows < MaxRows)
                System.Console.WriteLine("===Check ReadyForDisplay=== incRows: " & incRows)

                xCampaignID = DataSet.Tables("daReadyForDisplay").Rows(incRows)("CampaignID")
                ' MainRun goes in as a Boolean parameter, so True is stored as 1 in
                ' ReadyForDisplay.
                MainRun = True

                'Update Campaign table to ReadyForDisplay
                ConnectionString = My.Settings.ixsaVexConnectionString
                Dim SQLUpdate1 As String = "UPDATE Campaign SET ReadyForDisplay = @ReadyForDisplay WHERE CampaignID = @CampaignID"
                Console.WriteLine(SQLUpdate1)
                Dim cmd1 As System.Data.SqlClient.SqlCommand
                cmd1 = New System.Data.SqlClient.SqlCommand(SQLUpdate1)
                cmd1.Parameters.AddWithValue("@ReadyForDisplay", MainRun)
                cmd1.Parameters.AddWithValue("@CampaignID", xCampaignID)
                cmd1.Connection = Connection
                Connection.Open()
                cmd1.ExecuteNonQuery()
                cmd1.Connection.Close()
                Connection.Close()

                'Update AdSpread table to ReadyForDisplay
                SQLUpdate1 = "UPDATE AdSpread SET ReadyForDisplay = @ReadyForDisplay WHERE CampaignID = @CampaignID"
                ' The AdSpread update uses the same CampaignID, so every spread row of the
                ' campaign becomes ready together with the campaign row.
                Console.WriteLine(SQLUpdate1)
                cmd1 = New System.Data.SqlClient.SqlCommand(SQLUpdate1)
                cmd1.Parameters.AddWithValue("@ReadyForDisplay", MainRun)
                cmd1.Parameters.AddWithValue("@CampaignID", xCampaignID)
                cmd1.Connection = Connection
                Connection.Open()
                cmd1.ExecuteNonQuery()
                cmd1.Connection.Close()
                Connection.Close()


                incRows = incRows + 1
                System.Console.WriteLine("incRows2: " & incRows)
                If incRows = MaxRows Then
                    System.Console.WriteLine("Final incRows: " & incRows)
                    rowsScanned = False
                    Exit While
                End If
            End While
            If rowsScanned = True Then
                GoTo IncRowsLabel
            End If
            ' The DataSet is cleared and disposed only on the normal path; an exception skips
            ' straight to the Catch.
            DataSet.Clear()
            DataSet.Dispose()


        Catch ex As Exception
            xFunctionName = "Error: Main_SRFD"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try


    End Sub

    ''' <summary>
    ''' Switches on AdSpread rows of location 1 or 2 whose date range covers today, stamping them
    ''' with xLocUniqueID. It acts only when xLocUniqueID has 12 or 14 characters.
    ''' </summary>
    Private Sub SetStandaloneReadyForDisplay()
        'TO BE CALLED ON A TIMER
        Dim ConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim Connection As New SqlConnection(ConnectionString)
        Try

            ' Both bounds are today at midnight. For example, a row with StartDate on the 3rd and
            ' EndDate on the 10th matches on any day from the 3rd through the 10th, but only if
            ' the stored times allow midnight to fall inside.
            Dim Date1 As Date = Now.Date
            Dim Date2 As Date = Now.Date

            ' And binds tighter than Or, so this reads (ID 1 and length 12) or (ID 1 and length
            ' 14); for example, a 13-character xLocUniqueID updates nothing.
            If xLocationID = 1 And Len(xLocUniqueID) = 12 Or xLocationID = 1 And Len(xLocUniqueID) = 14 Then
                'Update AdSpread table to ReadyForDisplay
                Dim SQLUpdate1 As String = "UPDATE AdSpread SET ReadyForDisplay = 1, LocUniqueID = @LocUniqueID WHERE LocationID = 1 AND (StartDate <= @StartDate) AND (EndDate >= @EndDate)"
                Console.WriteLine(SQLUpdate1)
                Dim cmd1 As System.Data.SqlClient.SqlCommand
                cmd1 = New System.Data.SqlClient.SqlCommand(SQLUpdate1)
                cmd1.Parameters.AddWithValue("@LocUniqueID", xLocUniqueID)
                cmd1.Parameters.AddWithValue("@StartDate", Date1)
                cmd1.Parameters.AddWithValue("@EndDate", Date2)
                cmd1.Connection = Connection
                Connection.Open()
                cmd1.ExecuteNonQuery()
                cmd1.Connection.Close()
                Connection.Close()
            End If
            ' The same update as for location 1, restricted to LocationID = 2; the two blocks
            ' cannot both run, since xLocationID holds a single value.
            If xLocationID = 2 And Len(xLocUniqueID) = 12 Or xLocationID = 2 And Len(xLocUniqueID) = 14 Then
                Dim SQLUpdate1 As String = "UPDATE AdSpread SET ReadyForDisplay = 1, LocUniqueID = @LocUniqueID WHERE LocationID = 2 and (StartDate <= @StartDate) AND (EndDate >= @EndDate)"
                Console.WriteLine(SQLUpdate1)
                Dim cmd1 As System.Data.SqlClient.SqlCommand
                cmd1 = New System.Data.SqlClient.SqlCommand(SQLUpdate1)
                cmd1.Parameters.AddWithValue("@LocUniqueID", xLocUniqueID)
                cmd1.Parameters.AddWithValue("@StartDate", Date1)
                cmd1.Parameters.AddWithValue("@EndDate", Date2)
                cmd1.Connection = Connection
                Connection.Open()
                cmd1.ExecuteNonQuery()
                cmd1.Connection.Close()
                Connection.Close()
            End If
        Catch ex As Exception
            xFunctionName = "Error: Main_SSARFD"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the local CustomMessage table in three steps. It picks the next batch number,
    ''' inserts each location's active messages under that number, then deletes every row from other
    ''' batches. For example, if the newest row carries UpdateRef 7, new rows are tagged 8 and rows
    ''' tagged 7 or lower are removed.
    ''' </summary>
    Private Sub Get_CustomMessage()
        'TO BE CALLED ON A TIMER
        Dim xNewUpdateRef As Integer
        Try
            'Declare variables for connecting to database
            Dim UpdateRef As Integer
            Dim ConnectionString As String
            Dim Connection As SqlConnection
            Dim DataAdapter As SqlDataAdapter
            Dim DataSet As DataSet
            Dim SQL As String

            ConnectionString = My.Settings.ixsaVexConnectionString
            Connection = New SqlConnection(ConnectionString)
            ' The newest row by MessageID supplies the last batch number used.
            SQL = "SELECT TOP 1 UpdateRef FROM CustomMessage ORDER BY MessageID DESC"
            DataAdapter = New SqlDataAdapter(SQL, Connection)
            DataSet = New DataSet
            DataAdapter.Fill(DataSet, "daUpdateRef")
            MaxRows = DataSet.Tables("daUpdateRef").Rows.Count
            ' An empty table starts numbering at 1.
            If MaxRows = 0 Then
                UpdateRef = 0
                xNewUpdateRef = UpdateRef + 1
            Else
                ' A NULL UpdateRef throws on this conversion; the Catch logs it and xNewUpdateRef
                ' keeps its default of 0, which the later steps then use.
                UpdateRef = DataSet.Tables("daUpdateRef").Rows(0)("UpdateRef")
                xNewUpdateRef = UpdateRef + 1
            End If

            DataSet.Dispose()
            Connection.Close()

        Catch ex As Exception
            xFunctionName = "Error: Get_CustomMessage-1"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            'Declare variables for connecting to database
            Dim LocUniqueID As String
            Dim ConnectionString As String
            Dim Connection As SqlConnection
            Dim DataAdapter As SqlDataAdapter
            Dim DataSet As DataSet
            Dim SQL As String
            ' This local MaxRows hides the class-level field, which Get_CustomMessage_Data
            ' overwrites, so the loop bound stays the number of locations.
            Dim MaxRows As Integer

            'Get information to check for custom message
            ConnectionString = My.Settings.ixsaVexConnectionString
            Connection = New SqlConnection(ConnectionString)
            ' Only locations whose LocUniqueID is longer than nine characters are scanned.
            SQL = "SELECT LocationID, LocUniqueID, Host FROM Location WHERE Len(LocUniqueID) > 9"
            DataAdapter = New SqlDataAdapter(SQL, Connection)
            DataSet = New DataSet
            DataAdapter.Fill(DataSet, "daLocation")
            MaxRows = DataSet.Tables("daLocation").Rows.Count
            If MaxRows = 0 Then
                Exit Try
            End If

            Dim rowsScanned As Boolean = True
            Dim incRows As Integer = 0
IncRowsLabel:
            While (incRows < MaxRows)
                ' Host is read without a DBNull check; a NULL Host or LocationID throws and ends
                ' the scan of all remaining locations through the Catch below.
                xHost = DataSet.Tables("daLocation").Rows(incRows)("Host")
                xLocationID = DataSet.Tables("daLocation").Rows(incRows)("LocationID")
                If IsDBNull(DataSet.Tables("daLocation").Rows(incRows)("LocUniqueID")) Then
                    xLocUniqueID = ""
                Else
                    xLocUniqueID = DataSet.Tables("daLocation").Rows(incRows)("LocUniqueID")
                End If


                ' The class fields are passed by value and hidden by the callee's same-named
                ' parameters, so the callee works on this row's values.
                Get_CustomMessage_Data(xLocationID, xLocUniqueID, xHost, xNewUpdateRef)

                incRows = incRows + 1

                If incRows = MaxRows Then
                    rowsScanned = False
                    Exit While
                End If
            End While

            If rowsScanned = True Then
                GoTo IncRowsLabel
            End If

            DataSet.Clear()
            DataSet.Dispose()
            Connection.Close()

        Catch ex As Exception
            xFunctionName = "Error: Get_CustomMessage-2"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            'Remove old custom messages
            Dim ConnectionString As String
            ConnectionString = My.Settings.ixsaVexConnectionString
            Dim Connection As New SqlConnection(ConnectionString)

            ' Runs even if the scan above failed, so every row not written under xNewUpdateRef in
            ' this run is deleted, leaving only the current batch.
            Dim SQLUpate As String = "Delete FROM CustomMessage WHERE UpdateRef <> @UpdateRef"
            Console.WriteLine(SQLUpate)

            Dim cmd As System.Data.SqlClient.SqlCommand
            cmd = New System.Data.SqlClient.SqlCommand(SQLUpate)
            cmd.Parameters.AddWithValue("@UpdateRef", xNewUpdateRef)
            cmd.Connection = Connection
            Connection.Open()
            cmd.ExecuteNonQuery()
            cmd.Connection.Close()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "Error: Get_CustomMessage-5"
            xValue = "Error: " & ex.Message
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' For one location, reads the active messages for its Host and LocUniqueID from the custom
    ''' message service database into dtCustomMessageDetails. It copies each message with a title
    ''' into the local CustomMessage table under the caller's batch number. If the service has none,
    ''' it deletes that location's local rows instead.
    ''' </summary>
    Private Sub Get_CustomMessage_Data(ByVal xLocationID As Integer, ByVal xLocUniqueID As String, ByVal xHost As String, ByVal xNewUpdateRef As Integer)

        Try

            Dim BannerID As Integer
            Dim Message, Title, SQL As String

            StatusLabel.Text = "Updating Custom Message"

            ' Made anew on every call before Open, since the end of the fetch below closes and
            ' disposes it.
            condbixsaVex = New SqlConnection(My.Settings.CustomMessageServiceConnectionString)

            'Open Connection and Retrieve Data.
            condbixsaVex.Open()

            ' SqlClient binds by name: each AddWithValue name must match its marker in the query.
            SQL = "SELECT * FROM CustomMessage WHERE Host = @Host AND LocUniqueID = @LocUniqueID AND Active = 1"

            Console.WriteLine(SQL)
            ' The adapter and command builder are kept in class fields; the builder is attached
            ' but only Fill is used here.
            dadbixsaVex = New SqlDataAdapter(SQL, condbixsaVex)
            dadbixsaVex.SelectCommand.Parameters.AddWithValue("@Host", xHost)
            dadbixsaVex.SelectCommand.Parameters.AddWithValue("@LocUniqueID", xLocUniqueID)
            cbdbixsaVex = New SqlCommandBuilder(dadbixsaVex)

            ' A fresh table is created for each call, so rows from the previous location do not
            ' carry over.
            dtCustomMessageDetails = New DataTable
            dadbixsaVex.Fill(dtCustomMessageDetails)
            ' The service connection is closed before any local writes, which each use their own
            ' connection to the local database.
            condbixsaVex.Close()
            condbixsaVex.Dispose()

            MaxRows = dtCustomMessageDetails.Rows.Count
            System.Console.WriteLine(MaxRows)
            If MaxRows = 0 Then
                Try
                    Dim ConnectionString As String
                    ConnectionString = My.Settings.ixsaVexConnectionString
                    Dim Connection As New SqlConnection(ConnectionString)

                    ' The delete is keyed on LocationID and LocUniqueID, while the lookup above
                    ' used Host and LocUniqueID.
                    Dim SQLUpdate1 As String = "Delete FROM CustomMessage WHERE LocationID = @LocationID AND LocUniqueID = @LocUniqueID"
                    Console.WriteLine(SQLUpdate1)
                    Dim cmd1 As System.Data.SqlClient.SqlCommand
                    cmd1 = New System.Data.SqlClient.SqlCommand(SQLUpdate1)
                    cmd1.Parameters.AddWithValue("@LocationID", xLocationID)
                    cmd1.Parameters.AddWithValue("@LocUniqueID", xLocUniqueID)
                    cmd1.Connection = Connection
                    Connection.Open()
                    cmd1.ExecuteNonQuery()
                    cmd1.Connection.Close()
                    ' Leaving here skips the "Done" status entry, so an empty result is logged
                    ' only if the delete fails.
                    Exit Sub
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                    xFunctionName = "Error: Get_CustomMessage-3"
                    xValue = "Error: " & ex.Message
                    UpdateStatusLog(xFunctionName, xValue)
                    Exit Sub
                End Try
            End If

            Dim rowsScanned As Boolean = True
            Dim incRows As Integer = 0
IncRowsLabel:
            While (incRows < MaxRows)
                System.Console.WriteLine("========================== incRows: " & incRows)
                System.Console.WriteLine("MaxRows: " & MaxRows)

                ' BannerID is read without a DBNull check; a NULL throws, and the outer Catch
                ' drops this row and the rest for this location.
                BannerID = dtCustomMessageDetails.Rows(incRows)("BannerID")

                If IsDBNull(dtCustomMessageDetails.Rows(incRows)("Title")) Then
                    Title = ""
                Else
                    Title = dtCustomMessageDetails.Rows(incRows)("Title")
                End If

                If IsDBNull(dtCustomMessageDetails.Rows(incRows)("Message")) Then
                    Message = ""
                Else
                    Message = dtCustomMessageDetails.Rows(incRows)("Message")
                End If

                System.Console.WriteLine("Title: " & Title)

                ' A row with an empty or NULL title is skipped; the rows after it still go in.
                If Len(Title) < 1 Then
                    System.Console.WriteLine("Custom Message was not updated, due to insufficient information.")
                    GoTo NextMessageRow
                End If

                Dim ConnectionString As String
                ConnectionString = My.Settings.ixsaVexConnectionString
                ' A new local connection is made for each insert and closed right after it runs.
                Dim Connection As New SqlConnection(ConnectionString)

                Dim SQLInsert As String = "INSERT INTO CustomMessage (UpdateRef, BannerID, LocationID, LocUniqueID, Title, Message, Active) VALUES(" & _
                "@UpdateRef,@BannerID,@LocationID,@LocUniqueID,@Title,@Message,1)"
                Console.WriteLine(SQLInsert)
                Dim cmdInsert As System.Data.SqlClient.SqlCommand
                cmdInsert = New System.Data.SqlClient.SqlCommand(SQLInsert)
                ' Tagging with the caller's batch number is what keeps these rows from being
                ' removed by the cleanup delete in Get_CustomMessage.
                cmdInsert.Parameters.AddWithValue("@UpdateRef", xNewUpdateRef)
                cmdInsert.Parameters.AddWithValue("@BannerID", BannerID)
                cmdInsert.Parameters.AddWithValue("@LocationID", xLocationID)
                cmdInsert.Parameters.AddWithValue("@LocUniqueID", xLocUniqueID)
                cmdInsert.Parameters.AddWithValue("@Title", Title)
                cmdInsert.Parameters.AddWithValue("@Message", Message)
                cmdInsert.Connection = Connection
                Connection.Open()
                cmdInsert.ExecuteNonQuery()
                cmdInsert.Connection.Close()

NextMessageRow:
                ' Skipped rows jump here, so they still advance the index and the end test.
                incRows = incRows + 1
                System.Console.WriteLine("incRows2: " & incRows)

                If incRows = MaxRows Then
                    System.Console.WriteLine("Final incRows: " & incRows)
                    rowsScanned = False
                    Exit While
                End If
            End While
            If rowsScanned = True Then
                GoTo IncRowsLabel
            End If

            dtCustomMessageDetails.Clear()
            dtCustomMessageDetails.Dispose()
            xFunctionName = "Get Custom Message"
            ' MaxRows counts every fetched row, including those skipped for an empty title; for
            ' example, 3 fetched with 1 untitled logs "Done: 3 Items" while 2 rows are inserted.
            xValue = "Done: " & MaxRows & " Items"
            UpdateStatusLog(xFunctionName, xValue)
            System.Console.WriteLine("Rows scanned without error")
            System.Console.WriteLine("maxRows: " & MaxRows)

        Catch ex As Exception
            xFunctionName = "Error: Get_CustomMessage_Data-All"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Works out the next NewsChannel batch number, then hands each location with a LocUniqueID
    ''' longer than nine characters to Get_RSSFeed_URL_Data along with that number. Unlike
    ''' Get_CustomMessage, it deletes no old rows itself.
    ''' </summary>
    Private Sub Get_RSSFeed_URL()
        'Declare Variables

        Dim xNewUpdateRef As Integer

        Try
            'Declare variables for connecting to database
            Dim UpdateRef As Integer
            Dim ConnectionString As String
            Dim Connection As SqlConnection
            Dim DataAdapter As SqlDataAdapter
            Dim DataSet As DataSet
            Dim SQL As String

            ConnectionString = My.Settings.ixsaVexConnectionString
            Connection = New SqlConnection(ConnectionString)
            SQL = "SELECT TOP 1 UpdateRef FROM NewsChannel ORDER BY NewsChannelID DESC"
            DataAdapter = New SqlDataAdapter(SQL, Connection)
            DataSet = New DataSet
            DataAdapter.Fill(DataSet, "daUpdateRef")
            ' Numbering follows the newest NewsChannel row by NewsChannelID; an empty table gives
            ' batch 1.
            MaxRows = DataSet.Tables("daUpdateRef").Rows.Count
            If MaxRows = 0 Then
                UpdateRef = 0
                xNewUpdateRef = UpdateRef + 1
            Else
                ' A NULL UpdateRef counts as 0 here, so the next batch is 1 instead of the read
                ' failing.
                If IsDBNull(DataSet.Tables("daUpdateRef").Rows(0)("UpdateRef")) Then
                    UpdateRef = 0
                Else
                    UpdateRef = DataSet.Tables("daUpdateRef").Rows(0)("UpdateRef")
                End If
                xNewUpdateRef = UpdateRef + 1
            End If

            DataSet.Dispose()
            Connection.Close()

        Catch ex As Exception
            xFunctionName = "Error: Get_RSSFeed_URL-1"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

        Try
            'Declare variables for connecting to database
            Dim LocUniqueID As String
            Dim ConnectionString As String
            Dim Connection As SqlConnection
            Dim DataAdapter As SqlDataAdapter
            Dim DataSet As DataSet
            Dim SQL As String
            ' This local MaxRows keeps the loop bound fixed at the number of locations while the
            ' class-level MaxRows is written elsewhere.
            Dim MaxRows As Integer

            'Get location information to check for news feeds
            ConnectionString = My.Settings.ixsaVexConnectionString
            Connection = New SqlConnection(ConnectionString)
            SQL = "SELECT LocationID, LocUniqueID, Host FROM Location WHERE Len(LocUniqueID) > 9"
            DataAdapter = New SqlDataAdapter(SQL, Connection)
            DataSet = New DataSet
            DataAdapter.Fill(DataSet, "daLocation")
            MaxRows = DataSet.Tables("daLocation").Rows.Count
            If MaxRows = 0 Then
                Exit Try
            End If

            Dim rowsScanned As Boolean = True
            Dim incRows As Integer = 0
IncRowsLabel:
            While (incRows < MaxRows)
                ' As in Get_CustomMessage, a NULL Host or LocationID throws and ends the scan of
                ' the remaining locations.
                xHost = DataSet.Tables("daLocation").Rows(incRows)("Host")
                xLocationID = DataSet.Tables("daLocation").Rows(incRows)("LocationID")
                If IsDBNull(DataSet.Tables("daLocation").Rows(incRows)("LocUniqueID")) Then
                    xLocUniqueID = ""
                Else
                    xLocUniqueID = DataSet.Tables("daLocation").Rows(incRows)("LocUniqueID")
                End If

                ' Each location receives the same xNewUpdateRef, so all rows written in this run
                ' share one batch number.
                Get_RSSFeed_URL_Data(xLocationID, xLocUniqueID, xHost, xNewUpdateRef)

                incRows = incRows + 1

                If incRows = MaxRows Then
                    rowsScanned = False
                    Exit While
                End If
            End While

            If rowsScanned = True Then
                GoTo IncRowsLabel
            End If

            ' Cleanup runs only when the scan finishes without an exception.
            DataSet.Clear()
            DataSet.Dispose()
            Connection.Close()

        Catch ex As Exception
            xFunctionName = "Error: Get_RSSFeed_URL-2"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub


End Class
