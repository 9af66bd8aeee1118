' For seven image slots in the Campaign table (Image2_5 through Image2_10 and Image3_1), each
' Check_ method loads every campaign whose slot flag is 'No', works out a new 'Yes' or 'No' flag,
' and writes that flag back one row at a time. A slot becomes 'Yes' when its file name is empty or
' when the named file exists under xMapPath\Manager\Images. It stays 'No' when a named file is
' absent. All seven methods have the same shape and hold their working values in fields of Main,
' among them MaxRows, xCampaignID, xFileWithPath and the per-slot xImage fields, so two checks
' must not run at the same time. Any exception ends the method early and is passed to
' UpdateStatusLog.
Imports System
Imports System.Management
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports ThemedWizard.ProgressStatus
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Flash Grabber"

    ' Ads
    Dim xImage2_5 As String
    ''' <summary>
    ''' Each pair holds the file name and the 'Yes'/'No' flag of the row being processed for one
    ''' slot. Because these are form fields, they keep the values of the last row handled after a
    ''' check returns.
    ''' </summary>
    Dim xImage2_5Available As String
    Dim xImage2_6 As String
    Dim xImage2_6Available As String
    Dim xImage2_7 As String
    Dim xImage2_7Available As String
    Dim xImage2_8 As String
    Dim xImage2_8Available As String
    Dim xImage2_9 As String
    Dim xImage2_9Available As String
    Dim xImage2_10 As String
    Dim xImage2_10Available As String
    Dim xImage3_1 As String
    Dim xImage3_1Available As String

    ''' <summary>
    ''' Refreshes Image2_5Available for campaigns currently flagged 'No'. Rows already flagged 'Yes'
    ''' are never read, so this method can turn 'No' into 'Yes' but never turns 'Yes' back into
    ''' 'No'.
    ''' </summary>
    Private Sub Check_Image2_5Available()
        Try
            Dim connection As SqlConnection
            Dim adapter As SqlDataAdapter
            Dim ds As DataSet
            Dim SQL As String
            Dim xContinue As Boolean
            Dim incRows As Integer
            Dim strSQL As String

            Dim connetionString As String
            ' Fill opens the connection itself when it is closed and closes it again afterwards,
            ' so no explicit Open is needed before the SELECT.
            connetionString = My.Settings.ixsaVexConnectionString
            connection = New SqlConnection(connetionString)
            ' SELECT * returns CampaignID, the Image2_5 column and its flag, which are the three
            ' columns the loop reads.
            SQL = "SELECT * FROM Campaign WHERE Image2_5Available = 'No'"

            adapter = New SqlDataAdapter(SQL, connection)
            ds = New DataSet()
            adapter.Fill(ds, "daImage2_5Available")

            ' MaxRows is a shared field, so after this line it holds this query's row count,
            ' overwriting whatever an earlier check left there.
            MaxRows = ds.Tables("daImage2_5Available").Rows.Count

            ' With no flagged campaigns the method returns here and issues no UPDATE.
            If MaxRows = 0 Then
                Exit Sub
            End If

            xContinue = True
            incRows = 0
            ' Rows are visited by index. For MaxRows = 3 the loop handles rows 0, 1 and 2; after
            ' the third pass incRows is 3 and the loop stops.
            While incRows < MaxRows And xContinue = True
                Console.WriteLine("===Check Image2_5Available=== incRows: " & incRows)
                ' The ID goes into the shared field so that the UPDATE below targets the same
                ' campaign that was just read.
                xCampaignID = ds.Tables("daImage2_5Available").Rows(incRows)("CampaignID")
                ' The WHERE clause excludes NULL flags, so this plain assignment to a String never
                ' receives DBNull, which would throw.
                xImage2_5Available = ds.Tables("daImage2_5Available").Rows(incRows)("Image2_5Available")

                ' A NULL image column is treated like an empty file name, and the rule further
                ' down maps an empty name to 'Yes'.
                If IsDBNull(ds.Tables("daImage2_5Available").Rows(incRows)("Image2_5")) Then
                    xImage2_5 = ""
                Else
                    xImage2_5 = ds.Tables("daImage2_5Available").Rows(incRows)("Image2_5")
                End If

                ' Check if file has been manually uploaded

                If xImage2_5 <> "" And xImage2_5Available = "No" Then
                    ' Check if file is present
                    xFileWithPath = xMapPath & "\Manager\Images\" & xImage2_5
                    ' For example, with xMapPath "C:\Site" and an image value "ad.jpg", the path
                    ' tested is "C:\Site\Manager\Images\ad.jpg".
                    Console.WriteLine(xFileWithPath)
                    ' A present file sets 'Yes'. A missing file keeps 'No', so the same campaign
                    ' is selected again the next time this check runs.
                    If My.Computer.FileSystem.FileExists(xFileWithPath) = True Then
                        xImage2_5Available = "Yes"
                    Else
                        xImage2_5Available = "No"
                    End If
                End If

                ' An empty name means the slot has no file to wait for, so it is marked 'Yes'.
                ' This test comes after the file test, which only handles non-empty names, so the
                ' two tests never both apply to one row.
                If xImage2_5 = "" And xImage2_5Available = "No" Then
                    xImage2_5Available = "Yes"
                End If

                connetionString = My.Settings.ixsaVexConnectionString
                ' Values are passed as parameters, so file names and IDs from the row never become
                ' part of the SQL text. One UPDATE runs for every row, even when the flag stays
                ' 'No'.
                strSQL = "UPDATE Campaign SET Image2_5Available = @Available WHERE CampaignID = @CampaignID"
                Console.WriteLine(strSQL)
                Dim xcmd As New SqlCommand(strSQL)
                xcmd.Parameters.AddWithValue("@Available", xImage2_5Available)
                xcmd.Parameters.AddWithValue("@CampaignID", xCampaignID)
                xcmd.Connection = connection
                ' The connection Fill used is reopened for each row. The Finally closes it even
                ' when ExecuteNonQuery throws, before the outer Catch logs the error.
                connection.Open()
                Try
                    xcmd.ExecuteNonQuery()
                Finally
                    xcmd.Connection.Close()
                End Try

                connection.Close()

                incRows += 1
                Console.WriteLine("incRows2: " & incRows)
                If incRows = MaxRows Then
                    Console.WriteLine("Final incRows: " & incRows)
                    xContinue = False
                End If
            End While

            ' Runs only after every row has been written. It is skipped when MaxRows is 0 or when
            ' an exception leaves the loop.
            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' The log label reads Update_ rather than Check_, so searches of the status log must
            ' use that text. An exception on one row stops processing of all later rows in this
            ' run.
            xFunctionName = "Error: Update_Image2_5Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the Image2_5 procedure to the Image2_6 column and its Image2_6Available flag, with
    ''' the same Yes/No rules and the same one-UPDATE-per-row pattern.
    ''' </summary>
    Private Sub Check_Image2_6Available()
        Try
            Dim connection As SqlConnection
            Dim adapter As SqlDataAdapter
            Dim ds As DataSet
            Dim SQL As String
            Dim xContinue As Boolean
            Dim incRows As Integer
            Dim strSQL As String

            Dim connetionString As String
            connetionString = My.Settings.ixsaVexConnectionString
            connection = New SqlConnection(connetionString)
            SQL = "SELECT * FROM Campaign WHERE Image2_6Available = 'No'"

            adapter = New SqlDataAdapter(SQL, connection)
            ds = New DataSet()
            ' The table name passed to Fill is the key for every Rows lookup below. If it were
            ' changed in only one place, ds.Tables would return Nothing and the lookup would throw
            ' into the Catch.
            adapter.Fill(ds, "daImage2_6Available")

            MaxRows = ds.Tables("daImage2_6Available").Rows.Count

            If MaxRows = 0 Then
                Exit Sub
            End If

            xContinue = True
            incRows = 0
            While incRows < MaxRows And xContinue = True
                Console.WriteLine("===Check Image2_6Available=== incRows: " & incRows)
                xCampaignID = ds.Tables("daImage2_6Available").Rows(incRows)("CampaignID")
                xImage2_6Available = ds.Tables("daImage2_6Available").Rows(incRows)("Image2_6Available")

                ' For example, a row with Image2_6 NULL and flag 'No' gets xImage2_6 = "" and is
                ' written back as 'Yes' without any file lookup.
                If IsDBNull(ds.Tables("daImage2_6Available").Rows(incRows)("Image2_6")) Then
                    xImage2_6 = ""
                Else
                    xImage2_6 = ds.Tables("daImage2_6Available").Rows(incRows)("Image2_6")
                End If

                ' Check if file has been manually uploaded

                If xImage2_6 <> "" And xImage2_6Available = "No" Then
                    ' Check if file is present
                    xFileWithPath = xMapPath & "\Manager\Images\" & xImage2_6
                    Console.WriteLine(xFileWithPath)
                    If My.Computer.FileSystem.FileExists(xFileWithPath) = True Then
                        xImage2_6Available = "Yes"
                    Else
                        xImage2_6Available = "No"
                    End If
                End If

                If xImage2_6 = "" And xImage2_6Available = "No" Then
                    xImage2_6Available = "Yes"
                End If

                connetionString = My.Settings.ixsaVexConnectionString
                ' Each row makes its own round trip, so a run over N flagged campaigns issues one
                ' SELECT followed by N UPDATE statements.
                strSQL = "UPDATE Campaign SET Image2_6Available = @Available WHERE CampaignID = @CampaignID"
                Console.WriteLine(strSQL)
                Dim xcmd As New SqlCommand(strSQL)
                xcmd.Parameters.AddWithValue("@Available", xImage2_6Available)
                xcmd.Parameters.AddWithValue("@CampaignID", xCampaignID)
                xcmd.Connection = connection
                connection.Open()
                Try
                    xcmd.ExecuteNonQuery()
                Finally
                    xcmd.Connection.Close()
                End Try

                connection.Close()

                incRows += 1
                Console.WriteLine("incRows2: " & incRows)
                If incRows = MaxRows Then
                    Console.WriteLine("Final incRows: " & incRows)
                    xContinue = False
                End If
            End While

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' Only ex.Message is logged. The console line written at the top of each pass,
            ' carrying incRows, is what shows which row was being handled when the failure
            ' happened.
            xFunctionName = "Error: Update_Image2_6Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared procedure to Image2_7 and Image2_7Available, turning a 'No' flag into
    ''' 'Yes' once its file is on disk or when it has no file name.
    ''' </summary>
    Private Sub Check_Image2_7Available()
        Try
            Dim connection As SqlConnection
            Dim adapter As SqlDataAdapter
            Dim ds As DataSet
            Dim SQL As String
            Dim xContinue As Boolean
            Dim incRows As Integer
            Dim strSQL As String

            Dim connetionString As String
            connetionString = My.Settings.ixsaVexConnectionString
            connection = New SqlConnection(connetionString)
            ' A campaign whose Image2_7 file is still missing stays 'No' and is selected by this
            ' query on every later run until the file appears.
            SQL = "SELECT * FROM Campaign WHERE Image2_7Available = 'No'"

            adapter = New SqlDataAdapter(SQL, connection)
            ds = New DataSet()
            adapter.Fill(ds, "daImage2_7Available")

            MaxRows = ds.Tables("daImage2_7Available").Rows.Count

            If MaxRows = 0 Then
                Exit Sub
            End If

            xContinue = True
            incRows = 0
            While incRows < MaxRows And xContinue = True
                Console.WriteLine("===Check Image2_7Available=== incRows: " & incRows)
                xCampaignID = ds.Tables("daImage2_7Available").Rows(incRows)("CampaignID")
                xImage2_7Available = ds.Tables("daImage2_7Available").Rows(incRows)("Image2_7Available")

                If IsDBNull(ds.Tables("daImage2_7Available").Rows(incRows)("Image2_7")) Then
                    xImage2_7 = ""
                Else
                    xImage2_7 = ds.Tables("daImage2_7Available").Rows(incRows)("Image2_7")
                End If

                ' Check if file has been manually uploaded

                If xImage2_7 <> "" And xImage2_7Available = "No" Then
                    ' Check if file is present
                    xFileWithPath = xMapPath & "\Manager\Images\" & xImage2_7
                    Console.WriteLine(xFileWithPath)
                    If My.Computer.FileSystem.FileExists(xFileWithPath) = True Then
                        ' For example, Image2_7 = "promo.png" gives 'Yes' when that file is
                        ' present. The same name with no file gives 'No', and the UPDATE writes
                        ' back the unchanged value.
                        xImage2_7Available = "Yes"
                    Else
                        xImage2_7Available = "No"
                    End If
                End If

                If xImage2_7 = "" And xImage2_7Available = "No" Then
                    xImage2_7Available = "Yes"
                End If

                connetionString = My.Settings.ixsaVexConnectionString
                strSQL = "UPDATE Campaign SET Image2_7Available = @Available WHERE CampaignID = @CampaignID"
                Console.WriteLine(strSQL)
                Dim xcmd As New SqlCommand(strSQL)
                xcmd.Parameters.AddWithValue("@Available", xImage2_7Available)
                xcmd.Parameters.AddWithValue("@CampaignID", xCampaignID)
                xcmd.Connection = connection
                ' Opening inside the loop is possible because the previous pass, or Fill for the
                ' first row, left the connection closed. Opening an already open SqlConnection
                ' would throw.
                connection.Open()
                Try
                    xcmd.ExecuteNonQuery()
                Finally
                    xcmd.Connection.Close()
                End Try

                connection.Close()

                incRows += 1
                Console.WriteLine("incRows2: " & incRows)
                If incRows = MaxRows Then
                    Console.WriteLine("Final incRows: " & incRows)
                    xContinue = False
                End If
            End While

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' The label text identifies this slot in the status log. Keep it distinct from the
            ' other six checks so failures can be told apart.
            xFunctionName = "Error: Update_Image2_7Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared procedure to Image2_8 and Image2_8Available, reading every 'No' row,
    ''' testing the named file, and writing the resulting flag back by CampaignID.
    ''' </summary>
    Private Sub Check_Image2_8Available()
        Try
            Dim connection As SqlConnection
            Dim adapter As SqlDataAdapter
            Dim ds As DataSet
            Dim SQL As String
            Dim xContinue As Boolean
            Dim incRows As Integer
            Dim strSQL As String

            Dim connetionString As String
            connetionString = My.Settings.ixsaVexConnectionString
            connection = New SqlConnection(connetionString)
            SQL = "SELECT * FROM Campaign WHERE Image2_8Available = 'No'"

            adapter = New SqlDataAdapter(SQL, connection)
            ds = New DataSet()
            adapter.Fill(ds, "daImage2_8Available")

            ' This row count also bounds the loop below, so the index never goes past the last row
            ' the SELECT returned.
            MaxRows = ds.Tables("daImage2_8Available").Rows.Count

            If MaxRows = 0 Then
                Exit Sub
            End If

            xContinue = True
            incRows = 0
            While incRows < MaxRows And xContinue = True
                Console.WriteLine("===Check Image2_8Available=== incRows: " & incRows)
                xCampaignID = ds.Tables("daImage2_8Available").Rows(incRows)("CampaignID")
                ' The flag read here comes from a row selected on 'No', so the two tests below
                ' depend on whether Image2_8 is empty and whether its file exists.
                xImage2_8Available = ds.Tables("daImage2_8Available").Rows(incRows)("Image2_8Available")

                If IsDBNull(ds.Tables("daImage2_8Available").Rows(incRows)("Image2_8")) Then
                    xImage2_8 = ""
                Else
                    xImage2_8 = ds.Tables("daImage2_8Available").Rows(incRows)("Image2_8")
                End If

                ' Check if file has been manually uploaded

                If xImage2_8 <> "" And xImage2_8Available = "No" Then
                    ' Check if file is present
                    xFileWithPath = xMapPath & "\Manager\Images\" & xImage2_8
                    Console.WriteLine(xFileWithPath)
                    ' Only the file's presence is tested. Its size and contents are not inspected,
                    ' so an empty placeholder file still marks the slot 'Yes'.
                    If My.Computer.FileSystem.FileExists(xFileWithPath) = True Then
                        xImage2_8Available = "Yes"
                    Else
                        xImage2_8Available = "No"
                    End If
                End If

                If xImage2_8 = "" And xImage2_8Available = "No" Then
                    xImage2_8Available = "Yes"
                End If

                connetionString = My.Settings.ixsaVexConnectionString
                strSQL = "UPDATE Campaign SET Image2_8Available = @Available WHERE CampaignID = @CampaignID"
                Console.WriteLine(strSQL)
                Dim xcmd As New SqlCommand(strSQL)
                xcmd.Parameters.AddWithValue("@Available", xImage2_8Available)
                xcmd.Parameters.AddWithValue("@CampaignID", xCampaignID)
                xcmd.Connection = connection
                connection.Open()
                Try
                    xcmd.ExecuteNonQuery()
                Finally
                    xcmd.Connection.Close()
                End Try

                connection.Close()

                incRows += 1
                Console.WriteLine("incRows2: " & incRows)
                If incRows = MaxRows Then
                    Console.WriteLine("Final incRows: " & incRows)
                    xContinue = False
                End If
            End While

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' Execution reaches this line from any failure in the method, including the Fill, a
            ' row value that cannot convert to String, or an UPDATE error.
            xFunctionName = "Error: Update_Image2_8Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared procedure to Image2_9 and Image2_9Available, using the same image folder
    ''' under xMapPath and the same Yes/No rules as the other slots.
    ''' </summary>
    Private Sub Check_Image2_9Available()
        Try
            Dim connection As SqlConnection
            Dim adapter As SqlDataAdapter
            Dim ds As DataSet
            Dim SQL As String
            Dim xContinue As Boolean
            Dim incRows As Integer
            Dim strSQL As String

            Dim connetionString As String
            connetionString = My.Settings.ixsaVexConnectionString
            connection = New SqlConnection(connetionString)
            SQL = "SELECT * FROM Campaign WHERE Image2_9Available = 'No'"

            adapter = New SqlDataAdapter(SQL, connection)
            ds = New DataSet()
            adapter.Fill(ds, "daImage2_9Available")

            MaxRows = ds.Tables("daImage2_9Available").Rows.Count

            If MaxRows = 0 Then
                Exit Sub
            End If

            xContinue = True
            incRows = 0
            While incRows < MaxRows And xContinue = True
                Console.WriteLine("===Check Image2_9Available=== incRows: " & incRows)
                xCampaignID = ds.Tables("daImage2_9Available").Rows(incRows)("CampaignID")
                ' The string "No" compared below is case-sensitive in this VB code, so the stored
                ' flag must be exactly "No" for those tests to change it.
                xImage2_9Available = ds.Tables("daImage2_9Available").Rows(incRows)("Image2_9Available")

                If IsDBNull(ds.Tables("daImage2_9Available").Rows(incRows)("Image2_9")) Then
                    xImage2_9 = ""
                Else
                    xImage2_9 = ds.Tables("daImage2_9Available").Rows(incRows)("Image2_9")
                End If

                ' Check if file has been manually uploaded

                If xImage2_9 <> "" And xImage2_9Available = "No" Then
                    ' Check if file is present
                    xFileWithPath = xMapPath & "\Manager\Images\" & xImage2_9
                    Console.WriteLine(xFileWithPath)
                    If My.Computer.FileSystem.FileExists(xFileWithPath) = True Then
                        xImage2_9Available = "Yes"
                    Else
                        xImage2_9Available = "No"
                    End If
                End If

                ' For example, Image2_9 = "" with flag 'No' takes this branch and is stored as
                ' 'Yes'. A non-empty name never reaches it, because its flag is decided by the
                ' file test.
                If xImage2_9 = "" And xImage2_9Available = "No" Then
                    xImage2_9Available = "Yes"
                End If

                connetionString = My.Settings.ixsaVexConnectionString
                strSQL = "UPDATE Campaign SET Image2_9Available = @Available WHERE CampaignID = @CampaignID"
                Console.WriteLine(strSQL)
                Dim xcmd As New SqlCommand(strSQL)
                xcmd.Parameters.AddWithValue("@Available", xImage2_9Available)
                xcmd.Parameters.AddWithValue("@CampaignID", xCampaignID)
                xcmd.Connection = connection
                connection.Open()
                Try
                    xcmd.ExecuteNonQuery()
                Finally
                    xcmd.Connection.Close()
                End Try

                ' The connection is already closed by the inner Finally at this point, so this
                ' call leaves it closed for the next pass or for the end of the method.
                connection.Close()

                incRows += 1
                Console.WriteLine("incRows2: " & incRows)
                If incRows = MaxRows Then
                    Console.WriteLine("Final incRows: " & incRows)
                    xContinue = False
                End If
            End While

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' After logging, the method returns normally, so the caller cannot tell from the call
            ' alone that rows were left unprocessed.
            xFunctionName = "Error: Update_Image2_9Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared procedure to Image2_10 and Image2_10Available. It follows the same order
    ''' of steps: select flagged rows, decide each flag, update each row, then release the DataSet.
    ''' </summary>
    Private Sub Check_Image2_10Available()
        Try
            Dim connection As SqlConnection
            Dim adapter As SqlDataAdapter
            Dim ds As DataSet
            Dim SQL As String
            Dim xContinue As Boolean
            Dim incRows As Integer
            Dim strSQL As String

            Dim connetionString As String
            connetionString = My.Settings.ixsaVexConnectionString
            connection = New SqlConnection(connetionString)
            SQL = "SELECT * FROM Campaign WHERE Image2_10Available = 'No'"

            adapter = New SqlDataAdapter(SQL, connection)
            ds = New DataSet()
            adapter.Fill(ds, "daImage2_10Available")

            ' For example, if three campaigns have Image2_10Available = 'No', MaxRows becomes 3
            ' and exactly three UPDATEs run unless one of them fails.
            MaxRows = ds.Tables("daImage2_10Available").Rows.Count

            If MaxRows = 0 Then
                Exit Sub
            End If

            xContinue = True
            incRows = 0
            While incRows < MaxRows And xContinue = True
                Console.WriteLine("===Check Image2_10Available=== incRows: " & incRows)
                xCampaignID = ds.Tables("daImage2_10Available").Rows(incRows)("CampaignID")
                xImage2_10Available = ds.Tables("daImage2_10Available").Rows(incRows)("Image2_10Available")

                If IsDBNull(ds.Tables("daImage2_10Available").Rows(incRows)("Image2_10")) Then
                    xImage2_10 = ""
                Else
                    xImage2_10 = ds.Tables("daImage2_10Available").Rows(incRows)("Image2_10")
                End If

                ' Check if file has been manually uploaded

                If xImage2_10 <> "" And xImage2_10Available = "No" Then
                    ' Check if file is present
                    xFileWithPath = xMapPath & "\Manager\Images\" & xImage2_10
                    Console.WriteLine(xFileWithPath)
                    ' xFileWithPath is a shared field. After this method it holds the last path
                    ' tested, which may belong to a different slot once another check has run.
                    If My.Computer.FileSystem.FileExists(xFileWithPath) = True Then
                        xImage2_10Available = "Yes"
                    Else
                        xImage2_10Available = "No"
                    End If
                End If

                If xImage2_10 = "" And xImage2_10Available = "No" Then
                    xImage2_10Available = "Yes"
                End If

                connetionString = My.Settings.ixsaVexConnectionString
                ' Only the flag column changes. The image file name stored in Image2_10 is never
                ' written back by this method.
                strSQL = "UPDATE Campaign SET Image2_10Available = @Available WHERE CampaignID = @CampaignID"
                Console.WriteLine(strSQL)
                Dim xcmd As New SqlCommand(strSQL)
                xcmd.Parameters.AddWithValue("@Available", xImage2_10Available)
                xcmd.Parameters.AddWithValue("@CampaignID", xCampaignID)
                xcmd.Connection = connection
                connection.Open()
                Try
                    xcmd.ExecuteNonQuery()
                Finally
                    xcmd.Connection.Close()
                End Try

                connection.Close()

                incRows += 1
                Console.WriteLine("incRows2: " & incRows)
                If incRows = MaxRows Then
                    Console.WriteLine("Final incRows: " & incRows)
                    xContinue = False
                End If
            End While

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' Like the other checks, this logs the failure and swallows the exception, so a later
            ' check can still run after this one fails.
            xFunctionName = "Error: Update_Image2_10Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared procedure to Image3_1 and Image3_1Available, the only slot of the seven
    ''' outside the 2_x group, with identical rules.
    ''' </summary>
    Private Sub Check_Image3_1Available()
        Try
            Dim connection As SqlConnection
            Dim adapter As SqlDataAdapter
            Dim ds As DataSet
            Dim SQL As String
            Dim xContinue As Boolean
            Dim incRows As Integer
            Dim strSQL As String

            Dim connetionString As String
            connetionString = My.Settings.ixsaVexConnectionString
            connection = New SqlConnection(connetionString)
            SQL = "SELECT * FROM Campaign WHERE Image3_1Available = 'No'"

            adapter = New SqlDataAdapter(SQL, connection)
            ds = New DataSet()
            ' The DataSet holds a snapshot taken before the loop starts. Changes made to Campaign
            ' by others during the loop are not seen until the next run.
            adapter.Fill(ds, "daImage3_1Available")

            MaxRows = ds.Tables("daImage3_1Available").Rows.Count

            If MaxRows = 0 Then
                Exit Sub
            End If

            xContinue = True
            incRows = 0
            While incRows < MaxRows And xContinue = True
                Console.WriteLine("===Check Image3_1Available=== incRows: " & incRows)
                xCampaignID = ds.Tables("daImage3_1Available").Rows(incRows)("CampaignID")
                xImage3_1Available = ds.Tables("daImage3_1Available").Rows(incRows)("Image3_1Available")

                If IsDBNull(ds.Tables("daImage3_1Available").Rows(incRows)("Image3_1")) Then
                    xImage3_1 = ""
                Else
                    ' The value is converted to String on assignment, so a non-text Image3_1
                    ' column would be turned into its string form before it is used as a file
                    ' name.
                    xImage3_1 = ds.Tables("daImage3_1Available").Rows(incRows)("Image3_1")
                End If

                ' Check if file has been manually uploaded

                If xImage3_1 <> "" And xImage3_1Available = "No" Then
                    ' Check if file is present
                    xFileWithPath = xMapPath & "\Manager\Images\" & xImage3_1
                    Console.WriteLine(xFileWithPath)
                    If My.Computer.FileSystem.FileExists(xFileWithPath) = True Then
                        ' For example, with "ad3.gif" present under Manager\Images, the flag
                        ' becomes 'Yes' and this campaign drops out of the next run's SELECT.
                        xImage3_1Available = "Yes"
                    Else
                        xImage3_1Available = "No"
                    End If
                End If

                If xImage3_1 = "" And xImage3_1Available = "No" Then
                    xImage3_1Available = "Yes"
                End If

                connetionString = My.Settings.ixsaVexConnectionString
                strSQL = "UPDATE Campaign SET Image3_1Available = @Available WHERE CampaignID = @CampaignID"
                Console.WriteLine(strSQL)
                Dim xcmd As New SqlCommand(strSQL)
                xcmd.Parameters.AddWithValue("@Available", xImage3_1Available)
                xcmd.Parameters.AddWithValue("@CampaignID", xCampaignID)
                xcmd.Connection = connection
                connection.Open()
                Try
                    xcmd.ExecuteNonQuery()
                Finally
                    xcmd.Connection.Close()
                End Try

                connection.Close()

                ' The index advances only after the UPDATE succeeds. A failure leaves it on the
                ' failing row, and the Catch then ends the method.
                incRows += 1
                Console.WriteLine("incRows2: " & incRows)
                If incRows = MaxRows Then
                    Console.WriteLine("Final incRows: " & incRows)
                    xContinue = False
                End If
            End While

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' This is the last of the seven checks. Its label follows the same Update_ naming used
            ' by the others.
            xFunctionName = "Error: Update_Image3_1Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

#End Region
End Class
