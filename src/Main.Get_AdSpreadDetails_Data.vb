' Copies the running ad-spread rows for one screen location from the central server into the local
' database, with one stored-procedure call per row. Get_AdSpreadDetails_Data reads the rows into
' the field dtAdSpreadDetails through the fields condbixsaVex and dadbixsaVex. It then walks the
' rows by index, replaces each DBNull with a fixed default, and passes the values to
' InsertAdSpreadDetails together with the caller's update reference and yesterday's date. When the
' server has no running rows for the location, the local rows for that location are deleted and
' nothing is inserted. Progress goes to the console, and results and most errors also go to
' UpdateStatusLog. When curCulture is not en-US, the thread culture is set to en-US for the body
' and set back to curCulture at the end.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Management
Imports System.Management.ManagementObjectCollection
Imports System.IO.Ports
Imports System.Data
Imports System.Data.sql
Imports System.Globalization

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Terminal Update Functions "

    ''' <summary>
    ''' xLocationID is not used in the query. Each row overwrites both xLocationID and xLocUniqueID
    ''' with its own values before the insert, so after the first row neither holds the caller's
    ''' value. xLocUniqueID chooses which server rows are read and, when none are running, which
    ''' local rows are deleted.
    ''' </summary>
    Private Sub Get_AdSpreadDetails_Data(ByVal xLocationID As Integer, ByVal xLocUniqueID As String, ByVal xNewUpdateRef As Integer)
        ' The test is on the stored curCulture, not on the thread's current culture. When
        ' curCulture is already en-US, the thread culture is left as it is, and the Finally block
        ' skips the restore by the same test.
        If curCulture.ToString <> "en-US" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        End If

        Dim xSQL As String
        Dim xCampaignID As Integer
        Dim xCampaignName As String
        Dim xDateAdded As Date
        Dim xDuration As Integer
        Dim xEndDate As Date
        Dim xFriday As Boolean
        Dim xLastScheduleDate As Date
        Dim xLocationCity As String
        Dim xLocationName As String
        Dim xLocationZip As String
        Dim xLogin As String
        Dim xMediaType As String
        Dim xMediaType2 As String
        Dim xMediaType3 As String
        Dim xMediaType4 As String
        Dim xMonday As Boolean
        Dim xPlayListNumber As Integer
        Dim xSaturday As Boolean
        Dim xStartDate As Date
        Dim xStatus As String
        Dim xSunday As Boolean
        Dim xThursday As Boolean
        Dim xTimeAdded As Date
        Dim xTimeSlot1 As Boolean
        Dim xTimeSlot10 As Boolean
        Dim xTimeSlot11 As Boolean
        Dim xTimeSlot12 As Boolean
        Dim xTimeSlot13 As Boolean
        Dim xTimeSlot14 As Boolean
        Dim xTimeSlot15 As Boolean
        Dim xTimeSlot16 As Boolean
        Dim xTimeSlot17 As Boolean
        Dim xTimeSlot18 As Boolean
        Dim xTimeSlot19 As Boolean
        Dim xTimeSlot2 As Boolean
        Dim xTimeSlot20 As Boolean
        Dim xTimeSlot21 As Boolean
        Dim xTimeSlot22 As Boolean
        Dim xTimeSlot23 As Boolean
        Dim xTimeSlot24 As Boolean
        Dim xTimeSlot3 As Boolean
        Dim xTimeSlot4 As Boolean
        Dim xTimeSlot5 As Boolean
        Dim xTimeSlot6 As Boolean
        Dim xTimeSlot7 As Boolean
        Dim xTimeSlot8 As Boolean
        Dim xTimeSlot9 As Boolean
        Dim xTuesday As Boolean
        Dim xWednesday As Boolean


        Try
            ' This gives yesterday at midnight: for a run at 10:30, Now minus one day is the
            ' previous day at 10:30, and .Date trims it to 00:00 of that day. It is computed once,
            ' so every row of this pass gets the same LastScheduleDate even if the loop runs past
            ' midnight.
            xLastScheduleDate = DateAdd(DateInterval.Day, -1, Now).Date

            ' Nothing else in this method sets the label, so this text stays after the method
            ' returns or fails.
            StatusLabel.Text = "Updating Playlist Information"


            Dim sqlcommand As SqlCommand

            Dim sqlconnectionstring2 As String
            Dim sqlconnection2 As SqlConnection

            ' The central server's connection string is the RemoteServiceConnectionString setting.
            condbixsaVex = New SqlConnection(My.Settings.RemoteServiceConnectionString)
            ' If Open or the Fill below throws, control goes to the outer Catch, which logs
            ' Get_ASDetails_Data-2. In that case the local AdSpread rows are neither deleted nor
            ' added to.
            condbixsaVex.Open()

            ' SqlClient binds by name: the AddWithValue name must match the marker in the query.
            xSQL = "SELECT * FROM AdSpread WHERE LocUniqueID = @LocUniqueID AND Status = 'Running'"
            ' This prints the query text with its marker, not the bound location id.
            Console.WriteLine(xSQL)

            dadbixsaVex = New SqlDataAdapter(xSQL, condbixsaVex)
            ' If() turns a Nothing location id into an empty string, so the parameter always has a
            ' value. The query then matches only rows whose LocUniqueID equals the empty string.
            dadbixsaVex.SelectCommand.Parameters.AddWithValue("@LocUniqueID", If(xLocUniqueID, ""))
            cbdbixsaVex = New SqlCommandBuilder(dadbixsaVex)
            ' Fill adds rows to whatever the table already holds, so each call fills a new one and
            ' MaxRows counts only this location's rows.
            dtAdSpreadDetails = New DataTable
            ' The connection is already open, so Fill uses it and leaves it open for the Close
            ' below.
            dadbixsaVex.Fill(dtAdSpreadDetails)
            ' The server connection is closed right after Fill because the rows now live in the
            ' DataTable. Everything below works only against the local database.
            condbixsaVex.Close()
            condbixsaVex.Dispose()

            ' MaxRows is a field of Main, not a local. It bounds the loop and is also the number
            ' reported in the Done entry.
            MaxRows = dtAdSpreadDetails.Rows.Count
            Console.WriteLine(MaxRows)
            ' No running rows on the server means this location's local playlist is emptied rather
            ' than left as it was. For example, a location whose only campaign is no longer
            ' Running on the server returns 0 rows here and loses its local AdSpread rows.
            If MaxRows = 0 Then

                Try
                    'Delete AdSpread Table for DBNULL
                    Dim sqlconnectionstring3 As String = My.Settings.ixsaVexConnectionString
                    ' The delete goes to the local database named by ixsaVexConnectionString, not
                    ' to the central server read above.
                    Dim sqlconnection3 As New SqlConnection(sqlconnectionstring3)
                    Dim sqlcommand3 As SqlCommand

                    ' Only this location's rows: the other screen keeps its playlist.
                    Dim xSQLQuery As String = "Delete FROM AdSpread WHERE LocUniqueID = @LocUniqueID"

                    Console.WriteLine(xSQLQuery)
                    sqlcommand3 = New SqlCommand(xSQLQuery)
                    ' This applies the same Nothing-to-empty conversion as the select, so the
                    ' delete targets the same location id that the select used.
                    sqlcommand3.Parameters.AddWithValue("@LocUniqueID", If(xLocUniqueID, ""))
                    sqlcommand3.Connection = sqlconnection3

                    sqlconnection3.Open()
                    ' Rows affected are not checked, so deleting zero rows is not treated as an
                    ' error.
                    sqlcommand3.ExecuteNonQuery()

                    sqlcommand3.Connection.Close()
                    sqlconnection3.Dispose()
                Catch ex As Exception
                    ' A failed delete is logged under the Main_GASDD-1 tag, and the method still
                    ' exits, leaving the old local rows in place.
                    Console.WriteLine(ex.Message)
                    xFunctionName = "Error: Main_GASDD-1"
                    xValue = "Error: " & ex.Message
                    UpdateStatusLog(xFunctionName, xValue)
                End Try


                ' The method leaves without writing the Done log entry, but the outer Finally
                ' still runs and restores the culture.
                Exit Sub
            End If


            ' The Do loop runs its body only once. The inner While leaves only through Exit While
            ' after setting ScanRows to False, and MaxRows is at least 1 at this point.
            Dim ScanRows As Boolean = True
            Dim incRows As Integer = 0
            Do Until ScanRows = False

                ' incRows indexes Rows from 0 to MaxRows-1. With MaxRows = 3, rows 0, 1 and 2 are
                ' read, and the counter reaches 3 at the bottom.
                While incRows < MaxRows
                    Console.WriteLine("========================== incRows: " & incRows)
                    Console.WriteLine("MaxRows: " & MaxRows)
                    ' Each column is tested for DBNull first because assigning DBNull to a Date,
                    ' Integer, Boolean or String local throws an InvalidCastException. A column
                    ' missing from the AdSpread result throws here instead, which ends the whole
                    ' pass in the outer Catch.
                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("DateAdded")) = True Then
                        ' A null date becomes the 1900 literal, so the insert receives that value
                        ' rather than a database NULL.
                        xDateAdded = #1/1/1900#
                    Else
                        xDateAdded = dtAdSpreadDetails.Rows(incRows).Item("DateAdded")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeAdded")) = True Then
                        xTimeAdded = #1/1/1900#
                    Else
                        xTimeAdded = dtAdSpreadDetails.Rows(incRows).Item("TimeAdded")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("Login")) = True Then
                        xLogin = ""
                    Else
                        xLogin = dtAdSpreadDetails.Rows(incRows).Item("Login")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("Status")) = True Then
                        xStatus = ""
                    Else
                        xStatus = dtAdSpreadDetails.Rows(incRows).Item("Status")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("CampaignID")) = True Then
                        xCampaignID = 0
                    Else
                        ' A non-null value is converted implicitly from Object. A value that does
                        ' not fit Integer throws, and the outer Catch then stops all remaining
                        ' rows.
                        xCampaignID = dtAdSpreadDetails.Rows(incRows).Item("CampaignID")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("CampaignName")) = True Then
                        xCampaignName = ""
                    Else
                        xCampaignName = dtAdSpreadDetails.Rows(incRows).Item("CampaignName")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("LocationID")) = True Then
                        xLocationID = 0
                    Else
                        ' This replaces the caller's xLocationID with this row's value, so the
                        ' insert carries the server's LocationID, or 0 when it is null.
                        xLocationID = dtAdSpreadDetails.Rows(incRows).Item("LocationID")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("LocUniqueID")) = True Then
                        xLocUniqueID = ""
                    Else
                        ' The select has already run, so overwriting this argument changes only
                        ' what is sent to the insert.
                        xLocUniqueID = dtAdSpreadDetails.Rows(incRows).Item("LocUniqueID")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("LocationName")) = True Then
                        xLocationName = ""
                    Else
                        xLocationName = dtAdSpreadDetails.Rows(incRows).Item("LocationName")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("LocationZip")) = True Then
                        xLocationZip = ""
                    Else
                        xLocationZip = dtAdSpreadDetails.Rows(incRows).Item("LocationZip")
                    End If


                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("LocationCity")) = True Then
                        xLocationCity = ""
                    Else
                        xLocationCity = dtAdSpreadDetails.Rows(incRows).Item("LocationCity")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("Duration")) = True Then
                        ' Duration defaults to 0 when null and is passed on as is, with no range
                        ' check here.
                        xDuration = 0
                    Else
                        xDuration = dtAdSpreadDetails.Rows(incRows).Item("Duration")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("MediaType")) = True Then
                        xMediaType = ""
                    Else
                        xMediaType = dtAdSpreadDetails.Rows(incRows).Item("MediaType")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("MediaType2")) = True Then
                        xMediaType2 = ""
                    Else
                        xMediaType2 = dtAdSpreadDetails.Rows(incRows).Item("MediaType2")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("MediaType3")) = True Then
                        xMediaType3 = ""
                    Else
                        xMediaType3 = dtAdSpreadDetails.Rows(incRows).Item("MediaType3")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("MediaType4")) = True Then
                        xMediaType4 = ""
                    Else
                        xMediaType4 = dtAdSpreadDetails.Rows(incRows).Item("MediaType4")
                    End If


                    ' Start and end dates use the same default as DateAdded. A row with a null
                    ' StartDate and a null EndDate is therefore inserted with both set to the 1900
                    ' literal.
                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("StartDate")) = True Then
                        xStartDate = #1/1/1900#
                    Else
                        xStartDate = dtAdSpreadDetails.Rows(incRows).Item("StartDate")
                    End If


                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("EndDate")) = True Then
                        xEndDate = #1/1/1900#
                    Else
                        xEndDate = dtAdSpreadDetails.Rows(incRows).Item("EndDate")
                    End If



                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("PlayListNumber")) = True Then
                        xPlayListNumber = 0
                    Else
                        xPlayListNumber = dtAdSpreadDetails.Rows(incRows).Item("PlayListNumber")
                    End If

                    ' The 24 TimeSlot columns and the seven day columns are all read this way. A
                    ' null flag becomes False, so a slot or day that the server left null is sent
                    ' as not selected.
                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot1")) = True Then
                        xTimeSlot1 = False
                    Else
                        xTimeSlot1 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot1")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot2")) = True Then
                        xTimeSlot2 = False
                    Else
                        xTimeSlot2 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot2")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot3")) = True Then
                        xTimeSlot3 = False
                    Else
                        xTimeSlot3 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot3")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot4")) = True Then
                        xTimeSlot4 = False
                    Else
                        xTimeSlot4 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot4")
                    End If


                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot5")) = True Then
                        xTimeSlot5 = False
                    Else
                        xTimeSlot5 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot5")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot6")) = True Then
                        xTimeSlot6 = False
                    Else
                        xTimeSlot6 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot6")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot7")) = True Then
                        xTimeSlot7 = False
                    Else
                        xTimeSlot7 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot7")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot8")) = True Then
                        xTimeSlot8 = False
                    Else
                        xTimeSlot8 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot8")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot9")) = True Then
                        xTimeSlot9 = False
                    Else
                        xTimeSlot9 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot9")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot10")) = True Then
                        xTimeSlot10 = False
                    Else
                        xTimeSlot10 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot10")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot11")) = True Then
                        xTimeSlot11 = False
                    Else
                        xTimeSlot11 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot11")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot12")) = True Then
                        xTimeSlot12 = False
                    Else
                        xTimeSlot12 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot12")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot13")) = True Then
                        xTimeSlot13 = False
                    Else
                        xTimeSlot13 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot13")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot14")) = True Then
                        xTimeSlot14 = False
                    Else
                        xTimeSlot14 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot14")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot15")) = True Then
                        xTimeSlot15 = False
                    Else
                        xTimeSlot15 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot15")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot16")) = True Then
                        xTimeSlot16 = False
                    Else
                        xTimeSlot16 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot16")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot17")) = True Then
                        xTimeSlot17 = False
                    Else
                        xTimeSlot17 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot17")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot18")) = True Then
                        xTimeSlot18 = False
                    Else
                        xTimeSlot18 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot18")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot19")) = True Then
                        xTimeSlot19 = False
                    Else
                        xTimeSlot19 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot19")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot20")) = True Then
                        xTimeSlot20 = False
                    Else
                        xTimeSlot20 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot20")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot21")) = True Then
                        xTimeSlot21 = False
                    Else
                        xTimeSlot21 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot21")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot22")) = True Then
                        xTimeSlot22 = False
                    Else
                        xTimeSlot22 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot22")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot23")) = True Then
                        xTimeSlot23 = False
                    Else
                        xTimeSlot23 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot23")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("TimeSlot24")) = True Then
                        xTimeSlot24 = False
                    Else
                        xTimeSlot24 = dtAdSpreadDetails.Rows(incRows).Item("TimeSlot24")
                    End If


                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("Monday")) = True Then
                        xMonday = False
                    Else
                        xMonday = dtAdSpreadDetails.Rows(incRows).Item("Monday")
                    End If


                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("Tuesday")) = True Then
                        xTuesday = False
                    Else
                        xTuesday = dtAdSpreadDetails.Rows(incRows).Item("Tuesday")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("Wednesday")) = True Then
                        xWednesday = False
                    Else
                        xWednesday = dtAdSpreadDetails.Rows(incRows).Item("Wednesday")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("Thursday")) = True Then
                        xThursday = False
                    Else
                        xThursday = dtAdSpreadDetails.Rows(incRows).Item("Thursday")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("Friday")) = True Then
                        xFriday = False
                    Else
                        xFriday = dtAdSpreadDetails.Rows(incRows).Item("Friday")
                    End If


                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("Saturday")) = True Then
                        xSaturday = False
                    Else
                        xSaturday = dtAdSpreadDetails.Rows(incRows).Item("Saturday")
                    End If

                    If IsDBNull(dtAdSpreadDetails.Rows(incRows).Item("Sunday")) = True Then
                        xSunday = False
                    Else
                        xSunday = dtAdSpreadDetails.Rows(incRows).Item("Sunday")
                    End If



                    ' xCampaignName is the only field checked before the insert. Every other field
                    ' is sent with its value or its default, even when empty.
                    Console.WriteLine("AdName: " & xCampaignName)
                    ' A row without a campaign name is skipped: the jump goes to the counter
                    ' below, so rows after it are still copied and the "Done" entry is logged.
                    If Len(xCampaignName) < 1 Then
                        Console.WriteLine("AdSpread was not updated, due to insufficient information.")
                        GoTo IncRowsLabel
                    End If

                    'SQL
                    sqlconnectionstring2 = My.Settings.ixsaVexConnectionString
                    ' A new local connection is opened for each row and closed in the Finally
                    ' below. This Open is outside the inner Try, so if it fails the outer Catch
                    ' ends the pass and later rows are not copied.
                    sqlconnection2 = New SqlConnection(sqlconnectionstring2)
                    sqlconnection2.Open()

                    Try
                        ' Each row that is kept becomes one call to the InsertAdSpreadDetails
                        ' stored procedure. The parameter names below must match the procedure's
                        ' declared parameters.
                        sqlcommand = New SqlCommand("InsertAdSpreadDetails", sqlconnection2)
                        sqlcommand.CommandType = CommandType.StoredProcedure

                        ' xNewUpdateRef comes from the caller and does not change inside the loop,
                        ' so every row sent in one pass carries the same @NewUpdateRef.
                        sqlcommand.Parameters.AddWithValue("@NewUpdateRef", xNewUpdateRef)

                        ' AddWithValue infers the SQL type from the .NET type of each local: Date
                        ' maps to DateTime, Integer to Int, Boolean to Bit and String to NVarChar.
                        sqlcommand.Parameters.AddWithValue("@DateAdded", xDateAdded)
                        sqlcommand.Parameters.AddWithValue("@TimeAdded", xTimeAdded)
                        sqlcommand.Parameters.AddWithValue("@Login", xLogin)
                        sqlcommand.Parameters.AddWithValue("@Status", xStatus)
                        sqlcommand.Parameters.AddWithValue("@CampaignID", xCampaignID)
                        sqlcommand.Parameters.AddWithValue("@CampaignName", xCampaignName)
                        sqlcommand.Parameters.AddWithValue("@LocationID", xLocationID)
                        sqlcommand.Parameters.AddWithValue("@LocUniqueID", xLocUniqueID)
                        sqlcommand.Parameters.AddWithValue("@LocationName", xLocationName)
                        sqlcommand.Parameters.AddWithValue("@LocationZip", xLocationZip)
                        sqlcommand.Parameters.AddWithValue("@LocationCity", xLocationCity)
                        sqlcommand.Parameters.AddWithValue("@Duration", xDuration)
                        sqlcommand.Parameters.AddWithValue("@MediaType", xMediaType)
                        sqlcommand.Parameters.AddWithValue("@MediaType2", xMediaType2)
                        sqlcommand.Parameters.AddWithValue("@MediaType3", xMediaType3)
                        sqlcommand.Parameters.AddWithValue("@MediaType4", xMediaType4)
                        sqlcommand.Parameters.AddWithValue("@StartDate", xStartDate)
                        sqlcommand.Parameters.AddWithValue("@EndDate", xEndDate)
                        ' LastScheduleDate is the only value not taken from the row. It is the
                        ' yesterday value fixed before the query.
                        sqlcommand.Parameters.AddWithValue("@LastScheduleDate", xLastScheduleDate)
                        sqlcommand.Parameters.AddWithValue("@PlayListNumber", xPlayListNumber)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot1", xTimeSlot1)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot2", xTimeSlot2)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot3", xTimeSlot3)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot4", xTimeSlot4)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot5", xTimeSlot5)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot6", xTimeSlot6)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot7", xTimeSlot7)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot8", xTimeSlot8)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot9", xTimeSlot9)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot10", xTimeSlot10)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot11", xTimeSlot11)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot12", xTimeSlot12)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot13", xTimeSlot13)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot14", xTimeSlot14)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot15", xTimeSlot15)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot16", xTimeSlot16)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot17", xTimeSlot17)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot18", xTimeSlot18)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot19", xTimeSlot19)

                        sqlcommand.Parameters.AddWithValue("@TimeSlot20", xTimeSlot20)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot21", xTimeSlot21)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot22", xTimeSlot22)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot23", xTimeSlot23)
                        sqlcommand.Parameters.AddWithValue("@TimeSlot24", xTimeSlot24)


                        sqlcommand.Parameters.AddWithValue("@Monday", xMonday)
                        sqlcommand.Parameters.AddWithValue("@Tuesday", xTuesday)
                        sqlcommand.Parameters.AddWithValue("@Wednesday", xWednesday)
                        sqlcommand.Parameters.AddWithValue("@Thursday", xThursday)
                        sqlcommand.Parameters.AddWithValue("@Friday", xFriday)
                        sqlcommand.Parameters.AddWithValue("@Saturday", xSaturday)
                        sqlcommand.Parameters.AddWithValue("@Sunday", xSunday)

                        ' The count of affected rows is not read.
                        sqlcommand.ExecuteNonQuery()
                        Console.WriteLine("AdSpread Details Inserted")
                    Catch expsql11 As Exception
                        Console.WriteLine(expsql11.Message)
                    Finally
                        ' Closing in Finally releases the connection whether the insert succeeded
                        ' or failed. The skip branch above jumps past this whole block before any
                        ' connection is opened.
                        sqlconnection2.Close()
                    End Try

