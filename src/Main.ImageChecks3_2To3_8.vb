' Keeps seven image-availability flags in the Campaign table in line with the image files on disk.
' There is one method for each image slot from Image3_2 to Image3_8, and all seven follow the same
' steps. Each one loads the rows whose flag is 'No' into a DataSet, works out a new 'Yes' or 'No'
' for each row, and writes it back with one UPDATE per row. The methods never call one another,
' and no call order is needed between them. They do write the same non-local fields (MaxRows,
' xCampaignID, xFileWithPath, xFunctionName, xValue), so two of them running at once would
' overwrite each other's values.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Management
Imports System.Net.Mail

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each image field holds the file name of the row being processed, with NULL turned into an
    ''' empty string. It is overwritten on every row, so after a run it holds the last row's value.
    ''' </summary>
    Dim xImage3_2 As String
    ''' <summary>
    ''' Each Available field starts as the row's stored 'No' and ends as the value that the UPDATE
    ''' writes back. Like the name field, it keeps the last processed row's value after the method
    ''' returns.
    ''' </summary>
    Dim xImage3_2Available As String
    Dim xImage3_3 As String
    Dim xImage3_3Available As String
    Dim xImage3_4 As String
    Dim xImage3_4Available As String
    Dim xImage3_5 As String
    Dim xImage3_5Available As String
    Dim xImage3_6 As String
    Dim xImage3_6Available As String
    Dim xImage3_7 As String
    Dim xImage3_7Available As String
    Dim xImage3_8 As String
    Dim xImage3_8Available As String

    ' Check if Image3_2 Available
    Private Sub Check_Image3_2Available()

        ' Any exception from the fill, a conversion or an update jumps to the Catch below and ends
        ' the whole run. Rows updated before the failure keep their new flag, because each UPDATE
        ' runs as its own command.
        Try
            Dim cnnA As SqlConnection
            Dim cnnAString As String
            Dim cmdA As SqlCommand
            Dim strSQLA As String
            Dim adap As SqlDataAdapter
            Dim ds As DataSet
            Dim sqlQuery As String
            Dim RecAvail As Boolean
            Dim incRows As Integer

            ' One SqlConnection serves both the fill and every per-row update. It is created
            ' closed.
            cnnAString = My.Settings.ixsaVexConnectionString
            cnnA = New SqlConnection(cnnAString)

            ' Get data
            sqlQuery = "SELECT * FROM Campaign WHERE Image3_2Available = 'No'"

            ' Fill opens the closed connection itself and closes it again afterwards, which leaves
            ' it closed for the per-row Open in the loop.
            adap = New SqlDataAdapter(sqlQuery, cnnA)
            ds = New DataSet()
            adap.Fill(ds, "daImage3_2Available")
            ' MaxRows is not local to this method, so every Check_ method overwrites it. Here it
            ' bounds the row index.
            MaxRows = ds.Tables("daImage3_2Available").Rows.Count
            ' With an empty result the method returns at once and issues no UPDATE.
            If MaxRows = 0 Then
                Exit Sub
            End If

            ' The inner While visits indexes 0 to MaxRows-1 and clears RecAvail at the last row,
            ' so the outer Do loop makes exactly one pass.
            RecAvail = True
            incRows = 0
            Do
                While incRows < MaxRows
                    Console.WriteLine("===Check Image3_2Available=== incRows: " & incRows)

                    ' CStr on the flag cannot meet a NULL here, because the WHERE clause only
                    ' returns rows whose flag equals 'No'.
                    xCampaignID = CInt(ds.Tables("daImage3_2Available").Rows(incRows).Item("CampaignID"))
                    xImage3_2Available = CStr(ds.Tables("daImage3_2Available").Rows(incRows).Item("Image3_2Available"))
                    ' A NULL file name becomes an empty string, so the checks below treat NULL and
                    ' '' the same way.
                    If IsDBNull(ds.Tables("daImage3_2Available").Rows(incRows).Item("Image3_2")) Then
                        xImage3_2 = ""
                    Else
                        xImage3_2 = CStr(ds.Tables("daImage3_2Available").Rows(incRows).Item("Image3_2"))
                    End If

                    ' The two If blocks are mutually exclusive on the file name. A named image is
                    ' looked up on disk, while an unnamed one counts as available. For example,
                    ' Image3_2 = 'a.jpg' gives 'Yes' only if xMapPath\Manager\Images\a.jpg exists.
                    If xImage3_2 <> "" And xImage3_2Available = "No" Then
                        xFileWithPath = xMapPath & "\Manager\Images\" & xImage3_2
                        Console.WriteLine(xFileWithPath)

                        If My.Computer.FileSystem.FileExists(xFileWithPath) Then
                            xImage3_2Available = "Yes"
                        Else
                            ' When the file is missing the flag stays 'No', so the row matches the
                            ' next run's SELECT again and is rechecked.
                            xImage3_2Available = "No"
                        End If
                    End If
                    ' This test uses the flag after the disk check, but only rows without a name
                    ' reach it. Such a row has no file to wait for and is marked 'Yes', which
                    ' drops it from the 'No' set.
                    If xImage3_2 = "" And xImage3_2Available = "No" Then
                        xImage3_2Available = "Yes"
                    End If

                    cnnAString = My.Settings.ixsaVexConnectionString
                    ' The UPDATE is sent for every fetched row, even when the flag is still 'No'
                    ' and nothing changes.
                    strSQLA = "UPDATE Campaign SET Image3_2Available = @Available WHERE CampaignID = @CampaignID"
                    Console.WriteLine(strSQLA)
                    cmdA = New SqlCommand(strSQLA)
                    cmdA.Parameters.AddWithValue("@Available", xImage3_2Available)
                    ' The ID is sent as a string parameter, and SQL Server converts it when
                    ' comparing it with CampaignID.
                    cmdA.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                    cmdA.Connection = cnnA
                    ' The connection is opened once per row and closed in the Finally. This keeps
                    ' it closed before the next row's Open, which would throw on a connection that
                    ' is already open.
                    cnnA.Open()

                    Try
                        cmdA.ExecuteNonQuery()
                    Finally
                        ' cmdA.Connection is cnnA, so both lines close the same object, and
                        ' closing a closed SqlConnection has no effect.
                        cmdA.Connection.Close()
                        cnnA.Close()
                    End Try

                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)
                    ' With three rows, updates run for indexes 0, 1 and 2. After the third,
                    ' incRows is 3 and equals MaxRows, RecAvail becomes False, and both loops end.
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        RecAvail = False
                        Exit While
                    End If
                End While
            Loop While RecAvail

            ' This cleanup runs only after the loop finishes. The early Exit Sub and the Catch
            ' path both leave the method before it.
            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' The error goes to UpdateStatusLog through the shared xFunctionName and xValue
            ' fields, which the other six methods also overwrite.
            xFunctionName = "Error: Update_Image3_2Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ' Check if Image3_3 Available
    Private Sub Check_Image3_3Available()

        ' Uses the same flow as Check_Image3_2Available, applied to the Image3_3 and
        ' Image3_3Available columns. An exception on one row stops the remaining rows, but earlier
        ' updates stay.
        Try
            Dim cnnA As SqlConnection
            Dim cnnAString As String
            Dim cmdA As SqlCommand
            Dim strSQLA As String
            Dim adap As SqlDataAdapter
            Dim ds As DataSet
            Dim sqlQuery As String
            Dim RecAvail As Boolean
            Dim incRows As Integer

            cnnAString = My.Settings.ixsaVexConnectionString
            cnnA = New SqlConnection(cnnAString)

            ' Get data
            sqlQuery = "SELECT * FROM Campaign WHERE Image3_3Available = 'No'"

            adap = New SqlDataAdapter(sqlQuery, cnnA)
            ds = New DataSet()
            ' The DataSet table name only labels this in-memory result, and every later lookup in
            ' this method must use the same label.
            adap.Fill(ds, "daImage3_3Available")
            MaxRows = ds.Tables("daImage3_3Available").Rows.Count
            ' No Campaign rows with Image3_3Available = 'No' means there is nothing to update.
            If MaxRows = 0 Then
                Exit Sub
            End If

            RecAvail = True
            incRows = 0
            Do
                While incRows < MaxRows
                    Console.WriteLine("===Check Image3_3Available=== incRows: " & incRows)

                    xCampaignID = CInt(ds.Tables("daImage3_3Available").Rows(incRows).Item("CampaignID"))
                    xImage3_3Available = CStr(ds.Tables("daImage3_3Available").Rows(incRows).Item("Image3_3Available"))
                    ' Image3_3 may be NULL or empty, and both end up as "" before the availability
                    ' decision.
                    If IsDBNull(ds.Tables("daImage3_3Available").Rows(incRows).Item("Image3_3")) Then
                        xImage3_3 = ""
                    Else
                        xImage3_3 = CStr(ds.Tables("daImage3_3Available").Rows(incRows).Item("Image3_3"))
                    End If

                    ' A named file that exists under xMapPath\Manager\Images turns the flag to
                    ' 'Yes'. A missing one leaves 'No'.
                    If xImage3_3 <> "" And xImage3_3Available = "No" Then
                        xFileWithPath = xMapPath & "\Manager\Images\" & xImage3_3
                        Console.WriteLine(xFileWithPath)

                        If My.Computer.FileSystem.FileExists(xFileWithPath) Then
                            xImage3_3Available = "Yes"
                        Else
                            xImage3_3Available = "No"
                        End If
                    End If
                    ' An empty Image3_3 makes the row available even though no file was checked.
                    If xImage3_3 = "" And xImage3_3Available = "No" Then
                        xImage3_3Available = "Yes"
                    End If

                    cnnAString = My.Settings.ixsaVexConnectionString
                    strSQLA = "UPDATE Campaign SET Image3_3Available = @Available WHERE CampaignID = @CampaignID"
                    Console.WriteLine(strSQLA)
                    cmdA = New SqlCommand(strSQLA)
                    cmdA.Parameters.AddWithValue("@Available", xImage3_3Available)
                    cmdA.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                    cmdA.Connection = cnnA
                    ' The Open must come after the previous row's Finally has closed the
                    ' connection, because each row reuses the same cnnA.
                    cnnA.Open()

                    Try
                        cmdA.ExecuteNonQuery()
                    Finally
                        cmdA.Connection.Close()
                        cnnA.Close()
                    End Try

                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)
                    ' incRows counts finished updates, so reaching MaxRows means every fetched row
                    ' has had its UPDATE.
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        RecAvail = False
                        Exit While
                    End If
                End While
            Loop While RecAvail

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' This is the only failure handling. Nothing is thrown to the caller, so the caller
            ' cannot tell a failed run from a completed one.
            xFunctionName = "Error: Update_Image3_3Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ' Check if Image3_4 Available
    Private Sub Check_Image3_4Available()

        ' Applies the Check_Image3_2Available steps to the Image3_4 column pair, leaving every
        ' other flag column untouched.
        Try
            Dim cnnA As SqlConnection
            Dim cnnAString As String
            Dim cmdA As SqlCommand
            Dim strSQLA As String
            Dim adap As SqlDataAdapter
            Dim ds As DataSet
            Dim sqlQuery As String
            Dim RecAvail As Boolean
            Dim incRows As Integer

            cnnAString = My.Settings.ixsaVexConnectionString
            cnnA = New SqlConnection(cnnAString)

            ' Get data
            sqlQuery = "SELECT * FROM Campaign WHERE Image3_4Available = 'No'"

            adap = New SqlDataAdapter(sqlQuery, cnnA)
            ds = New DataSet()
            ' Fill runs a single query and keeps the rows in memory, so the loop reads fixed
            ' values even while it updates the same table.
            adap.Fill(ds, "daImage3_4Available")
            MaxRows = ds.Tables("daImage3_4Available").Rows.Count
            If MaxRows = 0 Then
                Exit Sub
            End If

            RecAvail = True
            incRows = 0
            Do
                While incRows < MaxRows
                    Console.WriteLine("===Check Image3_4Available=== incRows: " & incRows)

                    xCampaignID = CInt(ds.Tables("daImage3_4Available").Rows(incRows).Item("CampaignID"))
                    xImage3_4Available = CStr(ds.Tables("daImage3_4Available").Rows(incRows).Item("Image3_4Available"))
                    ' A NULL in Image3_4 would make CStr fail, which is why IsDBNull is tested
                    ' first.
                    If IsDBNull(ds.Tables("daImage3_4Available").Rows(incRows).Item("Image3_4")) Then
                        xImage3_4 = ""
                    Else
                        xImage3_4 = CStr(ds.Tables("daImage3_4Available").Rows(incRows).Item("Image3_4"))
                    End If

                    ' Example: with Image3_4 = 'x.png' and no such file on disk, the flag is
                    ' written back as 'No' again, so the row stays pending.
                    If xImage3_4 <> "" And xImage3_4Available = "No" Then
                        xFileWithPath = xMapPath & "\Manager\Images\" & xImage3_4
                        Console.WriteLine(xFileWithPath)

                        If My.Computer.FileSystem.FileExists(xFileWithPath) Then
                            xImage3_4Available = "Yes"
                        Else
                            xImage3_4Available = "No"
                        End If
                    End If
                    ' Rows with no Image3_4 name are cleared to 'Yes' here, so they never reach
                    ' the disk check on later runs.
                    If xImage3_4 = "" And xImage3_4Available = "No" Then
                        xImage3_4Available = "Yes"
                    End If

                    cnnAString = My.Settings.ixsaVexConnectionString
                    strSQLA = "UPDATE Campaign SET Image3_4Available = @Available WHERE CampaignID = @CampaignID"
                    Console.WriteLine(strSQLA)
                    cmdA = New SqlCommand(strSQLA)
                    cmdA.Parameters.AddWithValue("@Available", xImage3_4Available)
                    cmdA.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                    cmdA.Connection = cnnA
                    ' The connection closed by Fill is reopened here for the single UPDATE of this
                    ' row.
                    cnnA.Open()

                    Try
                        cmdA.ExecuteNonQuery()
                    Finally
                        cmdA.Connection.Close()
                        cnnA.Close()
                    End Try

                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)
                    ' The RecAvail flag and the Exit While end the loops together once the last
                    ' index is done.
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        RecAvail = False
                        Exit While
                    End If
                End While
            Loop While RecAvail

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' The Catch covers everything from building the connection through the last update.
            xFunctionName = "Error: Update_Image3_4Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ' Check if Image3_5 Available
    Private Sub Check_Image3_5Available()

        ' Applies the same per-row check to Image3_5 and Image3_5Available, with one UPDATE per
        ' fetched row.
        Try
            Dim cnnA As SqlConnection
            Dim cnnAString As String
            Dim cmdA As SqlCommand
            Dim strSQLA As String
            Dim adap As SqlDataAdapter
            Dim ds As DataSet
            Dim sqlQuery As String
            Dim RecAvail As Boolean
            Dim incRows As Integer

            cnnAString = My.Settings.ixsaVexConnectionString
            cnnA = New SqlConnection(cnnAString)

            ' Get data
            sqlQuery = "SELECT * FROM Campaign WHERE Image3_5Available = 'No'"

            adap = New SqlDataAdapter(sqlQuery, cnnA)
            ds = New DataSet()
            ' The result is held under the name daImage3_5Available, and the row reads below
            ' depend on that exact name.
            adap.Fill(ds, "daImage3_5Available")
            MaxRows = ds.Tables("daImage3_5Available").Rows.Count
            If MaxRows = 0 Then
                Exit Sub
            End If

            RecAvail = True
            incRows = 0
            Do
                While incRows < MaxRows
                    Console.WriteLine("===Check Image3_5Available=== incRows: " & incRows)

                    ' Both the ID and the flag are copied into shared fields before the decision,
                    ' so these fields hold this row's values only until the next iteration.
                    xCampaignID = CInt(ds.Tables("daImage3_5Available").Rows(incRows).Item("CampaignID"))
                    xImage3_5Available = CStr(ds.Tables("daImage3_5Available").Rows(incRows).Item("Image3_5Available"))
                    If IsDBNull(ds.Tables("daImage3_5Available").Rows(incRows).Item("Image3_5")) Then
                        xImage3_5 = ""
                    Else
                        xImage3_5 = CStr(ds.Tables("daImage3_5Available").Rows(incRows).Item("Image3_5"))
                    End If

                    ' The disk lookup only runs for a non-empty name, which prevents a test on the
                    ' bare Images folder path.
                    If xImage3_5 <> "" And xImage3_5Available = "No" Then
                        xFileWithPath = xMapPath & "\Manager\Images\" & xImage3_5
                        Console.WriteLine(xFileWithPath)

                        If My.Computer.FileSystem.FileExists(xFileWithPath) Then
                            xImage3_5Available = "Yes"
                        Else
                            xImage3_5Available = "No"
                        End If
                    End If
                    ' With no Image3_5 name, 'No' becomes 'Yes'. A named but missing file never
                    ' reaches this branch.
                    If xImage3_5 = "" And xImage3_5Available = "No" Then
                        xImage3_5Available = "Yes"
                    End If

                    cnnAString = My.Settings.ixsaVexConnectionString
                    strSQLA = "UPDATE Campaign SET Image3_5Available = @Available WHERE CampaignID = @CampaignID"
                    Console.WriteLine(strSQLA)
                    cmdA = New SqlCommand(strSQLA)
                    cmdA.Parameters.AddWithValue("@Available", xImage3_5Available)
                    cmdA.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                    cmdA.Connection = cnnA
                    ' Each row opens the connection here, and the Finally below closes it whether
                    ' or not the UPDATE throws.
                    cnnA.Open()

                    Try
                        cmdA.ExecuteNonQuery()
                    Finally
                        cmdA.Connection.Close()
                        cnnA.Close()
                    End Try

                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)
                    ' When the last row is done, RecAvail becomes False so that the surrounding Do
                    ' loop does not start again.
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        RecAvail = False
                        Exit While
                    End If
                End While
            Loop While RecAvail

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' The logged message is the exception text only, with no row ID, although xCampaignID
            ' still holds the failing row's ID.
            xFunctionName = "Error: Update_Image3_5Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ' Check if Image3_6 Available
    Private Sub Check_Image3_6Available()

        ' Runs the availability check for the Image3_6 slot, updating only the Image3_6Available
        ' column.
        Try
            Dim cnnA As SqlConnection
            Dim cnnAString As String
            Dim cmdA As SqlCommand
            Dim strSQLA As String
            Dim adap As SqlDataAdapter
            Dim ds As DataSet
            Dim sqlQuery As String
            Dim RecAvail As Boolean
            Dim incRows As Integer

            cnnAString = My.Settings.ixsaVexConnectionString
            cnnA = New SqlConnection(cnnAString)

            ' Get data
            sqlQuery = "SELECT * FROM Campaign WHERE Image3_6Available = 'No'"

            adap = New SqlDataAdapter(sqlQuery, cnnA)
            ds = New DataSet()
            ' If the SELECT fails, for example because the column is missing, the Catch logs it
            ' and no row is touched.
            adap.Fill(ds, "daImage3_6Available")
            MaxRows = ds.Tables("daImage3_6Available").Rows.Count
            If MaxRows = 0 Then
                Exit Sub
            End If

            RecAvail = True
            incRows = 0
            Do
                While incRows < MaxRows
                    Console.WriteLine("===Check Image3_6Available=== incRows: " & incRows)

                    xCampaignID = CInt(ds.Tables("daImage3_6Available").Rows(incRows).Item("CampaignID"))
                    xImage3_6Available = CStr(ds.Tables("daImage3_6Available").Rows(incRows).Item("Image3_6Available"))
                    ' Image3_6 is checked for DBNull before conversion, and NULL is treated as no
                    ' image.
                    If IsDBNull(ds.Tables("daImage3_6Available").Rows(incRows).Item("Image3_6")) Then
                        xImage3_6 = ""
                    Else
                        xImage3_6 = CStr(ds.Tables("daImage3_6Available").Rows(incRows).Item("Image3_6"))
                    End If

                    ' Only rows with a file name look at the disk. The result depends on the file
                    ' existing at the moment of this call.
                    If xImage3_6 <> "" And xImage3_6Available = "No" Then
                        xFileWithPath = xMapPath & "\Manager\Images\" & xImage3_6
                        Console.WriteLine(xFileWithPath)

                        If My.Computer.FileSystem.FileExists(xFileWithPath) Then
                            xImage3_6Available = "Yes"
                        Else
                            xImage3_6Available = "No"
                        End If
                    End If
                    ' An unnamed Image3_6 counts as available, so this row leaves the pending set.
                    If xImage3_6 = "" And xImage3_6Available = "No" Then
                        xImage3_6Available = "Yes"
                    End If

                    cnnAString = My.Settings.ixsaVexConnectionString
                    strSQLA = "UPDATE Campaign SET Image3_6Available = @Available WHERE CampaignID = @CampaignID"
                    Console.WriteLine(strSQLA)
                    cmdA = New SqlCommand(strSQLA)
                    cmdA.Parameters.AddWithValue("@Available", xImage3_6Available)
                    cmdA.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                    cmdA.Connection = cnnA
                    ' The Open may fail if the server is unreachable. In that case the Catch ends
                    ' the run with the rows before this one already written.
                    cnnA.Open()

                    Try
                        cmdA.ExecuteNonQuery()
                    Finally
                        cmdA.Connection.Close()
                        cnnA.Close()
                    End Try

                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)
                    ' The loop ends after the row at index MaxRows-1.
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        RecAvail = False
                        Exit While
                    End If
                End While
            Loop While RecAvail

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' Reports the failure through UpdateStatusLog, and the method then returns normally.
            xFunctionName = "Error: Update_Image3_6Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ' Check if Image3_7 Available
    Private Sub Check_Image3_7Available()

        ' Same flow for Image3_7: select the 'No' rows, decide each flag from the file name and
        ' the disk, then write it back.
        Try
            Dim cnnA As SqlConnection
            Dim cnnAString As String
            Dim cmdA As SqlCommand
            Dim strSQLA As String
            Dim adap As SqlDataAdapter
            Dim ds As DataSet
            Dim sqlQuery As String
            Dim RecAvail As Boolean
            Dim incRows As Integer

            cnnAString = My.Settings.ixsaVexConnectionString
            cnnA = New SqlConnection(cnnAString)

            ' Get data
            sqlQuery = "SELECT * FROM Campaign WHERE Image3_7Available = 'No'"

            adap = New SqlDataAdapter(sqlQuery, cnnA)
            ds = New DataSet()
            ' The fill reads all matching rows at once, so rows changed by another process during
            ' the loop are not seen.
            adap.Fill(ds, "daImage3_7Available")
            MaxRows = ds.Tables("daImage3_7Available").Rows.Count
            If MaxRows = 0 Then
                Exit Sub
            End If

            RecAvail = True
            incRows = 0
            Do
                While incRows < MaxRows
                    Console.WriteLine("===Check Image3_7Available=== incRows: " & incRows)

                    xCampaignID = CInt(ds.Tables("daImage3_7Available").Rows(incRows).Item("CampaignID"))
                    xImage3_7Available = CStr(ds.Tables("daImage3_7Available").Rows(incRows).Item("Image3_7Available"))
                    ' A NULL Image3_7 becomes "" here, which later marks the row 'Yes'.
                    If IsDBNull(ds.Tables("daImage3_7Available").Rows(incRows).Item("Image3_7")) Then
                        xImage3_7 = ""
                    Else
                        xImage3_7 = CStr(ds.Tables("daImage3_7Available").Rows(incRows).Item("Image3_7"))
                    End If

                    ' The file path is built from xMapPath plus the fixed Manager\Images folder
                    ' and the stored name, so the stored name must be relative to that folder.
                    If xImage3_7 <> "" And xImage3_7Available = "No" Then
                        xFileWithPath = xMapPath & "\Manager\Images\" & xImage3_7
                        Console.WriteLine(xFileWithPath)

                        If My.Computer.FileSystem.FileExists(xFileWithPath) Then
                            xImage3_7Available = "Yes"
                        Else
                            xImage3_7Available = "No"
                        End If
                    End If
                    ' This is reached only when Image3_7 is empty. The flag then becomes 'Yes'
                    ' regardless of disk contents.
                    If xImage3_7 = "" And xImage3_7Available = "No" Then
                        xImage3_7Available = "Yes"
                    End If

                    cnnAString = My.Settings.ixsaVexConnectionString
                    strSQLA = "UPDATE Campaign SET Image3_7Available = @Available WHERE CampaignID = @CampaignID"
                    Console.WriteLine(strSQLA)
                    cmdA = New SqlCommand(strSQLA)
                    cmdA.Parameters.AddWithValue("@Available", xImage3_7Available)
                    cmdA.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                    cmdA.Connection = cnnA
                    ' The connection is reopened per row, following the same open-execute-close
                    ' cycle as the other six methods.
                    cnnA.Open()

                    Try
                        cmdA.ExecuteNonQuery()
                    Finally
                        cmdA.Connection.Close()
                        cnnA.Close()
                    End Try

                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)
                    ' Matching MaxRows ends both loops. There is no other normal exit after the
                    ' first row.
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        RecAvail = False
                        Exit While
                    End If
                End While
            Loop While RecAvail

            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' Records the error name and message for this slot through the shared logging fields.
            xFunctionName = "Error: Update_Image3_7Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ' Check if Image3_8 Available
    Private Sub Check_Image3_8Available()

        ' The last of the seven checks, for Image3_8 and Image3_8Available. It behaves the same as
        ' the others.
        Try
            Dim cnnA As SqlConnection
            Dim cnnAString As String
            Dim cmdA As SqlCommand
            Dim strSQLA As String
            Dim adap As SqlDataAdapter
            Dim ds As DataSet
            Dim sqlQuery As String
            Dim RecAvail As Boolean
            Dim incRows As Integer

            cnnAString = My.Settings.ixsaVexConnectionString
            cnnA = New SqlConnection(cnnAString)

            ' Get data
            sqlQuery = "SELECT * FROM Campaign WHERE Image3_8Available = 'No'"

            adap = New SqlDataAdapter(sqlQuery, cnnA)
            ds = New DataSet()
            ' Fill leaves the connection closed, ready for the Open of the first row.
            adap.Fill(ds, "daImage3_8Available")
            MaxRows = ds.Tables("daImage3_8Available").Rows.Count
            If MaxRows = 0 Then
                Exit Sub
            End If

            RecAvail = True
            incRows = 0
            Do
                While incRows < MaxRows
                    Console.WriteLine("===Check Image3_8Available=== incRows: " & incRows)

                    xCampaignID = CInt(ds.Tables("daImage3_8Available").Rows(incRows).Item("CampaignID"))
                    xImage3_8Available = CStr(ds.Tables("daImage3_8Available").Rows(incRows).Item("Image3_8Available"))
                    ' NULL and empty Image3_8 values are treated the same from here on.
                    If IsDBNull(ds.Tables("daImage3_8Available").Rows(incRows).Item("Image3_8")) Then
                        xImage3_8 = ""
                    Else
                        xImage3_8 = CStr(ds.Tables("daImage3_8Available").Rows(incRows).Item("Image3_8"))
                    End If

                    ' Example: Image3_8 = 'p.gif' is stored as 'Yes' only if
                    ' xMapPath\Manager\Images\p.gif exists when this runs.
                    If xImage3_8 <> "" And xImage3_8Available = "No" Then
                        xFileWithPath = xMapPath & "\Manager\Images\" & xImage3_8
                        Console.WriteLine(xFileWithPath)

                        If My.Computer.FileSystem.FileExists(xFileWithPath) Then
                            xImage3_8Available = "Yes"
                        Else
                            xImage3_8Available = "No"
                        End If
                    End If
                    ' An empty Image3_8 clears the pending state by storing 'Yes'.
                    If xImage3_8 = "" And xImage3_8Available = "No" Then
                        xImage3_8Available = "Yes"
                    End If

                    cnnAString = My.Settings.ixsaVexConnectionString
                    strSQLA = "UPDATE Campaign SET Image3_8Available = @Available WHERE CampaignID = @CampaignID"
                    Console.WriteLine(strSQLA)
                    cmdA = New SqlCommand(strSQLA)
                    cmdA.Parameters.AddWithValue("@Available", xImage3_8Available)
                    cmdA.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
                    cmdA.Connection = cnnA
                    ' One open and close per row means N rows cost N round trips, each committed
                    ' on its own.
                    cnnA.Open()

                    Try
                        cmdA.ExecuteNonQuery()
                    Finally
                        cmdA.Connection.Close()
                        cnnA.Close()
                    End Try

                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)
                    ' With one fetched row, the first update brings incRows to 1, equal to
                    ' MaxRows, and the method leaves the loops.
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        RecAvail = False
                        Exit While
                    End If
                End While
            Loop While RecAvail

            ' The in-memory rows are released once every update has run.
            ds.Clear()
            ds.Dispose()

        Catch ex As Exception
            ' Like the other six methods, failures are logged and not rethrown, so callers
            ' continue after an error.
            xFunctionName = "Error: Update_Image3_8Available"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
