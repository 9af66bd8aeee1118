Imports System.Drawing.Imaging
Imports System.Management
Imports System.Security.Permissions
Imports AxWMPLib
Imports AxShockwaveFlashObjects
Imports System.Net.Mail
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Refreshes the local Campaign table from the server in three stages, each in its own Try, so
    ''' one stage failing does not stop the next. First, the next UpdateRef is worked out from the
    ''' local database. Second, the venue's Host and LocUniqueID are read from its Location row.
    ''' Third, the server's Active campaigns whose Advertiser matches Host are fetched and inserted
    ''' one at a time through InsertCampaignDetails. If the server returns no rows, every local
    ''' campaign is deleted instead. Stage errors go to the status log; per-row insert errors go
    ''' only to the console.
    ''' </summary>
    Private Sub Get_CampaignDetails()
        ' Declared outside the first Try so the insert stage can use it. If the first stage
        ' throws, for example because the stored UpdateRef is NULL and cannot be cast, UpdateRef
        ' keeps its default of 0, and every row of this pass is sent with that value.
        Dim UpdateRef As Integer
        ' Stage one reads the local database only, and UpdateRef is its one result that outlives
        ' this Try. CampaignUpdateRef, the connection, the adapter and the DataSet are all
        ' declared inside the Try, so stages two and three cannot touch them. A failure anywhere
        ' in this block changes nothing except leaving UpdateRef at its default.
        Try
            ' Holds the raw base read from the local table before the increment. Stage three never
            ' sees this value, only the base plus one kept in UpdateRef, so the stored base itself
            ' is never written back by this method.
            Dim CampaignUpdateRef As Integer
            Dim tempConn As SqlConnection

            ' ixsaVexConnectionString is the local database setting. It is used here, in stage
            ' two, in the empty-result delete and in every per-row insert; only the download in
            ' stage three uses RemoteServiceConnectionString. The connection is created closed,
            ' and the adapter's Fill opens and closes it.
            tempConn = New SqlConnection(My.Settings.ixsaVexConnectionString)
            ' Ordering is by CampaignID, not by UpdateRef. The base is therefore the UpdateRef of
            ' the row with the highest CampaignID, which need not be the highest UpdateRef in the
            ' table. The CampaignID values here are the server's, passed in as @CampaignID further
            ' down.
            Dim daUpdateRef As New SqlDataAdapter("SELECT TOP 1 UpdateRef FROM Campaign ORDER BY CampaignID DESC", tempConn)
            ' Fill names the new table "daUpdateRef", and both lookups below must use that exact
            ' name. DataSet.Tables returns Nothing for a name it does not hold, and reading Rows
            ' from Nothing throws NullReferenceException into the catch. That would leave
            ' UpdateRef at 0 for the whole pass.
            Dim dsUpdateRef = New DataSet
            ' Fill opens the closed connection itself and returns it to the closed state when it
            ' finishes.
            daUpdateRef.Fill(dsUpdateRef, "daUpdateRef")

            ' MaxRows is a class field shared with the download stage. The count taken here only
            ' decides how UpdateRef is derived, and it is overwritten by the fill from the server.
            MaxRows = dsUpdateRef.Tables("daUpdateRef").Rows.Count
            ' TOP 1 returns at most one row, so MaxRows is only ever 0 or 1 here: 0 when the local
            ' Campaign table is empty, and 1 when there is a stored UpdateRef to build on. With
            ' VB's default overflow checking, a stored UpdateRef of 2147483647 makes the addition
            ' in the Else branch throw OverflowException, and the catch then leaves UpdateRef at
            ' 0.
            If MaxRows = 0 Then
                ' Setting the base to 0 keeps both branches in the same base-plus-one form. An
                ' empty table and a table whose top row holds UpdateRef 0 therefore both give this
                ' pass UpdateRef 1.
                CampaignUpdateRef = 0
                ' An empty local table gives CampaignUpdateRef 0, so numbering starts at UpdateRef
                ' 1.
                UpdateRef = CampaignUpdateRef + 1
            Else
                ' CType on a NULL UpdateRef throws, which lands in the catch below and leaves
                ' UpdateRef at 0.
                CampaignUpdateRef = CType(dsUpdateRef.Tables("daUpdateRef").Rows(0).Item("UpdateRef"), Integer)
                ' For example, if the row with the highest CampaignID has UpdateRef 7, every row
                ' inserted in this pass gets 8.
                UpdateRef = CampaignUpdateRef + 1
            End If

            ' The DataSet is disposed and the connection closed only when every step above has
            ' succeeded. If any step throws, control jumps straight to the catch and neither call
            ' runs. Either way, Fill has already returned the connection to the closed state it
            ' found it in.
            dsUpdateRef.Dispose()
            ' Close on a SqlConnection that is already closed does nothing and does not throw, so
            ' this call has no effect here because Fill closed the connection itself. It only
            ' matters if the code above is changed to open the connection explicitly.
            tempConn.Close()

        Catch ex As Exception
            ' The number after each label names the stage that failed: 1 for the UpdateRef read, 2
            ' for the Location read, 3 for the download and insert.
            xFunctionName = "Error: Get_CampaignDetails-1"
            ' ex.Message holds only the exception's message text, with no stack trace, exception
            ' type or inner exception. The console line and the log entry both show a one-line
            ' reason under the stage label, and nothing that points to the failing line.
            xValue = "Exception: " & ex.Message
            ' The console copy is written before the log call. If UpdateStatusLog itself throws,
            ' nothing in this method catches it, so the exception leaves Get_CampaignDetails and
            ' stages two and three do not run.
            Console.WriteLine(xValue)
            ' xFunctionName and xValue are class fields rather than locals, so every catch and the
            ' final summary overwrite them. After this method returns, they describe only the most
            ' recent entry it handed to UpdateStatusLog.
            UpdateStatusLog(xFunctionName, xValue)
        End Try

        ' Stage two runs whether or not stage one succeeded, because the two share nothing but the
        ' local database. Its results are the class fields xHost and xLocUniqueID. Stage three
        ' uses xHost as the filter for the remote query, so this stage must stay ahead of stage
        ' three.
        Try
            Dim tempConnLocation As SqlConnection

            ' Stage one's connection object is not reused. This stage builds its own from the same
            ' local setting and, like stage one, leaves the opening and closing to Fill.
            tempConnLocation = New SqlConnection(My.Settings.ixsaVexConnectionString)
            ' The terminal's identity comes only from the Location row with LocationID 1. No other
            ' Location row is read.
            Dim daLocationHost As New SqlDataAdapter("SELECT LocUniqueID, Host FROM Location WHERE LocationID = '1'", tempConnLocation)
            ' The quoted literal '1' in the WHERE clause is compared with LocationID. If that
            ' column is numeric, SQL Server converts the string to the column's type before
            ' comparing, so the row whose LocationID is 1 is found either way.
            Dim dsLocationHost = New DataSet
            ' Host is cast without a NULL check. A NULL Host or a missing Location row throws into
            ' the catch below, and xHost and xLocUniqueID then keep the values they had before
            ' this call. On a first call that can leave xHost as Nothing, and the download then
            ' binds an empty string as the Advertiser.
            daLocationHost.Fill(dsLocationHost, "daLocationHost")

            'Get Premise Details

            xHost = CType(dsLocationHost.Tables("daLocationHost").Rows(0).Item("Host"), String)

            ' Unlike Host above, a NULL LocUniqueID is stored as an empty string instead of
            ' throwing.
            If IsDBNull(dsLocationHost.Tables("daLocationHost").Rows(0).Item("LocUniqueID")) Then
                ' From here on, an empty LocUniqueID cannot be told apart from one that was NULL
                ' in the Location row. Any code reading xLocUniqueID sees "" in both cases.
                xLocUniqueID = ""
            Else
                ' CType to String passes a text column through unchanged and formats any other
                ' type as text, so an integer LocUniqueID of 42 would become "42".
                xLocUniqueID = CType(dsLocationHost.Tables("daLocationHost").Rows(0).Item("LocUniqueID"), String)
            End If

            ' By this point xHost holds the Host text exactly as stored. If Host is a fixed-width
            ' char column, the text arrives padded with trailing spaces. The = in stage three's
            ' query ignores trailing spaces, so the padded value still matches Advertiser values
            ' without them.
            dsLocationHost.Dispose()
            ' This line is reached only on success, as in stage one. When the Fill or a cast
            ' fails, the catch runs instead. Fill returns the connection to its closed state even
            ' when it throws, so this stage's connection ends up closed on both paths.
            tempConnLocation.Close()

        Catch ex As Exception
            ' A failure here does not stop the download stage. The server is then queried with
            ' whatever xHost already held.
            xFunctionName = "Error: Get_CampaignDetails-2"
            ' The message format is the same as stage one's, and only the "-2" in the label
            ' separates the two in the status log. Any new stage needs its own distinct label to
            ' stay traceable.
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try


        ' Stage three is the only stage that talks to the remote server. It holds nested Try
        ' blocks, one around the empty-result delete and one around each row's insert. An insert
        ' error costs only that row, while an error outside those nested blocks, such as a failed
        ' fetch or a bad cast, ends the stage.
        Try
            ' Declared once outside the row loop and overwritten at the start of every row before
            ' it is bound as @CampaignID, so each insert carries its own row's server ID. A NULL
            ' CampaignID throws before any later column of that row is read.
            Dim xCampaignID As Integer

            ' The four AdType variables live outside the loop with no initial value. Each is set
            ' on one branch or the other of its NULL test for every row, so no AdType from an
            ' earlier campaign can reach a later insert.
            Dim xAdType As String
            Dim xAdType2 As String
            Dim xAdType3 As String
            Dim xAdType4 As String
            ' xLayoutBorderThick, xDuration and the four file sizes are declared before the loop,
            ' but each is assigned on both branches for every row. Their initial values are
            ' therefore never what gets sent.
            Dim xLayoutBorderThick As Integer = 10
            Dim xDuration As Integer = 0
            Dim xFileSize As Integer = 0

            Dim xFileSize2 As Integer = 0
            Dim xFileSize3 As Integer = 0
            Dim xFileSize4 As Integer = 0


            ' Set before the server is contacted. Nothing in this method sets it back.
            StatusLabel.Text = "Updating Content Information"

            ' This connection field is closed and disposed after the fill below, so a new one is
            ' made on every call before Open.
            condbixsaVex = New SqlConnection(My.Settings.RemoteServiceConnectionString)

            ' The remote connection is opened explicitly. Fill leaves a connection in the state it
            ' found it, so this one stays open through the fill and is shut only by the explicit
            ' Close after it. Without this Open, Fill would open and close it by itself, and the
            ' later Close would find it already closed.
            condbixsaVex.Open()

            ' SQL holds only the query text. The venue's Host never becomes part of the string and
            ' travels instead as the bound @Advertiser parameter, so a quote character in Host
            ' cannot change the query's meaning.
            Dim SQL As String
            ' SQL Server's Len counts characters without trailing spaces and yields NULL for NULL.
            ' Rows whose AdFileName is NULL or at most four characters are therefore never
            ' fetched: "a.gif" (5) passes, "x.js" (4) does not. SELECT * means every column name
            ' read in the loop must exist on the server's Campaign table. A missing one throws on
            ' the first row, before any row is inserted.
            SQL = "SELECT * FROM Campaign WHERE Advertiser = @Advertiser AND Status = 'Active' AND Len(AdFileName) > 4"
            ' Prints the query with its @Advertiser marker. The bound Host value does not appear in
            ' this output.
            Console.WriteLine(SQL)
            ' The adapter field is replaced on every call. Its SelectCommand receives both the
            ' query text and the already open remote connection. The parameter added next belongs
            ' to that SelectCommand, so it must be added before Fill runs.
            dadbixsaVex = New SqlClient.SqlDataAdapter(SQL, condbixsaVex)
            ' SqlClient binds by name: "@Advertiser" must match the marker in the query. When xHost is
            ' Nothing, an empty string is bound, which matches only campaigns whose Advertiser is
            ' itself an empty string.
            dadbixsaVex.SelectCommand.Parameters.AddWithValue("@Advertiser", If(xHost, String.Empty))
            ' A SqlCommandBuilder attached to an adapter derives insert, update and delete
            ' commands from its SELECT when the adapter's Update is called. Fill, the only adapter
            ' call in this method, reads through SelectCommand alone.
            cbdbixsaVex = New SqlClient.SqlCommandBuilder(dadbixsaVex)

            ' Fill adds to whatever rows dtCampaignDetails already holds, and MaxRows below counts
            ' them all, so each call fills a new table: a pass that failed leaves no rows behind.
            dtCampaignDetails = New DataTable
            ' The adapter creates one column per result-set column, named and typed as the server
            ' returns them: bit arrives as Boolean, int as Integer and the text types as String.
            ' Every Item lookup and CType in the loop below relies on those names and types. A
            ' change to the server table's columns therefore changes what this loop can read.
            dadbixsaVex.Fill(dtCampaignDetails)
            ' The server connection is closed before any local write, so it is not held open while
            ' the per-row inserts run.
            condbixsaVex.Close()
            ' With pooling on, which is the default unless the connection string turns it off,
            ' Close returns the physical connection to the pool. Dispose then releases this
            ' connection object, and the field keeps pointing at it until the next call assigns a
            ' new one.
            condbixsaVex.Dispose()
            ' MaxRows now holds the server's row count. It serves as the loop bound and as the
            ' figure in the final status entry.
            MaxRows = dtCampaignDetails.Rows.Count
            ' Prints the bare row count with no label. On the console it appears between the query
            ' text and either the delete statement or the first row's trace, which tells the two
            ' paths apart.
            Console.WriteLine(MaxRows)
            'Check Campaign Validity

            If MaxRows = 0 Then

                ' Only an empty result clears the local campaigns; a failed fetch does not. If the
                ' server connection or the fill throws, control goes to the outer catch and the
                ' local Campaign table is left as it was. An empty result also covers a venue that
                ' has campaigns where none is Active, or none has an AdFileName longer than four
                ' characters.
                Try
                    ' This connection is separate from the ones in stages one and two, which are
                    ' closed by now. It exists only for the delete.
                    Dim tempConn As SqlConnection
                    ' Built from the local setting, the same database the per-row inserts write
                    ' to, so the delete empties exactly the table those inserts would otherwise
                    ' fill.
                    tempConn = New SqlConnection(My.Settings.ixsaVexConnectionString)
                    ' Removes every local campaign, not only this venue's. The first block of the
                    ' next call then finds no rows and starts numbering again at UpdateRef 1.
                    Dim strQuery As String = "Delete FROM Campaign"
                    ' The statement is printed before it runs, so the console shows the attempt
                    ' even when the delete then fails.
                    Console.WriteLine(strQuery)
                    ' The command is created without a connection and receives one on the next
                    ' line. ExecuteNonQuery throws InvalidOperationException on a command that has
                    ' no connection or whose connection is not open.
                    Dim Query As New SqlCommand(strQuery)
                    Query.Connection = tempConn
                    ' Unlike Fill, ExecuteNonQuery does not open the connection on its own, so
                    ' Open has to come first.
                    tempConn.Open()
                    ' The count of deleted rows is returned but not kept. Deleting zero rows from
                    ' an already empty table therefore counts as success and takes the same Exit
                    ' Sub as deleting many.
                    Query.ExecuteNonQuery()
                    ' Query.Connection is tempConn itself, so this line closes tempConn, and the
                    ' Dispose on the next line then releases it.
                    Query.Connection.Close()
                    tempConn.Dispose()
                    ' Leaving here skips the "Get Content" status entry at the end of the method,
                    ' so an empty download shows only on the console. dtCampaignDetails holds no
                    ' rows on this path.
                    Exit Sub

                Catch ex1 As Exception
                    ' The raw message goes to the console, and a copy prefixed with "Error: "
                    ' rather than "Exception: " goes to the status log. Both describe the delete,
                    ' not the download, which had already returned zero rows.
                    Console.WriteLine(ex1.Message)
                    xFunctionName = "Error: Main_GCD-1"
                    xValue = "Error: " & ex1.Message
                    UpdateStatusLog(xFunctionName, xValue)
                    ' If the delete fails, the local campaigns stay in place and the method still
                    ' ends. The log entry carries the label "Main_GCD-1" rather than a
                    ' Get_CampaignDetails stage number.
                    Exit Sub
                End Try

            Else

                ' incRows is a zero-based index into dtCampaignDetails.Rows, and every read in the
                ' loop uses Rows(incRows).
                Dim xLoop As Boolean = True
                ' xLoop is the only condition of the outer Do. incRows counts rows handled,
                ' including rows skipped for an empty AdName and rows whose insert failed, so it
                ' reaches MaxRows unless an exception ends the pass first.
                Dim incRows As Integer = 0

                ' The outer loop makes only one pass. The inner loop can end only through the Exit
                ' Do further down, and that path clears xLoop first. This branch is reached only
                ' when MaxRows is at least 1, so the inner loop always has at least Rows(0) to
                ' read.
                Do
                    ' On entry incRows is 0 and MaxRows is at least 1, so this condition holds and
                    ' Rows(0) is read.
                    Do While incRows < MaxRows

                        'extract campaign details from recordset and write to table

                        Console.WriteLine("========================== incRows: " + CType(incRows, String))
                        ' MaxRows is printed for every row although it does not change inside the
                        ' loop, so each trace block carries its own copy of the total.
                        Console.WriteLine("MaxRows: " + CType(MaxRows, String))

                        ' Every row is written as Active. The query fetches only Active rows, so
                        ' this matches the server's value for each row processed.
                        Dim xStatus As String = "Active"

                        ' CampaignID is cast without a NULL check. A NULL value throws out of the
                        ' loop into the outer catch.
                        xCampaignID = CType(dtCampaignDetails.Rows(incRows).Item("CampaignID"), Integer)

                        ' Item returns DBNull.Value for a NULL column, and CType of DBNull.Value
                        ' to String throws InvalidCastException, which is why each column is
                        ' tested before its cast. A cast that fails anyway, or a column name the
                        ' server table lacks, throws outside the per-row Try and ends the pass
                        ' through the outer catch. Rows already inserted stay, because no
                        ' transaction spans them.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdType")) Then
                            ' Using "" rather than Nothing matters for the insert. A parameter
                            ' whose value is Nothing counts as not supplied, and a stored
                            ' procedure whose parameter has no default then fails for that row.
                            ' The same applies to every empty-string default below.
                            xAdType = ""
                        Else
                            ' CType to String passes a text column through as it is and formats
                            ' any other column type as text, so a numeric AdType of 3 would arrive
                            ' as "3". The same holds for every String read below.
                            xAdType = CType(dtCampaignDetails.Rows(incRows).Item("AdType"), String)
                        End If

                        ' AdType2 to AdType4 repeat the AdType test column for column. A fifth
                        ' slot would need a variable, a NULL test here, an AddWithValue line below
                        ' and a matching parameter in InsertCampaignDetails. Without all four, the
                        ' insert fails for every row.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdType2")) Then
                            xAdType2 = ""
                        Else
                            xAdType2 = CType(dtCampaignDetails.Rows(incRows).Item("AdType2"), String)
                        End If

                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdType3")) Then
                            xAdType3 = ""
                        Else
                            xAdType3 = CType(dtCampaignDetails.Rows(incRows).Item("AdType3"), String)
                        End If

                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdType4")) Then
                            xAdType4 = ""
                        Else
                            xAdType4 = CType(dtCampaignDetails.Rows(incRows).Item("AdType4"), String)
                        End If

                        ' In VB, a variable declared with Dim inside a loop body keeps its value
                        ' from the previous pass unless it is assigned again. Every variable here
                        ' is assigned on both branches, so no value carries from one campaign to
                        ' the next. Any field added to this list needs both branches for the same
                        ' reason.
                        Dim xOrientation As String
                        ' Orientation is copied as free text. Nothing here compares it with a set
                        ' of allowed values, so whatever text the server holds is what the local
                        ' row receives.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Orientation")) Then
                            xOrientation = ""
                        Else
                            xOrientation = CType(dtCampaignDetails.Rows(incRows).Item("Orientation"), String)
                        End If

                        Dim xAdSpreadStatus As String
                        ' AdSpreadStatus is read and sent like any other text. Unlike Status, the
                        ' download query does not filter on it, so rows with any AdSpreadStatus,
                        ' NULL included, reach the insert.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdSpreadStatus")) Then
                            xAdSpreadStatus = ""
                        Else
                            xAdSpreadStatus = CType(dtCampaignDetails.Rows(incRows).Item("AdSpreadStatus"), String)
                        End If

                        Dim xAdvertiser As String
                        ' For fetched rows, Advertiser matched the bound Host under the server's
                        ' comparison rules. SQL Server ignores trailing spaces in =, and a
                        ' case-insensitive collation ignores letter case, so the stored text can
                        ' differ from xHost in those ways.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Advertiser")) Then
                            xAdvertiser = ""
                        Else
                            ' The row's own Advertiser text is what gets sent, not xHost. The
                            ' local table therefore keeps the server's spelling of the value even
                            ' where it differs from Host in letter case or trailing spaces.
                            xAdvertiser = CType(dtCampaignDetails.Rows(incRows).Item("Advertiser"), String)
                        End If

                        Dim xAdvertiserTitle As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdvertiserTitle")) Then
                            xAdvertiserTitle = ""
                        Else
                            ' AdvertiserTitle is independent of Advertiser. The download filter
                            ' matched only Advertiser, so the title can arrive as "" while
                            ' Advertiser holds a value.
                            xAdvertiserTitle = CType(dtCampaignDetails.Rows(incRows).Item("AdvertiserTitle"), String)
                        End If

                        Dim xAdFileName As String
                        ' The server query requires Len(AdFileName) > 4, so a fetched row never
                        ' has NULL here. The check still keeps the pattern uniform.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdFileName")) Then
                            xAdFileName = ""
                        Else
                            ' The file name is sent as stored, trailing spaces included. Those
                            ' spaces do not count toward the server's Len test, so "ab.c" followed
                            ' by three spaces has Len 4 and is never fetched, while "ab.cd" has
                            ' Len 5 and is.
                            xAdFileName = CType(dtCampaignDetails.Rows(incRows).Item("AdFileName"), String)
                        End If

                        ' Only the first AdFileName is filtered by the query. AdFileName2 to
                        ' AdFileName4 can be NULL or short, and they arrive here as "" or as
                        ' stored.
                        Dim xAdFileName2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdFileName2")) Then
                            ' A missing second file name is sent as "", so the local row holds an
                            ' empty slot rather than NULL. With AdFileName "a.gif" and AdFileName2
                            ' NULL on the server, the insert receives "a.gif" and "".
                            xAdFileName2 = ""
                        Else
                            xAdFileName2 = CType(dtCampaignDetails.Rows(incRows).Item("AdFileName2"), String)
                        End If

                        Dim xAdFileName3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdFileName3")) Then
                            xAdFileName3 = ""
                        Else
                            xAdFileName3 = CType(dtCampaignDetails.Rows(incRows).Item("AdFileName3"), String)
                        End If

                        Dim xAdFileName4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdFileName4")) Then
                            xAdFileName4 = ""
                        Else
                            xAdFileName4 = CType(dtCampaignDetails.Rows(incRows).Item("AdFileName4"), String)
                        End If


                        Dim xAdName As String
                        ' AdName is read here with everything else but tested only after every
                        ' other column. A row with an empty AdName still goes through all the
                        ' casts first, so a bad value in a later column ends the whole pass even
                        ' for a row that would have been skipped.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("AdName")) Then
                            xAdName = ""
                        Else
                            ' A whitespace-only AdName such as a single space has Len 1. It passes
                            ' the skip test further down, and the row is inserted with that name.
                            xAdName = CType(dtCampaignDetails.Rows(incRows).Item("AdName"), String)
                        End If


                        Dim xMediaType As String
                        ' MediaType to MediaType4 are four independent slots, each turned from
                        ' NULL into "" on its own, so a row can carry a MediaType2 while MediaType
                        ' itself is empty.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("MediaType")) Then
                            xMediaType = ""
                        Else
                            ' MediaType is not tied to AdFileName by any check. A fetched file
                            ' name with no media type is sent with MediaType "" rather than being
                            ' skipped.
                            xMediaType = CType(dtCampaignDetails.Rows(incRows).Item("MediaType"), String)
                        End If

                        Dim xMediaType2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("MediaType2")) Then
                            xMediaType2 = ""
                        Else
                            xMediaType2 = CType(dtCampaignDetails.Rows(incRows).Item("MediaType2"), String)
                        End If

                        Dim xMediaType3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("MediaType3")) Then
                            xMediaType3 = ""
                        Else
                            xMediaType3 = CType(dtCampaignDetails.Rows(incRows).Item("MediaType3"), String)
                        End If

                        Dim xMediaType4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("MediaType4")) Then
                            xMediaType4 = ""
                        Else
                            xMediaType4 = CType(dtCampaignDetails.Rows(incRows).Item("MediaType4"), String)
                        End If


                        Dim xTemplate As String
                        ' Template, Layout and Background fall back to "" like most text columns.
                        ' The language and colour columns near them fall back to the non-empty
                        ' values "EN" and "#000000" instead. Which default applies depends only on
                        ' which column is being read.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Template")) Then
                            xTemplate = ""
                        Else
                            xTemplate = CType(dtCampaignDetails.Rows(incRows).Item("Template"), String)
                        End If

                        ' A NULL language becomes "EN" instead of an empty string, so all four
                        ' language slots always carry a code.
                        Dim xLanguage1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Language1")) Then
                            xLanguage1 = "EN"
                        Else
                            ' Only NULL triggers the "EN" default, and a stored empty string is
                            ' kept. With Language1 "" and Language2 NULL on the server, the insert
                            ' receives "" and "EN".
                            xLanguage1 = CType(dtCampaignDetails.Rows(incRows).Item("Language1"), String)
                        End If

                        Dim xLanguage2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Language2")) Then
                            xLanguage2 = "EN"
                        Else
                            xLanguage2 = CType(dtCampaignDetails.Rows(incRows).Item("Language2"), String)
                        End If

                        Dim xLanguage3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Language3")) Then
                            xLanguage3 = "EN"
                        Else
                            xLanguage3 = CType(dtCampaignDetails.Rows(incRows).Item("Language3"), String)
                        End If

                        Dim xLanguage4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Language4")) Then
                            xLanguage4 = "EN"
                        Else
                            xLanguage4 = CType(dtCampaignDetails.Rows(incRows).Item("Language4"), String)
                        End If


                        Dim xLayout As String
                        ' Layout follows the plain NULL-to-empty rule and gets no default value,
                        ' unlike LayoutBGColor and LayoutBorderThick right after it.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Layout")) Then
                            xLayout = ""
                        Else
                            xLayout = CType(dtCampaignDetails.Rows(incRows).Item("Layout"), String)
                        End If

                        Dim xLayoutBGColor As String
                        ' A NULL colour becomes "#000000", the same default the four panel colours
                        ' below use.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("LayoutBGColor")) Then
                            xLayoutBGColor = "#000000"
                        Else
                            ' Only NULL triggers "#000000". A stored empty or malformed colour
                            ' such as "" or "red" passes through unchanged, since nothing here
                            ' checks the format.
                            xLayoutBGColor = CType(dtCampaignDetails.Rows(incRows).Item("LayoutBGColor"), String)
                        End If

                        ' A NULL border thickness becomes 10, the value the variable was declared
                        ' with.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("LayoutBorderThick")) Then
                            xLayoutBorderThick = 10
                        Else
                            ' If the server column is decimal or float, CType rounds half to even,
                            ' so 2.5 becomes 2 and 3.5 becomes 4. A value beyond the Integer range
                            ' throws OverflowException, which ends the pass in the outer catch.
                            xLayoutBorderThick = CType(dtCampaignDetails.Rows(incRows).Item("LayoutBorderThick"), Integer)
                        End If

                        Dim xPanelA_BGColor As String
                        ' Each of the four panel colours, A to D, has its own NULL test. One panel
                        ' can keep a stored colour while the others fall back to "#000000".
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("PanelA_BGColor")) Then
                            xPanelA_BGColor = "#000000"
                        Else
                            xPanelA_BGColor = CType(dtCampaignDetails.Rows(incRows).Item("PanelA_BGColor"), String)
                        End If

                        Dim xPanelB_BGColor As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("PanelB_BGColor")) Then
                            xPanelB_BGColor = "#000000"
                        Else
                            xPanelB_BGColor = CType(dtCampaignDetails.Rows(incRows).Item("PanelB_BGColor"), String)
                        End If

                        Dim xPanelC_BGColor As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("PanelC_BGColor")) Then
                            xPanelC_BGColor = "#000000"
                        Else
                            xPanelC_BGColor = CType(dtCampaignDetails.Rows(incRows).Item("PanelC_BGColor"), String)
                        End If

                        Dim xPanelD_BGColor As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("PanelD_BGColor")) Then
                            xPanelD_BGColor = "#000000"
                        Else
                            xPanelD_BGColor = CType(dtCampaignDetails.Rows(incRows).Item("PanelD_BGColor"), String)
                        End If

                        Dim xBackground As String
                        ' Background gets no colour default even though it follows the colour
                        ' fields. A NULL becomes "", like the other plain text columns.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Background")) Then
                            xBackground = ""
                        Else
                            xBackground = CType(dtCampaignDetails.Rows(incRows).Item("Background"), String)
                        End If

                        Dim xDescription As String
                        ' Description, Description2 and Description3 are the three unsuffixed
                        ' description columns. They are separate from Desc1 to Desc10 further
                        ' down, which go with PageTitle and are bound under other parameter names.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description")) Then
                            xDescription = ""
                        Else
                            xDescription = CType(dtCampaignDetails.Rows(incRows).Item("Description"), String)
                        End If

                        Dim xDescription2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description2")) Then
                            xDescription2 = ""
                        Else
                            xDescription2 = CType(dtCampaignDetails.Rows(incRows).Item("Description2"), String)
                        End If

                        Dim xDescription3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description3")) Then
                            xDescription3 = ""
                        Else
                            xDescription3 = CType(dtCampaignDetails.Rows(incRows).Item("Description3"), String)
                        End If

                        Dim xBusinessName As String
                        ' BusinessName through Graphic form the first block of business and
                        ' contact text. The 2, 3 and 4 blocks further down repeat the same columns
                        ' with their own suffixes, each closed by its own FileSize column.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("BusinessName")) Then
                            xBusinessName = ""
                        Else
                            xBusinessName = CType(dtCampaignDetails.Rows(incRows).Item("BusinessName"), String)
                        End If

                        Dim xAdd1 As String
                        ' None of the address, phone, email or web values is validated or trimmed.
                        ' Each is stored locally exactly as the server returns it, and NULL is the
                        ' only value changed, into "".
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Add1")) Then
                            xAdd1 = ""
                        Else
                            xAdd1 = CType(dtCampaignDetails.Rows(incRows).Item("Add1"), String)
                        End If

                        Dim xAdd2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Add2")) Then
                            xAdd2 = ""
                        Else
                            xAdd2 = CType(dtCampaignDetails.Rows(incRows).Item("Add2"), String)
                        End If

                        Dim xCity As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("City")) Then
                            xCity = ""
                        Else
                            xCity = CType(dtCampaignDetails.Rows(incRows).Item("City"), String)
                        End If

                        Dim xState As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("State")) Then
                            xState = ""
                        Else
                            xState = CType(dtCampaignDetails.Rows(incRows).Item("State"), String)
                        End If

                        Dim xZip As String
                        ' If Zip is a numeric column on the server, CType gives its digits without
                        ' leading zeros, so a stored 02134 arrives as "2134". A text column keeps
                        ' the zero.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Zip")) Then
                            xZip = ""
                        Else
                            xZip = CType(dtCampaignDetails.Rows(incRows).Item("Zip"), String)
                        End If

                        Dim xPhone As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Phone")) Then
                            xPhone = ""
                        Else
                            ' A text Phone keeps its spaces, dashes and brackets exactly as
                            ' entered on the server. A numeric one arrives as bare digits, in the
                            ' same way as Zip above.
                            xPhone = CType(dtCampaignDetails.Rows(incRows).Item("Phone"), String)
                        End If

                        Dim xFax As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Fax")) Then
                            xFax = ""
                        Else
                            xFax = CType(dtCampaignDetails.Rows(incRows).Item("Fax"), String)
                        End If

                        Dim xEmail As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Email")) Then
                            xEmail = ""
                        Else
                            xEmail = CType(dtCampaignDetails.Rows(incRows).Item("Email"), String)
                        End If

                        Dim xWebsite As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Website")) Then
                            xWebsite = ""
                        Else
                            xWebsite = CType(dtCampaignDetails.Rows(incRows).Item("Website"), String)
                        End If

                        Dim xLogo As String
                        ' Logo and Graphic are held as text. Nothing in this method downloads,
                        ' opens or checks the files they refer to.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Logo")) Then
                            xLogo = ""
                        Else
                            xLogo = CType(dtCampaignDetails.Rows(incRows).Item("Logo"), String)
                        End If

                        Dim xGraphic As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Graphic")) Then
                            xGraphic = ""
                        Else
                            xGraphic = CType(dtCampaignDetails.Rows(incRows).Item("Graphic"), String)
                        End If

                        Dim xShoutout As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Shoutout")) Then
                            xShoutout = ""
                        Else
                            ' A String has no length limit, so a long Shoutout reaches the insert
                            ' whole and is not cut here.
                            xShoutout = CType(dtCampaignDetails.Rows(incRows).Item("Shoutout"), String)
                        End If

                        ' A NULL duration is sent as 0 rather than being left out of the call.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Duration")) Then
                            xDuration = 0
                        Else
                            ' If Duration is stored as text on the server, CType parses it. "15"
                            ' becomes 15, while "15s" throws InvalidCastException into the outer
                            ' catch and ends the pass.
                            xDuration = CType(dtCampaignDetails.Rows(incRows).Item("Duration"), Integer)
                        End If

                        ' A NULL file size is sent as 0. FileSize2 to FileSize4 follow the same
                        ' rule.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("FileSize")) Then
                            xFileSize = 0
                        Else
                            ' A file size above 2147483647, such as a bigint value of 3000000000,
                            ' does not fit in an Integer. CType then throws OverflowException and
                            ' the pass ends in the outer catch. FileSize2 to FileSize4 share the
                            ' same limit.
                            xFileSize = CType(dtCampaignDetails.Rows(incRows).Item("FileSize"), Integer)
                        End If

                        Dim xDescription2_1 As String
                        ' Description2_1 opens the second block. It mirrors the unsuffixed block
                        ' column for column, from three description lines to Graphic2, and ends
                        ' with FileSize2.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description2_1")) Then
                            xDescription2_1 = ""
                        Else
                            xDescription2_1 = CType(dtCampaignDetails.Rows(incRows).Item("Description2_1"), String)
                        End If

                        Dim xDescription2_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description2_2")) Then
                            xDescription2_2 = ""
                        Else
                            xDescription2_2 = CType(dtCampaignDetails.Rows(incRows).Item("Description2_2"), String)
                        End If

                        Dim xDescription2_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description2_3")) Then
                            xDescription2_3 = ""
                        Else
                            xDescription2_3 = CType(dtCampaignDetails.Rows(incRows).Item("Description2_3"), String)
                        End If

                        Dim xBusinessName2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("BusinessName2")) Then
                            xBusinessName2 = ""
                        Else
                            xBusinessName2 = CType(dtCampaignDetails.Rows(incRows).Item("BusinessName2"), String)
                        End If

                        Dim xAdd2_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Add2_1")) Then
                            xAdd2_1 = ""
                        Else
                            xAdd2_1 = CType(dtCampaignDetails.Rows(incRows).Item("Add2_1"), String)
                        End If

                        Dim xAdd2_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Add2_2")) Then
                            xAdd2_2 = ""
                        Else
                            xAdd2_2 = CType(dtCampaignDetails.Rows(incRows).Item("Add2_2"), String)
                        End If

                        Dim xCity2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("City2")) Then
                            xCity2 = ""
                        Else
                            xCity2 = CType(dtCampaignDetails.Rows(incRows).Item("City2"), String)
                        End If

                        Dim xState2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("State2")) Then
                            xState2 = ""
                        Else
                            xState2 = CType(dtCampaignDetails.Rows(incRows).Item("State2"), String)
                        End If

                        Dim xZip2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Zip2")) Then
                            xZip2 = ""
                        Else
                            xZip2 = CType(dtCampaignDetails.Rows(incRows).Item("Zip2"), String)
                        End If

                        Dim xPhone2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Phone2")) Then
                            xPhone2 = ""
                        Else
                            xPhone2 = CType(dtCampaignDetails.Rows(incRows).Item("Phone2"), String)
                        End If

                        Dim xFax2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Fax2")) Then
                            xFax2 = ""
                        Else
                            xFax2 = CType(dtCampaignDetails.Rows(incRows).Item("Fax2"), String)
                        End If

                        Dim xEmail2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Email2")) Then
                            xEmail2 = ""
                        Else
                            xEmail2 = CType(dtCampaignDetails.Rows(incRows).Item("Email2"), String)
                        End If

                        Dim xWebsite2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Website2")) Then
                            xWebsite2 = ""
                        Else
                            xWebsite2 = CType(dtCampaignDetails.Rows(incRows).Item("Website2"), String)
                        End If

                        Dim xLogo2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Logo2")) Then
                            xLogo2 = ""
                        Else
                            xLogo2 = CType(dtCampaignDetails.Rows(incRows).Item("Logo2"), String)
                        End If

                        Dim xGraphic2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Graphic2")) Then
                            xGraphic2 = ""
                        Else
                            xGraphic2 = CType(dtCampaignDetails.Rows(incRows).Item("Graphic2"), String)
                        End If

                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("FileSize2")) Then
                            xFileSize2 = 0
                        Else
                            xFileSize2 = CType(dtCampaignDetails.Rows(incRows).Item("FileSize2"), Integer)
                        End If

                        Dim xDescription3_1 As String
                        ' Description3_1 opens the third block, built like the second and ending
                        ' with FileSize3.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description3_1")) Then
                            xDescription3_1 = ""
                        Else
                            xDescription3_1 = CType(dtCampaignDetails.Rows(incRows).Item("Description3_1"), String)
                        End If

                        Dim xDescription3_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description3_2")) Then
                            xDescription3_2 = ""
                        Else
                            xDescription3_2 = CType(dtCampaignDetails.Rows(incRows).Item("Description3_2"), String)
                        End If

                        Dim xDescription3_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description3_3")) Then
                            xDescription3_3 = ""
                        Else
                            xDescription3_3 = CType(dtCampaignDetails.Rows(incRows).Item("Description3_3"), String)
                        End If

                        Dim xBusinessName3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("BusinessName3")) Then
                            xBusinessName3 = ""
                        Else
                            xBusinessName3 = CType(dtCampaignDetails.Rows(incRows).Item("BusinessName3"), String)
                        End If

                        Dim xAdd3_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Add3_1")) Then
                            xAdd3_1 = ""
                        Else
                            xAdd3_1 = CType(dtCampaignDetails.Rows(incRows).Item("Add3_1"), String)
                        End If

                        Dim xAdd3_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Add3_2")) Then
                            xAdd3_2 = ""
                        Else
                            xAdd3_2 = CType(dtCampaignDetails.Rows(incRows).Item("Add3_2"), String)
                        End If

                        Dim xCity3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("City3")) Then
                            xCity3 = ""
                        Else
                            xCity3 = CType(dtCampaignDetails.Rows(incRows).Item("City3"), String)
                        End If

                        Dim xState3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("State3")) Then
                            xState3 = ""
                        Else
                            xState3 = CType(dtCampaignDetails.Rows(incRows).Item("State3"), String)
                        End If

                        Dim xZip3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Zip3")) Then
                            xZip3 = ""
                        Else
                            xZip3 = CType(dtCampaignDetails.Rows(incRows).Item("Zip3"), String)
                        End If

                        Dim xPhone3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Phone3")) Then
                            xPhone3 = ""
                        Else
                            xPhone3 = CType(dtCampaignDetails.Rows(incRows).Item("Phone3"), String)
                        End If

                        Dim xFax3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Fax3")) Then
                            xFax3 = ""
                        Else
                            xFax3 = CType(dtCampaignDetails.Rows(incRows).Item("Fax3"), String)
                        End If

                        Dim xEmail3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Email3")) Then
                            xEmail3 = ""
                        Else
                            xEmail3 = CType(dtCampaignDetails.Rows(incRows).Item("Email3"), String)
                        End If

                        Dim xWebsite3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Website3")) Then
                            xWebsite3 = ""
                        Else
                            xWebsite3 = CType(dtCampaignDetails.Rows(incRows).Item("Website3"), String)
                        End If

                        Dim xLogo3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Logo3")) Then
                            xLogo3 = ""
                        Else
                            xLogo3 = CType(dtCampaignDetails.Rows(incRows).Item("Logo3"), String)
                        End If

                        Dim xGraphic3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Graphic3")) Then
                            xGraphic3 = ""
                        Else
                            xGraphic3 = CType(dtCampaignDetails.Rows(incRows).Item("Graphic3"), String)
                        End If

                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("FileSize3")) Then
                            xFileSize3 = 0
                        Else
                            xFileSize3 = CType(dtCampaignDetails.Rows(incRows).Item("FileSize3"), Integer)
                        End If

                        Dim xDescription4_1 As String
                        ' Description4_1 opens the fourth and last block of this kind, ending with
                        ' FileSize4. No fifth block is read or sent.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description4_1")) Then
                            xDescription4_1 = ""
                        Else
                            xDescription4_1 = CType(dtCampaignDetails.Rows(incRows).Item("Description4_1"), String)
                        End If

                        Dim xDescription4_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description4_2")) Then
                            xDescription4_2 = ""
                        Else
                            xDescription4_2 = CType(dtCampaignDetails.Rows(incRows).Item("Description4_2"), String)
                        End If

                        Dim xDescription4_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Description4_3")) Then
                            xDescription4_3 = ""
                        Else
                            xDescription4_3 = CType(dtCampaignDetails.Rows(incRows).Item("Description4_3"), String)
                        End If

                        Dim xBusinessName4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("BusinessName4")) Then
                            xBusinessName4 = ""
                        Else
                            xBusinessName4 = CType(dtCampaignDetails.Rows(incRows).Item("BusinessName4"), String)
                        End If

                        Dim xAdd4_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Add4_1")) Then
                            xAdd4_1 = ""
                        Else
                            xAdd4_1 = CType(dtCampaignDetails.Rows(incRows).Item("Add4_1"), String)
                        End If

                        Dim xAdd4_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Add4_2")) Then
                            xAdd4_2 = ""
                        Else
                            xAdd4_2 = CType(dtCampaignDetails.Rows(incRows).Item("Add4_2"), String)
                        End If

                        Dim xCity4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("City4")) Then
                            xCity4 = ""
                        Else
                            xCity4 = CType(dtCampaignDetails.Rows(incRows).Item("City4"), String)
                        End If

                        Dim xState4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("State4")) Then
                            xState4 = ""
                        Else
                            xState4 = CType(dtCampaignDetails.Rows(incRows).Item("State4"), String)
                        End If

                        Dim xZip4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Zip4")) Then
                            xZip4 = ""
                        Else
                            xZip4 = CType(dtCampaignDetails.Rows(incRows).Item("Zip4"), String)
                        End If

                        Dim xPhone4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Phone4")) Then
                            xPhone4 = ""
                        Else
                            xPhone4 = CType(dtCampaignDetails.Rows(incRows).Item("Phone4"), String)
                        End If

                        Dim xFax4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Fax4")) Then
                            xFax4 = ""
                        Else
                            xFax4 = CType(dtCampaignDetails.Rows(incRows).Item("Fax4"), String)
                        End If

                        Dim xEmail4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Email4")) Then
                            xEmail4 = ""
                        Else
                            xEmail4 = CType(dtCampaignDetails.Rows(incRows).Item("Email4"), String)
                        End If

                        Dim xWebsite4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Website4")) Then
                            xWebsite4 = ""
                        Else
                            xWebsite4 = CType(dtCampaignDetails.Rows(incRows).Item("Website4"), String)
                        End If

                        Dim xLogo4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Logo4")) Then
                            xLogo4 = ""
                        Else
                            xLogo4 = CType(dtCampaignDetails.Rows(incRows).Item("Logo4"), String)
                        End If

                        Dim xGraphic4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Graphic4")) Then
                            xGraphic4 = ""
                        Else
                            xGraphic4 = CType(dtCampaignDetails.Rows(incRows).Item("Graphic4"), String)
                        End If

                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("FileSize4")) Then
                            xFileSize4 = 0
                        Else
                            xFileSize4 = CType(dtCampaignDetails.Rows(incRows).Item("FileSize4"), Integer)
                        End If

                        ' Weather zip codes and types come in four numbered pairs, and each NULL
                        ' becomes "".
                        Dim xWeatherZipCode1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("WeatherZipCode1")) Then
                            xWeatherZipCode1 = ""
                        Else
                            ' Each zip code and each type is read separately. A slot with a
                            ' WeatherZipCode and a NULL WeatherType is still sent, as a zip code
                            ' with an empty type.
                            xWeatherZipCode1 = CType(dtCampaignDetails.Rows(incRows).Item("WeatherZipCode1"), String)
                        End If

                        Dim xWeatherType1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("WeatherType1")) Then
                            xWeatherType1 = ""
                        Else
                            xWeatherType1 = CType(dtCampaignDetails.Rows(incRows).Item("WeatherType1"), String)
                        End If

                        Dim xWeatherZipCode2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("WeatherZipCode2")) Then
                            xWeatherZipCode2 = ""
                        Else
                            xWeatherZipCode2 = CType(dtCampaignDetails.Rows(incRows).Item("WeatherZipCode2"), String)
                        End If

                        Dim xWeatherType2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("WeatherType2")) Then
                            xWeatherType2 = ""
                        Else
                            xWeatherType2 = CType(dtCampaignDetails.Rows(incRows).Item("WeatherType2"), String)
                        End If

                        Dim xWeatherZipCode3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("WeatherZipCode3")) Then
                            xWeatherZipCode3 = ""
                        Else
                            xWeatherZipCode3 = CType(dtCampaignDetails.Rows(incRows).Item("WeatherZipCode3"), String)
                        End If

                        Dim xWeatherType3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("WeatherType3")) Then
                            xWeatherType3 = ""
                        Else
                            xWeatherType3 = CType(dtCampaignDetails.Rows(incRows).Item("WeatherType3"), String)
                        End If

                        Dim xWeatherZipCode4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("WeatherZipCode4")) Then
                            xWeatherZipCode4 = ""
                        Else
                            xWeatherZipCode4 = CType(dtCampaignDetails.Rows(incRows).Item("WeatherZipCode4"), String)
                        End If

                        Dim xWeatherType4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("WeatherType4")) Then
                            xWeatherType4 = ""
                        Else
                            xWeatherType4 = CType(dtCampaignDetails.Rows(incRows).Item("WeatherType4"), String)
                        End If

                        Dim xNewsCategory1 As String
                        ' NewsCategory1 to NewsCategory4 alternate with NewsWithImage1 to
                        ' NewsWithImage4, here and in the parameter list: one text value and one
                        ' flag per slot.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("NewsCategory1")) Then
                            xNewsCategory1 = ""
                        Else
                            xNewsCategory1 = CType(dtCampaignDetails.Rows(incRows).Item("NewsCategory1"), String)
                        End If

                        Dim xNewsWithImage1 As Boolean
                        ' A NULL news-with-image flag becomes False, and the weekday flags further
                        ' down do the same.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("NewsWithImage1")) Then
                            xNewsWithImage1 = False
                        Else
                            ' A bit column arrives as Boolean and passes through CType unchanged.
                            ' A text column holding "True" or "False" is parsed, while text such
                            ' as "yes" throws InvalidCastException into the outer catch.
                            xNewsWithImage1 = CType(dtCampaignDetails.Rows(incRows).Item("NewsWithImage1"), Boolean)
                        End If

                        Dim xNewsCategory2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("NewsCategory2")) Then
                            xNewsCategory2 = ""
                        Else
                            xNewsCategory2 = CType(dtCampaignDetails.Rows(incRows).Item("NewsCategory2"), String)
                        End If

                        Dim xNewsWithImage2 As Boolean
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("NewsWithImage2")) Then
                            xNewsWithImage2 = False
                        Else
                            xNewsWithImage2 = CType(dtCampaignDetails.Rows(incRows).Item("NewsWithImage2"), Boolean)
                        End If

                        Dim xNewsCategory3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("NewsCategory3")) Then
                            xNewsCategory3 = ""
                        Else
                            xNewsCategory3 = CType(dtCampaignDetails.Rows(incRows).Item("NewsCategory3"), String)
                        End If

                        Dim xNewsWithImage3 As Boolean
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("NewsWithImage3")) Then
                            xNewsWithImage3 = False
                        Else
                            xNewsWithImage3 = CType(dtCampaignDetails.Rows(incRows).Item("NewsWithImage3"), Boolean)
                        End If

                        Dim xNewsCategory4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("NewsCategory4")) Then
                            xNewsCategory4 = ""
                        Else
                            xNewsCategory4 = CType(dtCampaignDetails.Rows(incRows).Item("NewsCategory4"), String)
                        End If

                        Dim xNewsWithImage4 As Boolean
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("NewsWithImage4")) Then
                            xNewsWithImage4 = False
                        Else
                            xNewsWithImage4 = CType(dtCampaignDetails.Rows(incRows).Item("NewsWithImage4"), Boolean)
                        End If

                        Dim xHoroscopeType1 As String
                        ' The four horoscope types are plain text slots with an empty default.
                        ' Like the weather and news slots, each is independent of the others.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("HoroscopeType1")) Then
                            xHoroscopeType1 = ""
                        Else
                            xHoroscopeType1 = CType(dtCampaignDetails.Rows(incRows).Item("HoroscopeType1"), String)
                        End If

                        Dim xHoroscopeType2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("HoroscopeType2")) Then
                            xHoroscopeType2 = ""
                        Else
                            xHoroscopeType2 = CType(dtCampaignDetails.Rows(incRows).Item("HoroscopeType2"), String)
                        End If

                        Dim xHoroscopeType3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("HoroscopeType3")) Then
                            xHoroscopeType3 = ""
                        Else
                            xHoroscopeType3 = CType(dtCampaignDetails.Rows(incRows).Item("HoroscopeType3"), String)
                        End If

                        Dim xHoroscopeType4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("HoroscopeType4")) Then
                            xHoroscopeType4 = ""
                        Else
                            xHoroscopeType4 = CType(dtCampaignDetails.Rows(incRows).Item("HoroscopeType4"), String)
                        End If

                        ' PageTitle goes with the ten unsuffixed Desc, Price, Product and Image
                        ' slots. The 2_, 3_ and 4_ groups further down repeat the same ten slots
                        ' for PageTitle2 to PageTitle4, each with NULL turned into "".
                        Dim xPageTitle As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("PageTitle")) Then
                            xPageTitle = ""
                        Else
                            ' A page group with an empty PageTitle is still read and sent in full.
                            ' The title is not checked before its forty slots are read.
                            xPageTitle = CType(dtCampaignDetails.Rows(incRows).Item("PageTitle"), String)
                        End If

                        Dim xDesc1 As String
                        ' Desc1 to Desc10 are read as one run of ten, then the prices, products
                        ' and images as three more runs. The four values of one slot share only
                        ' their number, for example Desc3, Price3, Product3 and Image3.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc1")) Then
                            xDesc1 = ""
                        Else
                            xDesc1 = CType(dtCampaignDetails.Rows(incRows).Item("Desc1"), String)
                        End If

                        Dim xDesc2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2")) Then
                            xDesc2 = ""
                        Else
                            xDesc2 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2"), String)
                        End If

                        Dim xDesc3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3")) Then
                            xDesc3 = ""
                        Else
                            xDesc3 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3"), String)
                        End If

                        Dim xDesc4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4")) Then
                            xDesc4 = ""
                        Else
                            xDesc4 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4"), String)
                        End If

                        Dim xDesc5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc5")) Then
                            xDesc5 = ""
                        Else
                            xDesc5 = CType(dtCampaignDetails.Rows(incRows).Item("Desc5"), String)
                        End If

                        Dim xDesc6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc6")) Then
                            xDesc6 = ""
                        Else
                            xDesc6 = CType(dtCampaignDetails.Rows(incRows).Item("Desc6"), String)
                        End If

                        Dim xDesc7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc7")) Then
                            xDesc7 = ""
                        Else
                            xDesc7 = CType(dtCampaignDetails.Rows(incRows).Item("Desc7"), String)
                        End If

                        Dim xDesc8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc8")) Then
                            xDesc8 = ""
                        Else
                            xDesc8 = CType(dtCampaignDetails.Rows(incRows).Item("Desc8"), String)
                        End If

                        Dim xDesc9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc9")) Then
                            xDesc9 = ""
                        Else
                            xDesc9 = CType(dtCampaignDetails.Rows(incRows).Item("Desc9"), String)
                        End If

                        Dim xDesc10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc10")) Then
                            xDesc10 = ""
                        Else
                            xDesc10 = CType(dtCampaignDetails.Rows(incRows).Item("Desc10"), String)
                        End If

                        ' Prices are kept as text. If the server column is numeric, CType formats
                        ' it with the terminal's current culture, so 4.5 arrives as "4,5" where
                        ' the decimal separator is a comma.
                        Dim xPrice1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price1")) Then
                            xPrice1 = ""
                        Else
                            ' A text price column is passed through untouched, so "4.50" and "4.5"
                            ' are stored exactly as written and are not made equal.
                            xPrice1 = CType(dtCampaignDetails.Rows(incRows).Item("Price1"), String)
                        End If

                        Dim xPrice2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2")) Then
                            xPrice2 = ""
                        Else
                            xPrice2 = CType(dtCampaignDetails.Rows(incRows).Item("Price2"), String)
                        End If

                        Dim xPrice3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3")) Then
                            xPrice3 = ""
                        Else
                            xPrice3 = CType(dtCampaignDetails.Rows(incRows).Item("Price3"), String)
                        End If

                        Dim xPrice4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4")) Then
                            xPrice4 = ""
                        Else
                            xPrice4 = CType(dtCampaignDetails.Rows(incRows).Item("Price4"), String)
                        End If

                        Dim xPrice5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price5")) Then
                            xPrice5 = ""
                        Else
                            xPrice5 = CType(dtCampaignDetails.Rows(incRows).Item("Price5"), String)
                        End If

                        Dim xPrice6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price6")) Then
                            xPrice6 = ""
                        Else
                            xPrice6 = CType(dtCampaignDetails.Rows(incRows).Item("Price6"), String)
                        End If

                        Dim xPrice7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price7")) Then
                            xPrice7 = ""
                        Else
                            xPrice7 = CType(dtCampaignDetails.Rows(incRows).Item("Price7"), String)
                        End If

                        Dim xPrice8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price8")) Then
                            xPrice8 = ""
                        Else
                            xPrice8 = CType(dtCampaignDetails.Rows(incRows).Item("Price8"), String)
                        End If

                        Dim xPrice9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price9")) Then
                            xPrice9 = ""
                        Else
                            xPrice9 = CType(dtCampaignDetails.Rows(incRows).Item("Price9"), String)
                        End If

                        Dim xPrice10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price10")) Then
                            xPrice10 = ""
                        Else
                            xPrice10 = CType(dtCampaignDetails.Rows(incRows).Item("Price10"), String)
                        End If

                        Dim xProduct1 As String
                        ' An empty product name does not stop the row, because only an empty
                        ' AdName skips a campaign. Partly filled product slots are stored as they
                        ' are.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product1")) Then
                            xProduct1 = ""
                        Else
                            xProduct1 = CType(dtCampaignDetails.Rows(incRows).Item("Product1"), String)
                        End If

                        Dim xProduct2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2")) Then
                            xProduct2 = ""
                        Else
                            xProduct2 = CType(dtCampaignDetails.Rows(incRows).Item("Product2"), String)
                        End If

                        Dim xProduct3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3")) Then
                            xProduct3 = ""
                        Else
                            xProduct3 = CType(dtCampaignDetails.Rows(incRows).Item("Product3"), String)
                        End If

                        Dim xProduct4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4")) Then
                            xProduct4 = ""
                        Else
                            xProduct4 = CType(dtCampaignDetails.Rows(incRows).Item("Product4"), String)
                        End If

                        Dim xProduct5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product5")) Then
                            xProduct5 = ""
                        Else
                            xProduct5 = CType(dtCampaignDetails.Rows(incRows).Item("Product5"), String)
                        End If

                        Dim xProduct6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product6")) Then
                            xProduct6 = ""
                        Else
                            xProduct6 = CType(dtCampaignDetails.Rows(incRows).Item("Product6"), String)
                        End If

                        Dim xProduct7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product7")) Then
                            xProduct7 = ""
                        Else
                            xProduct7 = CType(dtCampaignDetails.Rows(incRows).Item("Product7"), String)
                        End If

                        Dim xProduct8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product8")) Then
                            xProduct8 = ""
                        Else
                            xProduct8 = CType(dtCampaignDetails.Rows(incRows).Item("Product8"), String)
                        End If

                        Dim xProduct9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product9")) Then
                            xProduct9 = ""
                        Else
                            xProduct9 = CType(dtCampaignDetails.Rows(incRows).Item("Product9"), String)
                        End If

                        Dim xProduct10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product10")) Then
                            xProduct10 = ""
                        Else
                            xProduct10 = CType(dtCampaignDetails.Rows(incRows).Item("Product10"), String)
                        End If

                        Dim xImage1 As String
                        ' Image slots hold text only. An image name here does not make this method
                        ' fetch or check the file.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image1")) Then
                            xImage1 = ""
                        Else
                            xImage1 = CType(dtCampaignDetails.Rows(incRows).Item("Image1"), String)
                        End If

                        Dim xImage2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2")) Then
                            xImage2 = ""
                        Else
                            xImage2 = CType(dtCampaignDetails.Rows(incRows).Item("Image2"), String)
                        End If

                        Dim xImage3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3")) Then
                            xImage3 = ""
                        Else
                            xImage3 = CType(dtCampaignDetails.Rows(incRows).Item("Image3"), String)
                        End If

                        Dim xImage4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4")) Then
                            xImage4 = ""
                        Else
                            xImage4 = CType(dtCampaignDetails.Rows(incRows).Item("Image4"), String)
                        End If

                        Dim xImage5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image5")) Then
                            xImage5 = ""
                        Else
                            xImage5 = CType(dtCampaignDetails.Rows(incRows).Item("Image5"), String)
                        End If

                        Dim xImage6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image6")) Then
                            xImage6 = ""
                        Else
                            xImage6 = CType(dtCampaignDetails.Rows(incRows).Item("Image6"), String)
                        End If

                        Dim xImage7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image7")) Then
                            xImage7 = ""
                        Else
                            xImage7 = CType(dtCampaignDetails.Rows(incRows).Item("Image7"), String)
                        End If

                        Dim xImage8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image8")) Then
                            xImage8 = ""
                        Else
                            xImage8 = CType(dtCampaignDetails.Rows(incRows).Item("Image8"), String)
                        End If

                        Dim xImage9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image9")) Then
                            xImage9 = ""
                        Else
                            xImage9 = CType(dtCampaignDetails.Rows(incRows).Item("Image9"), String)
                        End If

                        Dim xImage10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image10")) Then
                            xImage10 = ""
                        Else
                            xImage10 = CType(dtCampaignDetails.Rows(incRows).Item("Image10"), String)
                        End If

                        ' Same layout as the first group: one title, then ten slots each of Desc,
                        ' Price, Product and Image. The third and fourth groups follow the same
                        ' pattern.
                        Dim xPageTitle2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("PageTitle2")) Then
                            xPageTitle2 = ""
                        Else
                            xPageTitle2 = CType(dtCampaignDetails.Rows(incRows).Item("PageTitle2"), String)
                        End If

                        Dim xDesc2_1 As String
                        ' Desc2_1 and Description2_1 are different columns, read into different
                        ' variables and bound under different parameters. Swapping the two names
                        ' in a read or an AddWithValue would move text between fields without any
                        ' error.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2_1")) Then
                            xDesc2_1 = ""
                        Else
                            xDesc2_1 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2_1"), String)
                        End If

                        Dim xDesc2_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2_2")) Then
                            xDesc2_2 = ""
                        Else
                            xDesc2_2 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2_2"), String)
                        End If

                        Dim xDesc2_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2_3")) Then
                            xDesc2_3 = ""
                        Else
                            xDesc2_3 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2_3"), String)
                        End If

                        Dim xDesc2_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2_4")) Then
                            xDesc2_4 = ""
                        Else
                            xDesc2_4 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2_4"), String)
                        End If

                        Dim xDesc2_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2_5")) Then
                            xDesc2_5 = ""
                        Else
                            xDesc2_5 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2_5"), String)
                        End If

                        Dim xDesc2_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2_6")) Then
                            xDesc2_6 = ""
                        Else
                            xDesc2_6 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2_6"), String)
                        End If

                        Dim xDesc2_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2_7")) Then
                            xDesc2_7 = ""
                        Else
                            xDesc2_7 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2_7"), String)
                        End If

                        Dim xDesc2_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2_8")) Then
                            xDesc2_8 = ""
                        Else
                            xDesc2_8 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2_8"), String)
                        End If

                        Dim xDesc2_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2_9")) Then
                            xDesc2_9 = ""
                        Else
                            xDesc2_9 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2_9"), String)
                        End If

                        Dim xDesc2_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc2_10")) Then
                            xDesc2_10 = ""
                        Else
                            xDesc2_10 = CType(dtCampaignDetails.Rows(incRows).Item("Desc2_10"), String)
                        End If

                        Dim xPrice2_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2_1")) Then
                            xPrice2_1 = ""
                        Else
                            ' Price2_1 to Price2_10 follow Price1 to Price10: text in and text
                            ' out, with NULL turned into "" rather than 0. An empty price and a
                            ' missing one therefore look the same locally.
                            xPrice2_1 = CType(dtCampaignDetails.Rows(incRows).Item("Price2_1"), String)
                        End If

                        Dim xPrice2_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2_2")) Then
                            xPrice2_2 = ""
                        Else
                            xPrice2_2 = CType(dtCampaignDetails.Rows(incRows).Item("Price2_2"), String)
                        End If

                        Dim xPrice2_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2_3")) Then
                            xPrice2_3 = ""
                        Else
                            xPrice2_3 = CType(dtCampaignDetails.Rows(incRows).Item("Price2_3"), String)
                        End If

                        Dim xPrice2_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2_4")) Then
                            xPrice2_4 = ""
                        Else
                            xPrice2_4 = CType(dtCampaignDetails.Rows(incRows).Item("Price2_4"), String)
                        End If

                        Dim xPrice2_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2_5")) Then
                            xPrice2_5 = ""
                        Else
                            xPrice2_5 = CType(dtCampaignDetails.Rows(incRows).Item("Price2_5"), String)
                        End If

                        Dim xPrice2_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2_6")) Then
                            xPrice2_6 = ""
                        Else
                            xPrice2_6 = CType(dtCampaignDetails.Rows(incRows).Item("Price2_6"), String)
                        End If

                        Dim xPrice2_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2_7")) Then
                            xPrice2_7 = ""
                        Else
                            xPrice2_7 = CType(dtCampaignDetails.Rows(incRows).Item("Price2_7"), String)
                        End If

                        Dim xPrice2_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2_8")) Then
                            xPrice2_8 = ""
                        Else
                            xPrice2_8 = CType(dtCampaignDetails.Rows(incRows).Item("Price2_8"), String)
                        End If

                        Dim xPrice2_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2_9")) Then
                            xPrice2_9 = ""
                        Else
                            xPrice2_9 = CType(dtCampaignDetails.Rows(incRows).Item("Price2_9"), String)
                        End If

                        Dim xPrice2_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price2_10")) Then
                            xPrice2_10 = ""
                        Else
                            xPrice2_10 = CType(dtCampaignDetails.Rows(incRows).Item("Price2_10"), String)
                        End If

                        Dim xProduct2_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2_1")) Then
                            xProduct2_1 = ""
                        Else
                            xProduct2_1 = CType(dtCampaignDetails.Rows(incRows).Item("Product2_1"), String)
                        End If

                        Dim xProduct2_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2_2")) Then
                            xProduct2_2 = ""
                        Else
                            xProduct2_2 = CType(dtCampaignDetails.Rows(incRows).Item("Product2_2"), String)
                        End If

                        Dim xProduct2_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2_3")) Then
                            xProduct2_3 = ""
                        Else
                            xProduct2_3 = CType(dtCampaignDetails.Rows(incRows).Item("Product2_3"), String)
                        End If

                        Dim xProduct2_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2_4")) Then
                            xProduct2_4 = ""
                        Else
                            xProduct2_4 = CType(dtCampaignDetails.Rows(incRows).Item("Product2_4"), String)
                        End If

                        Dim xProduct2_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2_5")) Then
                            xProduct2_5 = ""
                        Else
                            xProduct2_5 = CType(dtCampaignDetails.Rows(incRows).Item("Product2_5"), String)
                        End If

                        Dim xProduct2_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2_6")) Then
                            xProduct2_6 = ""
                        Else
                            xProduct2_6 = CType(dtCampaignDetails.Rows(incRows).Item("Product2_6"), String)
                        End If

                        Dim xProduct2_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2_7")) Then
                            xProduct2_7 = ""
                        Else
                            xProduct2_7 = CType(dtCampaignDetails.Rows(incRows).Item("Product2_7"), String)
                        End If

                        Dim xProduct2_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2_8")) Then
                            xProduct2_8 = ""
                        Else
                            xProduct2_8 = CType(dtCampaignDetails.Rows(incRows).Item("Product2_8"), String)
                        End If

                        Dim xProduct2_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2_9")) Then
                            xProduct2_9 = ""
                        Else
                            xProduct2_9 = CType(dtCampaignDetails.Rows(incRows).Item("Product2_9"), String)
                        End If

                        Dim xProduct2_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product2_10")) Then
                            xProduct2_10 = ""
                        Else
                            xProduct2_10 = CType(dtCampaignDetails.Rows(incRows).Item("Product2_10"), String)
                        End If

                        Dim xImage2_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2_1")) Then
                            xImage2_1 = ""
                        Else
                            xImage2_1 = CType(dtCampaignDetails.Rows(incRows).Item("Image2_1"), String)
                        End If

                        Dim xImage2_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2_2")) Then
                            xImage2_2 = ""
                        Else
                            xImage2_2 = CType(dtCampaignDetails.Rows(incRows).Item("Image2_2"), String)
                        End If

                        Dim xImage2_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2_3")) Then
                            xImage2_3 = ""
                        Else
                            xImage2_3 = CType(dtCampaignDetails.Rows(incRows).Item("Image2_3"), String)
                        End If

                        Dim xImage2_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2_4")) Then
                            xImage2_4 = ""
                        Else
                            xImage2_4 = CType(dtCampaignDetails.Rows(incRows).Item("Image2_4"), String)
                        End If

                        Dim xImage2_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2_5")) Then
                            xImage2_5 = ""
                        Else
                            xImage2_5 = CType(dtCampaignDetails.Rows(incRows).Item("Image2_5"), String)
                        End If

                        Dim xImage2_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2_6")) Then
                            xImage2_6 = ""
                        Else
                            xImage2_6 = CType(dtCampaignDetails.Rows(incRows).Item("Image2_6"), String)
                        End If

                        Dim xImage2_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2_7")) Then
                            xImage2_7 = ""
                        Else
                            xImage2_7 = CType(dtCampaignDetails.Rows(incRows).Item("Image2_7"), String)
                        End If

                        Dim xImage2_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2_8")) Then
                            xImage2_8 = ""
                        Else
                            xImage2_8 = CType(dtCampaignDetails.Rows(incRows).Item("Image2_8"), String)
                        End If

                        Dim xImage2_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2_9")) Then
                            xImage2_9 = ""
                        Else
                            xImage2_9 = CType(dtCampaignDetails.Rows(incRows).Item("Image2_9"), String)
                        End If

                        Dim xImage2_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image2_10")) Then
                            xImage2_10 = ""
                        Else
                            xImage2_10 = CType(dtCampaignDetails.Rows(incRows).Item("Image2_10"), String)
                        End If

                        Dim xPageTitle3 As String
                        ' PageTitle3 begins the third page group. Its forty-one reads, one title
                        ' plus ten each of Desc, Price, Product and Image, match the forty-one
                        ' parameters bound under the same names further down.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("PageTitle3")) Then
                            xPageTitle3 = ""
                        Else
                            xPageTitle3 = CType(dtCampaignDetails.Rows(incRows).Item("PageTitle3"), String)
                        End If

                        Dim xDesc3_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3_1")) Then
                            xDesc3_1 = ""
                        Else
                            xDesc3_1 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3_1"), String)
                        End If

                        Dim xDesc3_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3_2")) Then
                            xDesc3_2 = ""
                        Else
                            xDesc3_2 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3_2"), String)
                        End If

                        Dim xDesc3_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3_3")) Then
                            xDesc3_3 = ""
                        Else
                            xDesc3_3 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3_3"), String)
                        End If

                        Dim xDesc3_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3_4")) Then
                            xDesc3_4 = ""
                        Else
                            xDesc3_4 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3_4"), String)
                        End If

                        Dim xDesc3_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3_5")) Then
                            xDesc3_5 = ""
                        Else
                            xDesc3_5 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3_5"), String)
                        End If

                        Dim xDesc3_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3_6")) Then
                            xDesc3_6 = ""
                        Else
                            xDesc3_6 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3_6"), String)
                        End If

                        Dim xDesc3_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3_7")) Then
                            xDesc3_7 = ""
                        Else
                            xDesc3_7 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3_7"), String)
                        End If

                        Dim xDesc3_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3_8")) Then
                            xDesc3_8 = ""
                        Else
                            xDesc3_8 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3_8"), String)
                        End If

                        Dim xDesc3_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3_9")) Then
                            xDesc3_9 = ""
                        Else
                            xDesc3_9 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3_9"), String)
                        End If

                        Dim xDesc3_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc3_10")) Then
                            xDesc3_10 = ""
                        Else
                            xDesc3_10 = CType(dtCampaignDetails.Rows(incRows).Item("Desc3_10"), String)
                        End If

                        Dim xPrice3_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3_1")) Then
                            xPrice3_1 = ""
                        Else
                            xPrice3_1 = CType(dtCampaignDetails.Rows(incRows).Item("Price3_1"), String)
                        End If

                        Dim xPrice3_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3_2")) Then
                            xPrice3_2 = ""
                        Else
                            xPrice3_2 = CType(dtCampaignDetails.Rows(incRows).Item("Price3_2"), String)
                        End If

                        Dim xPrice3_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3_3")) Then
                            xPrice3_3 = ""
                        Else
                            xPrice3_3 = CType(dtCampaignDetails.Rows(incRows).Item("Price3_3"), String)
                        End If

                        Dim xPrice3_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3_4")) Then
                            xPrice3_4 = ""
                        Else
                            xPrice3_4 = CType(dtCampaignDetails.Rows(incRows).Item("Price3_4"), String)
                        End If

                        Dim xPrice3_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3_5")) Then
                            xPrice3_5 = ""
                        Else
                            xPrice3_5 = CType(dtCampaignDetails.Rows(incRows).Item("Price3_5"), String)
                        End If

                        Dim xPrice3_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3_6")) Then
                            xPrice3_6 = ""
                        Else
                            xPrice3_6 = CType(dtCampaignDetails.Rows(incRows).Item("Price3_6"), String)
                        End If

                        Dim xPrice3_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3_7")) Then
                            xPrice3_7 = ""
                        Else
                            xPrice3_7 = CType(dtCampaignDetails.Rows(incRows).Item("Price3_7"), String)
                        End If

                        Dim xPrice3_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3_8")) Then
                            xPrice3_8 = ""
                        Else
                            xPrice3_8 = CType(dtCampaignDetails.Rows(incRows).Item("Price3_8"), String)
                        End If

                        Dim xPrice3_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3_9")) Then
                            xPrice3_9 = ""
                        Else
                            xPrice3_9 = CType(dtCampaignDetails.Rows(incRows).Item("Price3_9"), String)
                        End If

                        Dim xPrice3_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price3_10")) Then
                            xPrice3_10 = ""
                        Else
                            xPrice3_10 = CType(dtCampaignDetails.Rows(incRows).Item("Price3_10"), String)
                        End If

                        Dim xProduct3_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3_1")) Then
                            xProduct3_1 = ""
                        Else
                            xProduct3_1 = CType(dtCampaignDetails.Rows(incRows).Item("Product3_1"), String)
                        End If

                        Dim xProduct3_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3_2")) Then
                            xProduct3_2 = ""
                        Else
                            xProduct3_2 = CType(dtCampaignDetails.Rows(incRows).Item("Product3_2"), String)
                        End If

                        Dim xProduct3_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3_3")) Then
                            xProduct3_3 = ""
                        Else
                            xProduct3_3 = CType(dtCampaignDetails.Rows(incRows).Item("Product3_3"), String)
                        End If

                        Dim xProduct3_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3_4")) Then
                            xProduct3_4 = ""
                        Else
                            xProduct3_4 = CType(dtCampaignDetails.Rows(incRows).Item("Product3_4"), String)
                        End If

                        Dim xProduct3_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3_5")) Then
                            xProduct3_5 = ""
                        Else
                            xProduct3_5 = CType(dtCampaignDetails.Rows(incRows).Item("Product3_5"), String)
                        End If

                        Dim xProduct3_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3_6")) Then
                            xProduct3_6 = ""
                        Else
                            xProduct3_6 = CType(dtCampaignDetails.Rows(incRows).Item("Product3_6"), String)
                        End If

                        Dim xProduct3_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3_7")) Then
                            xProduct3_7 = ""
                        Else
                            xProduct3_7 = CType(dtCampaignDetails.Rows(incRows).Item("Product3_7"), String)
                        End If

                        Dim xProduct3_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3_8")) Then
                            xProduct3_8 = ""
                        Else
                            xProduct3_8 = CType(dtCampaignDetails.Rows(incRows).Item("Product3_8"), String)
                        End If

                        Dim xProduct3_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3_9")) Then
                            xProduct3_9 = ""
                        Else
                            xProduct3_9 = CType(dtCampaignDetails.Rows(incRows).Item("Product3_9"), String)
                        End If

                        Dim xProduct3_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product3_10")) Then
                            xProduct3_10 = ""
                        Else
                            xProduct3_10 = CType(dtCampaignDetails.Rows(incRows).Item("Product3_10"), String)
                        End If

                        Dim xImage3_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3_1")) Then
                            xImage3_1 = ""
                        Else
                            xImage3_1 = CType(dtCampaignDetails.Rows(incRows).Item("Image3_1"), String)
                        End If

                        Dim xImage3_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3_2")) Then
                            xImage3_2 = ""
                        Else
                            xImage3_2 = CType(dtCampaignDetails.Rows(incRows).Item("Image3_2"), String)
                        End If

                        Dim xImage3_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3_3")) Then
                            xImage3_3 = ""
                        Else
                            xImage3_3 = CType(dtCampaignDetails.Rows(incRows).Item("Image3_3"), String)
                        End If

                        Dim xImage3_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3_4")) Then
                            xImage3_4 = ""
                        Else
                            xImage3_4 = CType(dtCampaignDetails.Rows(incRows).Item("Image3_4"), String)
                        End If

                        Dim xImage3_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3_5")) Then
                            xImage3_5 = ""
                        Else
                            xImage3_5 = CType(dtCampaignDetails.Rows(incRows).Item("Image3_5"), String)
                        End If

                        Dim xImage3_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3_6")) Then
                            xImage3_6 = ""
                        Else
                            xImage3_6 = CType(dtCampaignDetails.Rows(incRows).Item("Image3_6"), String)
                        End If

                        Dim xImage3_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3_7")) Then
                            xImage3_7 = ""
                        Else
                            xImage3_7 = CType(dtCampaignDetails.Rows(incRows).Item("Image3_7"), String)
                        End If

                        Dim xImage3_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3_8")) Then
                            xImage3_8 = ""
                        Else
                            xImage3_8 = CType(dtCampaignDetails.Rows(incRows).Item("Image3_8"), String)
                        End If

                        Dim xImage3_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3_9")) Then
                            xImage3_9 = ""
                        Else
                            xImage3_9 = CType(dtCampaignDetails.Rows(incRows).Item("Image3_9"), String)
                        End If

                        Dim xImage3_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image3_10")) Then
                            xImage3_10 = ""
                        Else
                            xImage3_10 = CType(dtCampaignDetails.Rows(incRows).Item("Image3_10"), String)
                        End If

                        Dim xPageTitle4 As String
                        ' PageTitle4 begins the fourth and last page group, laid out like the
                        ' third.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("PageTitle4")) Then
                            xPageTitle4 = ""
                        Else
                            xPageTitle4 = CType(dtCampaignDetails.Rows(incRows).Item("PageTitle4"), String)
                        End If

                        Dim xDesc4_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4_1")) Then
                            xDesc4_1 = ""
                        Else
                            xDesc4_1 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4_1"), String)
                        End If

                        Dim xDesc4_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4_2")) Then
                            xDesc4_2 = ""
                        Else
                            xDesc4_2 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4_2"), String)
                        End If

                        Dim xDesc4_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4_3")) Then
                            xDesc4_3 = ""
                        Else
                            xDesc4_3 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4_3"), String)
                        End If

                        Dim xDesc4_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4_4")) Then
                            xDesc4_4 = ""
                        Else
                            xDesc4_4 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4_4"), String)
                        End If

                        Dim xDesc4_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4_5")) Then
                            xDesc4_5 = ""
                        Else
                            xDesc4_5 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4_5"), String)
                        End If

                        Dim xDesc4_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4_6")) Then
                            xDesc4_6 = ""
                        Else
                            xDesc4_6 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4_6"), String)
                        End If

                        Dim xDesc4_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4_7")) Then
                            xDesc4_7 = ""
                        Else
                            xDesc4_7 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4_7"), String)
                        End If

                        Dim xDesc4_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4_8")) Then
                            xDesc4_8 = ""
                        Else
                            xDesc4_8 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4_8"), String)
                        End If

                        Dim xDesc4_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4_9")) Then
                            xDesc4_9 = ""
                        Else
                            xDesc4_9 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4_9"), String)
                        End If

                        Dim xDesc4_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Desc4_10")) Then
                            xDesc4_10 = ""
                        Else
                            xDesc4_10 = CType(dtCampaignDetails.Rows(incRows).Item("Desc4_10"), String)
                        End If

                        Dim xPrice4_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4_1")) Then
                            xPrice4_1 = ""
                        Else
                            xPrice4_1 = CType(dtCampaignDetails.Rows(incRows).Item("Price4_1"), String)
                        End If

                        Dim xPrice4_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4_2")) Then
                            xPrice4_2 = ""
                        Else
                            xPrice4_2 = CType(dtCampaignDetails.Rows(incRows).Item("Price4_2"), String)
                        End If

                        Dim xPrice4_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4_3")) Then
                            xPrice4_3 = ""
                        Else
                            xPrice4_3 = CType(dtCampaignDetails.Rows(incRows).Item("Price4_3"), String)
                        End If

                        Dim xPrice4_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4_4")) Then
                            xPrice4_4 = ""
                        Else
                            xPrice4_4 = CType(dtCampaignDetails.Rows(incRows).Item("Price4_4"), String)
                        End If

                        Dim xPrice4_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4_5")) Then
                            xPrice4_5 = ""
                        Else
                            xPrice4_5 = CType(dtCampaignDetails.Rows(incRows).Item("Price4_5"), String)
                        End If

                        Dim xPrice4_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4_6")) Then
                            xPrice4_6 = ""
                        Else
                            xPrice4_6 = CType(dtCampaignDetails.Rows(incRows).Item("Price4_6"), String)
                        End If

                        Dim xPrice4_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4_7")) Then
                            xPrice4_7 = ""
                        Else
                            xPrice4_7 = CType(dtCampaignDetails.Rows(incRows).Item("Price4_7"), String)
                        End If

                        Dim xPrice4_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4_8")) Then
                            xPrice4_8 = ""
                        Else
                            xPrice4_8 = CType(dtCampaignDetails.Rows(incRows).Item("Price4_8"), String)
                        End If

                        Dim xPrice4_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4_9")) Then
                            xPrice4_9 = ""
                        Else
                            xPrice4_9 = CType(dtCampaignDetails.Rows(incRows).Item("Price4_9"), String)
                        End If

                        Dim xPrice4_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Price4_10")) Then
                            xPrice4_10 = ""
                        Else
                            xPrice4_10 = CType(dtCampaignDetails.Rows(incRows).Item("Price4_10"), String)
                        End If

                        Dim xProduct4_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4_1")) Then
                            xProduct4_1 = ""
                        Else
                            xProduct4_1 = CType(dtCampaignDetails.Rows(incRows).Item("Product4_1"), String)
                        End If

                        Dim xProduct4_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4_2")) Then
                            xProduct4_2 = ""
                        Else
                            xProduct4_2 = CType(dtCampaignDetails.Rows(incRows).Item("Product4_2"), String)
                        End If

                        Dim xProduct4_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4_3")) Then
                            xProduct4_3 = ""
                        Else
                            xProduct4_3 = CType(dtCampaignDetails.Rows(incRows).Item("Product4_3"), String)
                        End If

                        Dim xProduct4_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4_4")) Then
                            xProduct4_4 = ""
                        Else
                            xProduct4_4 = CType(dtCampaignDetails.Rows(incRows).Item("Product4_4"), String)
                        End If

                        Dim xProduct4_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4_5")) Then
                            xProduct4_5 = ""
                        Else
                            xProduct4_5 = CType(dtCampaignDetails.Rows(incRows).Item("Product4_5"), String)
                        End If

                        Dim xProduct4_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4_6")) Then
                            xProduct4_6 = ""
                        Else
                            xProduct4_6 = CType(dtCampaignDetails.Rows(incRows).Item("Product4_6"), String)
                        End If

                        Dim xProduct4_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4_7")) Then
                            xProduct4_7 = ""
                        Else
                            xProduct4_7 = CType(dtCampaignDetails.Rows(incRows).Item("Product4_7"), String)
                        End If

                        Dim xProduct4_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4_8")) Then
                            xProduct4_8 = ""
                        Else
                            xProduct4_8 = CType(dtCampaignDetails.Rows(incRows).Item("Product4_8"), String)
                        End If

                        Dim xProduct4_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4_9")) Then
                            xProduct4_9 = ""
                        Else
                            xProduct4_9 = CType(dtCampaignDetails.Rows(incRows).Item("Product4_9"), String)
                        End If

                        Dim xProduct4_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Product4_10")) Then
                            xProduct4_10 = ""
                        Else
                            xProduct4_10 = CType(dtCampaignDetails.Rows(incRows).Item("Product4_10"), String)
                        End If

                        Dim xImage4_1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4_1")) Then
                            xImage4_1 = ""
                        Else
                            xImage4_1 = CType(dtCampaignDetails.Rows(incRows).Item("Image4_1"), String)
                        End If

                        Dim xImage4_2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4_2")) Then
                            xImage4_2 = ""
                        Else
                            xImage4_2 = CType(dtCampaignDetails.Rows(incRows).Item("Image4_2"), String)
                        End If

                        Dim xImage4_3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4_3")) Then
                            xImage4_3 = ""
                        Else
                            xImage4_3 = CType(dtCampaignDetails.Rows(incRows).Item("Image4_3"), String)
                        End If

                        Dim xImage4_4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4_4")) Then
                            xImage4_4 = ""
                        Else
                            xImage4_4 = CType(dtCampaignDetails.Rows(incRows).Item("Image4_4"), String)
                        End If

                        Dim xImage4_5 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4_5")) Then
                            xImage4_5 = ""
                        Else
                            xImage4_5 = CType(dtCampaignDetails.Rows(incRows).Item("Image4_5"), String)
                        End If

                        Dim xImage4_6 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4_6")) Then
                            xImage4_6 = ""
                        Else
                            xImage4_6 = CType(dtCampaignDetails.Rows(incRows).Item("Image4_6"), String)
                        End If

                        Dim xImage4_7 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4_7")) Then
                            xImage4_7 = ""
                        Else
                            xImage4_7 = CType(dtCampaignDetails.Rows(incRows).Item("Image4_7"), String)
                        End If

                        Dim xImage4_8 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4_8")) Then
                            xImage4_8 = ""
                        Else
                            xImage4_8 = CType(dtCampaignDetails.Rows(incRows).Item("Image4_8"), String)
                        End If

                        Dim xImage4_9 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4_9")) Then
                            xImage4_9 = ""
                        Else
                            xImage4_9 = CType(dtCampaignDetails.Rows(incRows).Item("Image4_9"), String)
                        End If

                        Dim xImage4_10 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Image4_10")) Then
                            xImage4_10 = ""
                        Else
                            ' Image4_10 is the last of the 160 page-slot reads: four groups of
                            ' forty, each preceded by its PageTitle column.
                            xImage4_10 = CType(dtCampaignDetails.Rows(incRows).Item("Image4_10"), String)
                        End If

                        ' The four audio names follow the same NULL-to-empty rule and are passed
                        ' under matching parameter names.
                        Dim xAudio1 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Audio1")) Then
                            xAudio1 = ""
                        Else
                            xAudio1 = CType(dtCampaignDetails.Rows(incRows).Item("Audio1"), String)
                        End If

                        Dim xAudio2 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Audio2")) Then
                            xAudio2 = ""
                        Else
                            xAudio2 = CType(dtCampaignDetails.Rows(incRows).Item("Audio2"), String)
                        End If

                        Dim xAudio3 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Audio3")) Then
                            xAudio3 = ""
                        Else
                            xAudio3 = CType(dtCampaignDetails.Rows(incRows).Item("Audio3"), String)
                        End If

                        Dim xAudio4 As String
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Audio4")) Then
                            xAudio4 = ""
                        Else
                            xAudio4 = CType(dtCampaignDetails.Rows(incRows).Item("Audio4"), String)
                        End If

                        Dim xMonday As Boolean
                        ' A NULL weekday is sent as False, the same as a day that is switched off.
                        ' If the server column is numeric rather than bit, CType turns any
                        ' non-zero value into True.
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Monday")) Then
                            xMonday = False
                        Else
                            xMonday = CType(dtCampaignDetails.Rows(incRows).Item("Monday"), Boolean)
                        End If

                        Dim xTuesday As Boolean
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Tuesday")) Then
                            ' Each weekday is read on its own, so a row whose seven flags are all
                            ' NULL or False is still inserted. Nothing here requires at least one
                            ' day to be on.
                            xTuesday = False
                        Else
                            xTuesday = CType(dtCampaignDetails.Rows(incRows).Item("Tuesday"), Boolean)
                        End If

                        Dim xWednesday As Boolean
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Wednesday")) Then
                            xWednesday = False
                        Else
                            xWednesday = CType(dtCampaignDetails.Rows(incRows).Item("Wednesday"), Boolean)
                        End If

                        Dim xThursday As Boolean
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Thursday")) Then
                            xThursday = False
                        Else
                            xThursday = CType(dtCampaignDetails.Rows(incRows).Item("Thursday"), Boolean)
                        End If

                        Dim xFriday As Boolean
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Friday")) Then
                            xFriday = False
                        Else
                            xFriday = CType(dtCampaignDetails.Rows(incRows).Item("Friday"), Boolean)
                        End If

                        Dim xSaturday As Boolean
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Saturday")) Then
                            xSaturday = False
                        Else
                            xSaturday = CType(dtCampaignDetails.Rows(incRows).Item("Saturday"), Boolean)
                        End If

                        Dim xSunday As Boolean
                        If IsDBNull(dtCampaignDetails.Rows(incRows).Item("Sunday")) Then
                            xSunday = False
                        Else
                            xSunday = CType(dtCampaignDetails.Rows(incRows).Item("Sunday"), Boolean)
                        End If

                        ' Printed before the check below, so the console also shows the name of a
                        ' row that is skipped.
                        Console.WriteLine("AdName: " + xAdName)

                        ' Len returns 0 for both an empty string and Nothing, and a NULL AdName
                        ' was already turned into "" above. Such a row is skipped: the jump goes
                        ' to the counter below, so later rows are still inserted and the "Get
                        ' Content" status entry at the end is still written.
                        If Len(xAdName) < 1 Then
                            ' The message names no campaign. The AdName line printed just before
                            ' it is the only hint to which row was skipped, and with an empty name
                            ' that line reads just "AdName: ".
                            Console.WriteLine("Campaign was not updated, due to insufficient information.")
                            ' The label sits outside the Try below, which VB requires, since GoTo
                            ' cannot jump into a Try block. The skipped row opens no connection
                            ' and makes no insert, yet it still counts toward incRows and toward
                            ' the final "Done" figure.
                            GoTo IncRowsLabel
                        End If

                        'Process rowFetched
                        Dim tempConn As SqlConnection
                        ' Each row gets a new local connection, opened outside the Try below. If
                        ' Open fails, the exception goes to the outer catch and the pass ends. A
                        ' failure inside the Try loses only this row.
                        tempConn = New SqlConnection(My.Settings.ixsaVexConnectionString)
                        ' Open runs before the Try, so the Finally below only ever closes a
                        ' connection that did open.
                        tempConn.Open()

                        ' Everything from building the command to ExecuteNonQuery sits in this
                        ' Try, so a parameter mismatch, a type conversion error or a procedure
                        ' error affects only the current row. Each call uses SqlCommand's default
                        ' timeout of 30 seconds, and a timeout also costs only this row.
                        Try
                            ' With CommandType.StoredProcedure, SqlClient binds parameters by
                            ' name, so the order of the AddWithValue calls does not matter. Every
                            ' name must still match a parameter of InsertCampaignDetails. A name
                            ' the procedure does not declare, or a required one left out, makes
                            ' ExecuteNonQuery throw for every row.
                            Dim myCommand As New SqlCommand("InsertCampaignDetails", tempConn)
                            ' A new command is built for each row with its own parameter
                            ' collection, so no parameter value from the previous campaign carries
                            ' over to this one.
                            myCommand.CommandType = CommandType.StoredProcedure

                            ' The server's CampaignID is kept. The first block orders by this
                            ' value when it picks the base for the next UpdateRef.
                            myCommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
                            ' The parameter is named @NewUpdateRef, not @UpdateRef. Every row of
                            ' this pass carries the same value, so one download's rows can be told
                            ' apart from earlier ones by it.
                            myCommand.Parameters.AddWithValue("@NewUpdateRef", UpdateRef)

                            myCommand.Parameters.AddWithValue("@Status", xStatus)
                            ' AddWithValue infers the SQL type from the .NET value: String becomes
                            ' NVarChar, Integer becomes Int and Boolean becomes Bit. Every NULL
                            ' column was already turned into "", 0, False, "EN" or "#000000"
                            ' above, so no parameter here is sent as NULL.
                            myCommand.Parameters.AddWithValue("@AdType", xAdType)
                            myCommand.Parameters.AddWithValue("@AdType2", xAdType2)
                            myCommand.Parameters.AddWithValue("@AdType3", xAdType3)
                            myCommand.Parameters.AddWithValue("@AdType4", xAdType4)
                            myCommand.Parameters.AddWithValue("@Orientation", xOrientation)
                            myCommand.Parameters.AddWithValue("@AdSpreadStatus", xAdSpreadStatus)
                            ' This @Advertiser belongs to the insert command and is unrelated to
                            ' the @Advertiser bound to the download query; the two live on
                            ' different commands and connections.
                            myCommand.Parameters.AddWithValue("@Advertiser", xAdvertiser)
                            myCommand.Parameters.AddWithValue("@AdvertiserTitle", xAdvertiserTitle)
                            myCommand.Parameters.AddWithValue("@AdFileName", xAdFileName)
                            myCommand.Parameters.AddWithValue("@AdFileName2", xAdFileName2)
                            myCommand.Parameters.AddWithValue("@AdFileName3", xAdFileName3)
                            myCommand.Parameters.AddWithValue("@AdFileName4", xAdFileName4)
                            ' @AdName is never "" here, because rows with an empty AdName jumped
                            ' past this block to the counter.
                            myCommand.Parameters.AddWithValue("@AdName", xAdName)
                            myCommand.Parameters.AddWithValue("@MediaType", xMediaType)
                            myCommand.Parameters.AddWithValue("@MediaType2", xMediaType2)
                            myCommand.Parameters.AddWithValue("@MediaType3", xMediaType3)
                            myCommand.Parameters.AddWithValue("@MediaType4", xMediaType4)

                            myCommand.Parameters.AddWithValue("@Template", xTemplate)
                            myCommand.Parameters.AddWithValue("@Language1", xLanguage1)
                            myCommand.Parameters.AddWithValue("@Language2", xLanguage2)
                            myCommand.Parameters.AddWithValue("@Language3", xLanguage3)
                            myCommand.Parameters.AddWithValue("@Language4", xLanguage4)

                            myCommand.Parameters.AddWithValue("@Layout", xLayout)
                            myCommand.Parameters.AddWithValue("@LayoutBGColor", xLayoutBGColor)
                            ' For a NULL source value this is 10, the declared value, not 0 like
                            ' @Duration and the file sizes.
                            myCommand.Parameters.AddWithValue("@LayoutBorderThick", xLayoutBorderThick)

                            myCommand.Parameters.AddWithValue("@PanelA_BGColor", xPanelA_BGColor)
                            myCommand.Parameters.AddWithValue("@PanelB_BGColor", xPanelB_BGColor)
                            myCommand.Parameters.AddWithValue("@PanelC_BGColor", xPanelC_BGColor)
                            myCommand.Parameters.AddWithValue("@PanelD_BGColor", xPanelD_BGColor)

                            myCommand.Parameters.AddWithValue("@Background", xBackground)
                            myCommand.Parameters.AddWithValue("@Description", xDescription)
                            myCommand.Parameters.AddWithValue("@Description2", xDescription2)
                            myCommand.Parameters.AddWithValue("@Description3", xDescription3)
                            myCommand.Parameters.AddWithValue("@BusinessName", xBusinessName)
                            myCommand.Parameters.AddWithValue("@Add1", xAdd1)
                            myCommand.Parameters.AddWithValue("@Add2", xAdd2)
                            myCommand.Parameters.AddWithValue("@City", xCity)
                            myCommand.Parameters.AddWithValue("@State", xState)
                            myCommand.Parameters.AddWithValue("@Zip", xZip)
                            myCommand.Parameters.AddWithValue("@Phone", xPhone)
                            myCommand.Parameters.AddWithValue("@Fax", xFax)
                            myCommand.Parameters.AddWithValue("@Email", xEmail)
                            myCommand.Parameters.AddWithValue("@Website", xWebsite)
                            myCommand.Parameters.AddWithValue("@Logo", xLogo)
                            myCommand.Parameters.AddWithValue("@Graphic", xGraphic)

                            myCommand.Parameters.AddWithValue("@Shoutout", xShoutout)
                            ' @Duration and @FileSize are sent as 0 for NULL, so a stored 0 and a
                            ' missing value look the same after the insert.
                            myCommand.Parameters.AddWithValue("@Duration", xDuration)
                            myCommand.Parameters.AddWithValue("@FileSize", xFileSize)

                            ' Weather values are bound as zip code then type for each slot. A slot
                            ' with both values empty is still sent, as two empty strings.
                            myCommand.Parameters.AddWithValue("@WeatherZipCode1", xWeatherZipCode1)
                            myCommand.Parameters.AddWithValue("@WeatherType1", xWeatherType1)
                            myCommand.Parameters.AddWithValue("@WeatherZipCode2", xWeatherZipCode2)
                            myCommand.Parameters.AddWithValue("@WeatherType2", xWeatherType2)
                            myCommand.Parameters.AddWithValue("@WeatherZipCode3", xWeatherZipCode3)
                            myCommand.Parameters.AddWithValue("@WeatherType3", xWeatherType3)
                            myCommand.Parameters.AddWithValue("@WeatherZipCode4", xWeatherZipCode4)
                            myCommand.Parameters.AddWithValue("@WeatherType4", xWeatherType4)

                            myCommand.Parameters.AddWithValue("@NewsCategory1", xNewsCategory1)
                            myCommand.Parameters.AddWithValue("@NewsWithImage1", xNewsWithImage1)
                            myCommand.Parameters.AddWithValue("@NewsCategory2", xNewsCategory2)
                            myCommand.Parameters.AddWithValue("@NewsWithImage2", xNewsWithImage2)
                            myCommand.Parameters.AddWithValue("@NewsCategory3", xNewsCategory3)
                            myCommand.Parameters.AddWithValue("@NewsWithImage3", xNewsWithImage3)
                            myCommand.Parameters.AddWithValue("@NewsCategory4", xNewsCategory4)
                            myCommand.Parameters.AddWithValue("@NewsWithImage4", xNewsWithImage4)

                            myCommand.Parameters.AddWithValue("@HoroscopeType1", xHoroscopeType1)
                            myCommand.Parameters.AddWithValue("@HoroscopeType2", xHoroscopeType2)
                            myCommand.Parameters.AddWithValue("@HoroscopeType3", xHoroscopeType3)
                            myCommand.Parameters.AddWithValue("@HoroscopeType4", xHoroscopeType4)

                            ' @PageTitle is bound here, among the second contact block, while its
                            ' Desc, Price, Product and Image slots are bound only after
                            ' @FileSize4. @PageTitle2 to @PageTitle4 each sit next to their own
                            ' slots.
                            myCommand.Parameters.AddWithValue("@PageTitle", xPageTitle)
                            myCommand.Parameters.AddWithValue("@Description2_1", xDescription2_1)
                            myCommand.Parameters.AddWithValue("@Description2_2", xDescription2_2)
                            myCommand.Parameters.AddWithValue("@Description2_3", xDescription2_3)
                            myCommand.Parameters.AddWithValue("@BusinessName2", xBusinessName2)
                            myCommand.Parameters.AddWithValue("@Add2_1", xAdd2_1)
                            myCommand.Parameters.AddWithValue("@Add2_2", xAdd2_2)
                            myCommand.Parameters.AddWithValue("@City2", xCity2)
                            myCommand.Parameters.AddWithValue("@State2", xState2)
                            myCommand.Parameters.AddWithValue("@Zip2", xZip2)
                            myCommand.Parameters.AddWithValue("@Phone2", xPhone2)
                            myCommand.Parameters.AddWithValue("@Fax2", xFax2)
                            myCommand.Parameters.AddWithValue("@Email2", xEmail2)
                            myCommand.Parameters.AddWithValue("@Website2", xWebsite2)
                            myCommand.Parameters.AddWithValue("@Logo2", xLogo2)
                            myCommand.Parameters.AddWithValue("@Graphic2", xGraphic2)
                            myCommand.Parameters.AddWithValue("@FileSize2", xFileSize2)

                            myCommand.Parameters.AddWithValue("@Description3_1", xDescription3_1)
                            myCommand.Parameters.AddWithValue("@Description3_2", xDescription3_2)
                            myCommand.Parameters.AddWithValue("@Description3_3", xDescription3_3)
                            myCommand.Parameters.AddWithValue("@BusinessName3", xBusinessName3)
                            myCommand.Parameters.AddWithValue("@Add3_1", xAdd3_1)
                            myCommand.Parameters.AddWithValue("@Add3_2", xAdd3_2)
                            myCommand.Parameters.AddWithValue("@City3", xCity3)
                            myCommand.Parameters.AddWithValue("@State3", xState3)
                            myCommand.Parameters.AddWithValue("@Zip3", xZip3)
                            myCommand.Parameters.AddWithValue("@Phone3", xPhone3)
                            myCommand.Parameters.AddWithValue("@Fax3", xFax3)
                            myCommand.Parameters.AddWithValue("@Email3", xEmail3)
                            myCommand.Parameters.AddWithValue("@Website3", xWebsite3)
                            myCommand.Parameters.AddWithValue("@Logo3", xLogo3)
                            myCommand.Parameters.AddWithValue("@Graphic3", xGraphic3)
                            myCommand.Parameters.AddWithValue("@FileSize3", xFileSize3)

                            myCommand.Parameters.AddWithValue("@Description4_1", xDescription4_1)
                            myCommand.Parameters.AddWithValue("@Description4_2", xDescription4_2)
                            myCommand.Parameters.AddWithValue("@Description4_3", xDescription4_3)
                            myCommand.Parameters.AddWithValue("@BusinessName4", xBusinessName4)
                            myCommand.Parameters.AddWithValue("@Add4_1", xAdd4_1)
                            myCommand.Parameters.AddWithValue("@Add4_2", xAdd4_2)
                            myCommand.Parameters.AddWithValue("@City4", xCity4)
                            myCommand.Parameters.AddWithValue("@State4", xState4)
                            myCommand.Parameters.AddWithValue("@Zip4", xZip4)
                            myCommand.Parameters.AddWithValue("@Phone4", xPhone4)
                            myCommand.Parameters.AddWithValue("@Fax4", xFax4)
                            myCommand.Parameters.AddWithValue("@Email4", xEmail4)
                            myCommand.Parameters.AddWithValue("@Website4", xWebsite4)
                            myCommand.Parameters.AddWithValue("@Logo4", xLogo4)
                            myCommand.Parameters.AddWithValue("@Graphic4", xGraphic4)
                            myCommand.Parameters.AddWithValue("@FileSize4", xFileSize4)

                            ' @Desc1 to @Image10 complete the first page group. Together with
                            ' @PageTitle, bound earlier, all forty-one of that group's values are
                            ' present on the command.
                            myCommand.Parameters.AddWithValue("@Desc1", xDesc1)
                            myCommand.Parameters.AddWithValue("@Desc2", xDesc2)
                            myCommand.Parameters.AddWithValue("@Desc3", xDesc3)
                            myCommand.Parameters.AddWithValue("@Desc4", xDesc4)
                            myCommand.Parameters.AddWithValue("@Desc5", xDesc5)
                            myCommand.Parameters.AddWithValue("@Desc6", xDesc6)
                            myCommand.Parameters.AddWithValue("@Desc7", xDesc7)
                            myCommand.Parameters.AddWithValue("@Desc8", xDesc8)
                            myCommand.Parameters.AddWithValue("@Desc9", xDesc9)
                            myCommand.Parameters.AddWithValue("@Desc10", xDesc10)
                            ' Prices are bound as strings, so AddWithValue gives them the NVarChar
                            ' type whatever the server column's type was. Any conversion to
                            ' another type happens on the database side, and a failure there loses
                            ' only this row to the per-row catch.
                            myCommand.Parameters.AddWithValue("@Price1", xPrice1)
                            myCommand.Parameters.AddWithValue("@Price2", xPrice2)
                            myCommand.Parameters.AddWithValue("@Price3", xPrice3)
                            myCommand.Parameters.AddWithValue("@Price4", xPrice4)
                            myCommand.Parameters.AddWithValue("@Price5", xPrice5)
                            myCommand.Parameters.AddWithValue("@Price6", xPrice6)
                            myCommand.Parameters.AddWithValue("@Price7", xPrice7)
                            myCommand.Parameters.AddWithValue("@Price8", xPrice8)
                            myCommand.Parameters.AddWithValue("@Price9", xPrice9)
                            myCommand.Parameters.AddWithValue("@Price10", xPrice10)
                            myCommand.Parameters.AddWithValue("@Product1", xProduct1)
                            myCommand.Parameters.AddWithValue("@Product2", xProduct2)
                            myCommand.Parameters.AddWithValue("@Product3", xProduct3)
                            myCommand.Parameters.AddWithValue("@Product4", xProduct4)
                            myCommand.Parameters.AddWithValue("@Product5", xProduct5)
                            myCommand.Parameters.AddWithValue("@Product6", xProduct6)
                            myCommand.Parameters.AddWithValue("@Product7", xProduct7)
                            myCommand.Parameters.AddWithValue("@Product8", xProduct8)
                            myCommand.Parameters.AddWithValue("@Product9", xProduct9)
                            myCommand.Parameters.AddWithValue("@Product10", xProduct10)
                            myCommand.Parameters.AddWithValue("@Image1", xImage1)
                            myCommand.Parameters.AddWithValue("@Image2", xImage2)
                            myCommand.Parameters.AddWithValue("@Image3", xImage3)
                            myCommand.Parameters.AddWithValue("@Image4", xImage4)
                            myCommand.Parameters.AddWithValue("@Image5", xImage5)
                            myCommand.Parameters.AddWithValue("@Image6", xImage6)
                            myCommand.Parameters.AddWithValue("@Image7", xImage7)
                            myCommand.Parameters.AddWithValue("@Image8", xImage8)
                            myCommand.Parameters.AddWithValue("@Image9", xImage9)
                            myCommand.Parameters.AddWithValue("@Image10", xImage10)

                            myCommand.Parameters.AddWithValue("@PageTitle2", xPageTitle2)

                            myCommand.Parameters.AddWithValue("@Desc2_1", xDesc2_1)
                            myCommand.Parameters.AddWithValue("@Desc2_2", xDesc2_2)
                            myCommand.Parameters.AddWithValue("@Desc2_3", xDesc2_3)
                            myCommand.Parameters.AddWithValue("@Desc2_4", xDesc2_4)
                            myCommand.Parameters.AddWithValue("@Desc2_5", xDesc2_5)
                            myCommand.Parameters.AddWithValue("@Desc2_6", xDesc2_6)
                            myCommand.Parameters.AddWithValue("@Desc2_7", xDesc2_7)
                            myCommand.Parameters.AddWithValue("@Desc2_8", xDesc2_8)
                            myCommand.Parameters.AddWithValue("@Desc2_9", xDesc2_9)
                            myCommand.Parameters.AddWithValue("@Desc2_10", xDesc2_10)
                            myCommand.Parameters.AddWithValue("@Price2_1", xPrice2_1)
                            myCommand.Parameters.AddWithValue("@Price2_2", xPrice2_2)
                            myCommand.Parameters.AddWithValue("@Price2_3", xPrice2_3)
                            myCommand.Parameters.AddWithValue("@Price2_4", xPrice2_4)
                            myCommand.Parameters.AddWithValue("@Price2_5", xPrice2_5)
                            myCommand.Parameters.AddWithValue("@Price2_6", xPrice2_6)
                            myCommand.Parameters.AddWithValue("@Price2_7", xPrice2_7)
                            myCommand.Parameters.AddWithValue("@Price2_8", xPrice2_8)
                            myCommand.Parameters.AddWithValue("@Price2_9", xPrice2_9)
                            myCommand.Parameters.AddWithValue("@Price2_10", xPrice2_10)
                            myCommand.Parameters.AddWithValue("@Product2_1", xProduct2_1)
                            myCommand.Parameters.AddWithValue("@Product2_2", xProduct2_2)
                            myCommand.Parameters.AddWithValue("@Product2_3", xProduct2_3)
                            myCommand.Parameters.AddWithValue("@Product2_4", xProduct2_4)
                            myCommand.Parameters.AddWithValue("@Product2_5", xProduct2_5)
                            myCommand.Parameters.AddWithValue("@Product2_6", xProduct2_6)
                            myCommand.Parameters.AddWithValue("@Product2_7", xProduct2_7)
                            myCommand.Parameters.AddWithValue("@Product2_8", xProduct2_8)
                            myCommand.Parameters.AddWithValue("@Product2_9", xProduct2_9)
                            myCommand.Parameters.AddWithValue("@Product2_10", xProduct2_10)
                            myCommand.Parameters.AddWithValue("@Image2_1", xImage2_1)
                            myCommand.Parameters.AddWithValue("@Image2_2", xImage2_2)
                            myCommand.Parameters.AddWithValue("@Image2_3", xImage2_3)
                            myCommand.Parameters.AddWithValue("@Image2_4", xImage2_4)
                            myCommand.Parameters.AddWithValue("@Image2_5", xImage2_5)
                            myCommand.Parameters.AddWithValue("@Image2_6", xImage2_6)
                            myCommand.Parameters.AddWithValue("@Image2_7", xImage2_7)
                            myCommand.Parameters.AddWithValue("@Image2_8", xImage2_8)
                            myCommand.Parameters.AddWithValue("@Image2_9", xImage2_9)
                            myCommand.Parameters.AddWithValue("@Image2_10", xImage2_10)

                            myCommand.Parameters.AddWithValue("@PageTitle3", xPageTitle3)

                            myCommand.Parameters.AddWithValue("@Desc3_1", xDesc3_1)
                            myCommand.Parameters.AddWithValue("@Desc3_2", xDesc3_2)
                            myCommand.Parameters.AddWithValue("@Desc3_3", xDesc3_3)
                            myCommand.Parameters.AddWithValue("@Desc3_4", xDesc3_4)
                            myCommand.Parameters.AddWithValue("@Desc3_5", xDesc3_5)
                            myCommand.Parameters.AddWithValue("@Desc3_6", xDesc3_6)
                            myCommand.Parameters.AddWithValue("@Desc3_7", xDesc3_7)
                            myCommand.Parameters.AddWithValue("@Desc3_8", xDesc3_8)
                            myCommand.Parameters.AddWithValue("@Desc3_9", xDesc3_9)
                            myCommand.Parameters.AddWithValue("@Desc3_10", xDesc3_10)
                            myCommand.Parameters.AddWithValue("@Price3_1", xPrice3_1)
                            myCommand.Parameters.AddWithValue("@Price3_2", xPrice3_2)
                            myCommand.Parameters.AddWithValue("@Price3_3", xPrice3_3)
                            myCommand.Parameters.AddWithValue("@Price3_4", xPrice3_4)
                            myCommand.Parameters.AddWithValue("@Price3_5", xPrice3_5)
                            myCommand.Parameters.AddWithValue("@Price3_6", xPrice3_6)
                            myCommand.Parameters.AddWithValue("@Price3_7", xPrice3_7)
                            myCommand.Parameters.AddWithValue("@Price3_8", xPrice3_8)
                            myCommand.Parameters.AddWithValue("@Price3_9", xPrice3_9)
                            myCommand.Parameters.AddWithValue("@Price3_10", xPrice3_10)
                            myCommand.Parameters.AddWithValue("@Product3_1", xProduct3_1)
                            myCommand.Parameters.AddWithValue("@Product3_2", xProduct3_2)
                            myCommand.Parameters.AddWithValue("@Product3_3", xProduct3_3)
                            myCommand.Parameters.AddWithValue("@Product3_4", xProduct3_4)
                            myCommand.Parameters.AddWithValue("@Product3_5", xProduct3_5)
                            myCommand.Parameters.AddWithValue("@Product3_6", xProduct3_6)
                            myCommand.Parameters.AddWithValue("@Product3_7", xProduct3_7)
                            myCommand.Parameters.AddWithValue("@Product3_8", xProduct3_8)
                            myCommand.Parameters.AddWithValue("@Product3_9", xProduct3_9)
                            myCommand.Parameters.AddWithValue("@Product3_10", xProduct3_10)
                            myCommand.Parameters.AddWithValue("@Image3_1", xImage3_1)
                            myCommand.Parameters.AddWithValue("@Image3_2", xImage3_2)
                            myCommand.Parameters.AddWithValue("@Image3_3", xImage3_3)
                            myCommand.Parameters.AddWithValue("@Image3_4", xImage3_4)
                            myCommand.Parameters.AddWithValue("@Image3_5", xImage3_5)
                            myCommand.Parameters.AddWithValue("@Image3_6", xImage3_6)
                            myCommand.Parameters.AddWithValue("@Image3_7", xImage3_7)
                            myCommand.Parameters.AddWithValue("@Image3_8", xImage3_8)
                            myCommand.Parameters.AddWithValue("@Image3_9", xImage3_9)
                            myCommand.Parameters.AddWithValue("@Image3_10", xImage3_10)

                            myCommand.Parameters.AddWithValue("@PageTitle4", xPageTitle4)

                            myCommand.Parameters.AddWithValue("@Desc4_1", xDesc4_1)
                            myCommand.Parameters.AddWithValue("@Desc4_2", xDesc4_2)
                            myCommand.Parameters.AddWithValue("@Desc4_3", xDesc4_3)
                            myCommand.Parameters.AddWithValue("@Desc4_4", xDesc4_4)
                            myCommand.Parameters.AddWithValue("@Desc4_5", xDesc4_5)
                            myCommand.Parameters.AddWithValue("@Desc4_6", xDesc4_6)
                            myCommand.Parameters.AddWithValue("@Desc4_7", xDesc4_7)
                            myCommand.Parameters.AddWithValue("@Desc4_8", xDesc4_8)
                            myCommand.Parameters.AddWithValue("@Desc4_9", xDesc4_9)
                            myCommand.Parameters.AddWithValue("@Desc4_10", xDesc4_10)
                            myCommand.Parameters.AddWithValue("@Price4_1", xPrice4_1)
                            myCommand.Parameters.AddWithValue("@Price4_2", xPrice4_2)
                            myCommand.Parameters.AddWithValue("@Price4_3", xPrice4_3)
                            myCommand.Parameters.AddWithValue("@Price4_4", xPrice4_4)
                            myCommand.Parameters.AddWithValue("@Price4_5", xPrice4_5)
                            myCommand.Parameters.AddWithValue("@Price4_6", xPrice4_6)
                            myCommand.Parameters.AddWithValue("@Price4_7", xPrice4_7)
                            myCommand.Parameters.AddWithValue("@Price4_8", xPrice4_8)
                            myCommand.Parameters.AddWithValue("@Price4_9", xPrice4_9)
                            myCommand.Parameters.AddWithValue("@Price4_10", xPrice4_10)
                            myCommand.Parameters.AddWithValue("@Product4_1", xProduct4_1)
                            myCommand.Parameters.AddWithValue("@Product4_2", xProduct4_2)
                            myCommand.Parameters.AddWithValue("@Product4_3", xProduct4_3)
                            myCommand.Parameters.AddWithValue("@Product4_4", xProduct4_4)
                            myCommand.Parameters.AddWithValue("@Product4_5", xProduct4_5)
                            myCommand.Parameters.AddWithValue("@Product4_6", xProduct4_6)
                            myCommand.Parameters.AddWithValue("@Product4_7", xProduct4_7)
                            myCommand.Parameters.AddWithValue("@Product4_8", xProduct4_8)
                            myCommand.Parameters.AddWithValue("@Product4_9", xProduct4_9)
                            myCommand.Parameters.AddWithValue("@Product4_10", xProduct4_10)
                            myCommand.Parameters.AddWithValue("@Image4_1", xImage4_1)
                            myCommand.Parameters.AddWithValue("@Image4_2", xImage4_2)
                            myCommand.Parameters.AddWithValue("@Image4_3", xImage4_3)
                            myCommand.Parameters.AddWithValue("@Image4_4", xImage4_4)
                            myCommand.Parameters.AddWithValue("@Image4_5", xImage4_5)
                            myCommand.Parameters.AddWithValue("@Image4_6", xImage4_6)
                            myCommand.Parameters.AddWithValue("@Image4_7", xImage4_7)
                            myCommand.Parameters.AddWithValue("@Image4_8", xImage4_8)
                            myCommand.Parameters.AddWithValue("@Image4_9", xImage4_9)
                            myCommand.Parameters.AddWithValue("@Image4_10", xImage4_10)

                            myCommand.Parameters.AddWithValue("@Audio1", xAudio1)
                            myCommand.Parameters.AddWithValue("@Audio2", xAudio2)
                            myCommand.Parameters.AddWithValue("@Audio3", xAudio3)
                            myCommand.Parameters.AddWithValue("@Audio4", xAudio4)

                            ' The seven weekday parameters are the last ones added. A day sent as
                            ' False cannot be told apart locally from one that was NULL on the
                            ' server.
                            myCommand.Parameters.AddWithValue("@Monday", xMonday)
                            myCommand.Parameters.AddWithValue("@Tuesday", xTuesday)
                            myCommand.Parameters.AddWithValue("@Wednesday", xWednesday)
                            myCommand.Parameters.AddWithValue("@Thursday", xThursday)
                            myCommand.Parameters.AddWithValue("@Friday", xFriday)
                            myCommand.Parameters.AddWithValue("@Saturday", xSaturday)
                            myCommand.Parameters.AddWithValue("@Sunday", xSunday)

                            ' Each call commits on its own. A pass that stops part way leaves the
                            ' rows already inserted in place.
                            myCommand.ExecuteNonQuery()

                            ' Printed only after ExecuteNonQuery returns without throwing. It does
                            ' not report how many rows the procedure changed.
                            Console.WriteLine("Campaign Details Inserted")
                        Catch ex2 As Exception
                            ' An insert failure goes only to the console and never reaches
                            ' UpdateStatusLog. The loop then carries on with the next row.
                            Console.WriteLine(ex2.Message)

                        Finally
                            ' Closes this row's connection whether or not the insert worked,
                            ' before the next row opens a fresh one.
                            tempConn.Close()
                        End Try

                        ' The counter moves on outside the Try, so a row whose insert throws still
                        ' advances the loop. If the increment sat inside the Try, a failing row
                        ' would be attempted again without end. With MaxRows 3, rows 0, 1 and 2
                        ' are sent, and the third increment makes incRows 3.
IncRowsLabel:
                        incRows = incRows + 1

                        ' Printed after the increment, so for the last row it shows the same
                        ' number as MaxRows, for example 3 when MaxRows is 3.
                        Console.WriteLine("incRows2: " + CType(incRows, String))

                        ' Exit Do leaves only the inner loop. Setting xLoop to False first is what
                        ' also ends the outer Loop While. This test fires as soon as incRows
                        ' reaches MaxRows, so the inner loop's own condition never ends the loop,
                        ' and each fetched row is handled at most once, in a single outer pass.
                        If incRows = MaxRows Then
                            ' With MaxRows 1, the first row ends with incRows 1 and this test
                            ' fires at once, so Rows(1) is never read.
                            Console.WriteLine("Final incRows: " + CType(incRows, String))
                            ' Without this line, the outer loop would repeat forever. The inner
                            ' While would be false on every later pass because incRows already
                            ' equals MaxRows, yet xLoop would stay True.
                            xLoop = False
                            Exit Do
                        End If

                    Loop
                Loop While xLoop = True

            End If

            ' Empties the table once the pass is done; the next call fills a new one.
            dtCampaignDetails.Clear()
            ' When the outer catch runs instead, these two lines are skipped, and the fetched rows
            ' stay in dtCampaignDetails until the next call assigns a new table.
            dtCampaignDetails.Dispose()

            ' This label and the count below are written only when a non-empty download reaches
            ' its end. The empty-result and error paths leave the method before this point.
            xFunctionName = "Get Content"
            ' The count is rows fetched, not rows inserted. With 5 rows fetched and 2 failed
            ' inserts, the entry still reads "Done: 5 Items".
            xValue = "Done: " & CType(MaxRows, String) & " Items"
            UpdateStatusLog(xFunctionName, xValue)

            ' Printed whether or not any insert failed. "Without error" refers only to the pass
            ' reaching this point without an exception escaping the row loop.
            Console.WriteLine("Rows scanned without error")
            ' Repeats the fetched count on the console under a label, matching the figure in the
            ' status entry above.
            Console.WriteLine("maxRows: " + CType(MaxRows, String))


        Catch ex As Exception
            ' Catches anything thrown by the server connection, the fill, the column casts and the
            ' local Open in the row loop. Rows inserted before the failure stay in the local
            ' table.
            xFunctionName = "Error: Get_CampaignDetails-3"
            ' This catch ends the method, so no row after the failing one is tried. With MaxRows
            ' 10 and a bad cast on row 4, rows 0 to 3 stay inserted if their inserts succeeded,
            ' and rows 4 to 9 are never attempted.
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try


    End Sub


End Class