IncRowsLabel:
                    ' Both inserted and skipped rows reach this counter, which is why the GoTo
                    ' lands here.
                    incRows = incRows + 1
                    Console.WriteLine("incRows2: " & incRows)
                    ' With MaxRows = 3, the third pass raises incRows to 3, sets ScanRows to False
                    ' and leaves the While, which then also ends the Do loop.
                    If incRows = MaxRows Then
                        Console.WriteLine("Final incRows: " & incRows)
                        ScanRows = False
                        Exit While
                    End If
                End While

            Loop

            ' Empties the table once the pass is done; the next run fills a new one.
            dtAdSpreadDetails.Clear()
            ' Clear and Dispose run only on the success path. After an exception, the table keeps
            ' its rows until the next call replaces it with a new DataTable.
            dtAdSpreadDetails.Dispose()


            'Playlist UpdateStatusInsertAlert
            xFunctionName = "Get Playlist"
            ' MaxRows counts every row read, not only the rows inserted. With 5 rows, of which one
            ' has no campaign name and one fails to insert, the entry still reads "Done: 5 Items".
            xValue = "Done: " & MaxRows & " Items"
            UpdateStatusLog(xFunctionName, xValue)

            Console.WriteLine("Rows scanned without error")
            Console.WriteLine("maxRows: " & MaxRows)
        Catch ex As Exception
            ' Any error outside the per-row insert Try ends the pass here, such as a failed server
            ' query, a bad column cast or a failed local Open. Rows inserted before the error stay
            ' in the local database.
            xFunctionName = "Error: Get_ASDetails_Data-2"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        Finally
            ' This puts back the culture saved in curCulture once the copy and its error handling
            ' have finished, also after an early Exit Sub.
            If curCulture.ToString <> "en-US" Then
                ' This puts the thread back to curCulture, not to whatever culture the thread had
                ' on entry.
                System.Threading.Thread.CurrentThread.CurrentCulture = curCulture
            End If
        End Try

    End Sub


#End Region

End Class
