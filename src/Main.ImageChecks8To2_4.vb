' Brings the Campaign table's per-image availability flags (slots 8, 9, 10 and 2_1 through 2_4)
' into line with the files on disk. Each method loads the campaigns whose flag for its slot is
' 'No' and works out a new value for each row. It writes that value back with a parameterized
' UPDATE, opening and closing the one connection around every row. A slot with a stored file name
' becomes Yes only if that file exists in Manager\Images under xMapPath, a slot with no file name
' becomes Yes outright, and any other slot stays No and is checked again on the next call. The
' methods overwrite shared class-level fields (MaxRows, xCampaignID, xFileWithPath, the logging
' fields), so they rely on running one after another rather than at the same time.
Imports System

Imports System.Data
Imports System.Data.SqlClient


Imports System.Xml.XPath
Imports ThemedWizard.CThemedWuick.VBInclude

Imports System.Windows
Imports System.Windows.Forms
Imports System.Management

Imports AxWMPLib
Imports AxShockwaveFlashObjects
Imports Dart.PowerTCP.Ftp

Imports System.Net.Mail
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Imports System.Data.Sql
Imports System.Threading
Imports System.Security
Imports System.Security.AccessControl

Partial Public Class Main
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Holders for the current row's image-8 to image-10 file name and availability flag; each
	''' Check method overwrites its own pair once per row, so after a run they hold the last row
	''' processed.
	''' </summary>
	Dim xImage8 As String
	Dim xImage8Available As String
	Dim xImage9 As String
	Dim xImage9Available As String
	Dim xImage10 As String
	Dim xImage10Available As String
	''' <summary>
	''' The same name-and-flag pairs for the 2_1 to 2_4 image slots, used by the last four methods
	''' in the same way.
	''' </summary>
	Dim xImage2_1 As String
	Dim xImage2_1Available As String
	Dim xImage2_2 As String
	Dim xImage2_2Available As String
	Dim xImage2_3 As String
	Dim xImage2_3Available As String
	Dim xImage2_4 As String
	Dim xImage2_4Available As String

	''' <summary>
	''' Re-evaluates Image8Available for every campaign currently marked 'No' and stores the outcome
	''' per campaign; rows already marked anything else are never read, so a Yes is never turned
	''' back to No here.
	''' </summary>
	Private Sub Check_Image8Available()
		Try
			Dim mySQLConnectionString As String = My.Settings.ixsaVexConnectionString
			Dim myConnection As SqlConnection = New SqlConnection(mySQLConnectionString)
			Dim mySQLCommand As String = "SELECT * FROM Campaign WHERE Image8Available = 'No'"
			' The adapter opens the connection for Fill and closes it again when it found it
			' closed, which is why the per-row Open further down does not throw.
			Dim myCommand As SqlDataAdapter = New SqlDataAdapter(mySQLCommand, myConnection)
			Dim myDataSet As DataSet = New DataSet()

			myCommand.Fill(myDataSet, "daImage8Available")
			' MaxRows is a class-level field, so its value is replaced by every Check method; the
			' loop bound below depends on it not changing while this method runs.
			MaxRows = myDataSet.Tables("daImage8Available").Rows.Count
			' With no 'No' rows there is nothing to update, and the method returns before the
			' DataSet cleanup below runs.
			If MaxRows = 0 Then
				Exit Sub
			End If

			Dim isGoodCloseConnection As Boolean = True
			Dim incRows As Integer = 0
			' The outer loop only runs once: the inner loop handles every row, then clears
			' isGoodCloseConnection on the last one, so the outer condition fails right after.
			While isGoodCloseConnection
				While incRows < MaxRows
					Console.WriteLine("===Check Image8Available=== incRows: " & incRows)
					' The ID is read before the flags because the UPDATE at the end of this
					' iteration targets this campaign alone.
					xCampaignID = myDataSet.Tables("daImage8Available").Rows(incRows).Item("CampaignID")
					xImage8Available = myDataSet.Tables("daImage8Available").Rows(incRows).Item("Image8Available")
					' A NULL file name is turned into an empty string so that the two string tests
					' below can tell "no image set" apart from "image set".
					If IsDBNull(myDataSet.Tables("daImage8Available").Rows(incRows).Item("Image8")) Then
						xImage8 = ""
					Else
						xImage8 = myDataSet.Tables("daImage8Available").Rows(incRows).Item("Image8")
					End If

					' For example, with xMapPath "C:\Site" and Image8 "a.jpg", the path checked is
					' C:\Site\Manager\Images\a.jpg; if it exists the flag becomes Yes, otherwise
					' it is written back as No and is checked again on a later call.
					If xImage8 <> "" And xImage8Available = "No" Then
						xFileWithPath = xMapPath & "\Manager\Images\" & xImage8
						Console.WriteLine(xFileWithPath)
						If My.Computer.FileSystem.FileExists(xFileWithPath) Then
							xImage8Available = "Yes"
						Else
							xImage8Available = "No"
						End If
					End If
					' A slot with no image to find counts as available, so it leaves the 'No' set
					' and is not picked up again.
					If xImage8 = "" And xImage8Available = "No" Then
						xImage8Available = "Yes"
					End If

					mySQLConnectionString = My.Settings.ixsaVexConnectionString
					Dim mySQLString As String = "UPDATE Campaign SET Image8Available = @Available WHERE CampaignID = @CampaignID"
					Console.WriteLine(mySQLString)
					' The UPDATE runs for every fetched row, including rows whose flag stayed No,
					' so each row costs one round trip whether or not its value changed.
					Dim myCommand2 As New SqlCommand(mySQLString)
					myCommand2.Parameters.AddWithValue("@Available", xImage8Available)
					' The campaign ID is converted to a string before being bound, so the
					' parameter is sent as text.
					myCommand2.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
					myCommand2.Connection = myConnection
					' The connection is opened per row and must be closed in Finally: opening a
					' connection that is still open throws, which would stop the remaining rows.
					myConnection.Open()
					Try
						myCommand2.ExecuteNonQuery()
					Finally
						myCommand2.Connection.Close()
						myConnection.Close()
					End Try
					incRows = incRows + 1
					Console.WriteLine("incRows2: " & incRows)

					' With three rows, iterations run with incRows 0, 1 and 2; after the third,
					' incRows becomes 3, equals MaxRows, and both loops end.
					If incRows = MaxRows Then
						Console.WriteLine("Final incRows: " & incRows)
						isGoodCloseConnection = False
						Exit While
					End If

				End While
			End While
			' Reached only when the loop finished without an exception; an error jumps past this
			' cleanup to the Catch.
			myDataSet.Clear()
			myDataSet.Dispose()

		Catch ex As Exception
			' This label, not the method name, is what appears in the status log, so search for it
			' when tracing failures.
			xFunctionName = "Error: Update_Image8Available"
			xValue = "Exception: " & ex.Message
			Console.WriteLine(xValue)
			' An exception ends the method at the failing row; rows updated before it keep their
			' new flags, and rows after it stay No until the next call.
			UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub
	''' <summary>
	''' Same check as the image-8 method, applied to the Image9 file name and Image9Available flag.
	''' </summary>
	Private Sub Check_Image9Available()
		Try
			Dim mySQLConnectionString As String = My.Settings.ixsaVexConnectionString
			Dim myConnection As SqlConnection = New SqlConnection(mySQLConnectionString)
			Dim mySQLCommand As String = "SELECT * FROM Campaign WHERE Image9Available = 'No'"
			Dim myCommand As SqlDataAdapter = New SqlDataAdapter(mySQLCommand, myConnection)
			Dim myDataSet As DataSet = New DataSet()

			' The table name given to Fill must match the name used in every later Tables lookup,
			' or those lookups return Nothing and the first access throws into the Catch.
			myCommand.Fill(myDataSet, "daImage9Available")
			MaxRows = myDataSet.Tables("daImage9Available").Rows.Count
			If MaxRows = 0 Then
				Exit Sub
			End If

			Dim isGoodCloseConnection As Boolean = True
			Dim incRows As Integer = 0
			While isGoodCloseConnection
				While incRows < MaxRows
					Console.WriteLine("===Check Image9Available=== incRows: " & incRows)
					xCampaignID = myDataSet.Tables("daImage9Available").Rows(incRows).Item("CampaignID")
					xImage9Available = myDataSet.Tables("daImage9Available").Rows(incRows).Item("Image9Available")
					If IsDBNull(myDataSet.Tables("daImage9Available").Rows(incRows).Item("Image9")) Then
						xImage9 = ""
					Else
						xImage9 = myDataSet.Tables("daImage9Available").Rows(incRows).Item("Image9")
					End If

					' Both conditions are tested with the non-short-circuit And; since the rows
					' came from the 'No' filter, the flag side normally holds and the file name
					' decides the branch.
					If xImage9 <> "" And xImage9Available = "No" Then
						xFileWithPath = xMapPath & "\Manager\Images\" & xImage9
						Console.WriteLine(xFileWithPath)
						If My.Computer.FileSystem.FileExists(xFileWithPath) Then
							xImage9Available = "Yes"
						Else
							' A missing file keeps the slot at No, so this row is fetched and
							' tested again on every call until the file appears.
							xImage9Available = "No"
						End If
					End If
					If xImage9 = "" And xImage9Available = "No" Then
						xImage9Available = "Yes"
					End If

					mySQLConnectionString = My.Settings.ixsaVexConnectionString
					Dim mySQLString As String = "UPDATE Campaign SET Image9Available = @Available WHERE CampaignID = @CampaignID"
					Console.WriteLine(mySQLString)
					Dim myCommand2 As New SqlCommand(mySQLString)
					myCommand2.Parameters.AddWithValue("@Available", xImage9Available)
					myCommand2.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
					myCommand2.Connection = myConnection
					' Opened here and closed in Finally for each row, matching the pattern in the
					' image-8 method.
					myConnection.Open()
					Try
						myCommand2.ExecuteNonQuery()
					Finally
						myCommand2.Connection.Close()
						myConnection.Close()
					End Try
					incRows = incRows + 1
					Console.WriteLine("incRows2: " & incRows)

					If incRows = MaxRows Then
						Console.WriteLine("Final incRows: " & incRows)
						isGoodCloseConnection = False
						Exit While
					End If

				End While
			End While
			myDataSet.Clear()
			myDataSet.Dispose()

		Catch ex As Exception
			' An error logs under this label and abandons the rows not yet processed.
			xFunctionName = "Error: Update_Image9Available"
			xValue = "Exception: " & ex.Message
			Console.WriteLine(xValue)
			UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub
	''' <summary>
	''' Same check as the image-8 method, applied to the Image10 file name and Image10Available
	''' flag.
	''' </summary>
	Private Sub Check_Image10Available()
		Try
			Dim mySQLConnectionString As String = My.Settings.ixsaVexConnectionString
			Dim myConnection As SqlConnection = New SqlConnection(mySQLConnectionString)
			Dim mySQLCommand As String = "SELECT * FROM Campaign WHERE Image10Available = 'No'"
			Dim myCommand As SqlDataAdapter = New SqlDataAdapter(mySQLCommand, myConnection)
			Dim myDataSet As DataSet = New DataSet()

			myCommand.Fill(myDataSet, "daImage10Available")
			' Overwrites the shared MaxRows with this query's row count; zero rows returns right
			' away.
			MaxRows = myDataSet.Tables("daImage10Available").Rows.Count
			If MaxRows = 0 Then
				Exit Sub
			End If

			Dim isGoodCloseConnection As Boolean = True
			Dim incRows As Integer = 0
			While isGoodCloseConnection
				While incRows < MaxRows
					Console.WriteLine("===Check Image10Available=== incRows: " & incRows)
					xCampaignID = myDataSet.Tables("daImage10Available").Rows(incRows).Item("CampaignID")
					xImage10Available = myDataSet.Tables("daImage10Available").Rows(incRows).Item("Image10Available")
					' A NULL Image10 becomes an empty string, which later marks the slot Yes
					' without touching the file system.
					If IsDBNull(myDataSet.Tables("daImage10Available").Rows(incRows).Item("Image10")) Then
						xImage10 = ""
					Else
						xImage10 = myDataSet.Tables("daImage10Available").Rows(incRows).Item("Image10")
					End If

					If xImage10 <> "" And xImage10Available = "No" Then
						' The stored value is appended after Manager\Images with no further
						' processing, so a value containing subfolders is looked up below that
						' folder.
						xFileWithPath = xMapPath & "\Manager\Images\" & xImage10
						Console.WriteLine(xFileWithPath)
						If My.Computer.FileSystem.FileExists(xFileWithPath) Then
							xImage10Available = "Yes"
						Else
							xImage10Available = "No"
						End If
					End If
					' An empty name with a No flag is promoted to Yes; a non-empty name has
					' already been decided by the file check above.
					If xImage10 = "" And xImage10Available = "No" Then
						xImage10Available = "Yes"
					End If

					mySQLConnectionString = My.Settings.ixsaVexConnectionString
					Dim mySQLString As String = "UPDATE Campaign SET Image10Available = @Available WHERE CampaignID = @CampaignID"
					Console.WriteLine(mySQLString)
					Dim myCommand2 As New SqlCommand(mySQLString)
					myCommand2.Parameters.AddWithValue("@Available", xImage10Available)
					myCommand2.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
					myCommand2.Connection = myConnection
					' One open and close per row; nothing stays open between iterations.
					myConnection.Open()
					Try
						myCommand2.ExecuteNonQuery()
					Finally
						myCommand2.Connection.Close()
						myConnection.Close()
					End Try
					incRows = incRows + 1
					Console.WriteLine("incRows2: " & incRows)

					If incRows = MaxRows Then
						Console.WriteLine("Final incRows: " & incRows)
						isGoodCloseConnection = False
						Exit While
					End If

				End While
			End While
			myDataSet.Clear()
			myDataSet.Dispose()

		Catch ex As Exception
			' Failures are reported to the console and to UpdateStatusLog under this label.
			xFunctionName = "Error: Update_Image10Available"
			xValue = "Exception: " & ex.Message
			Console.WriteLine(xValue)
			UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub

	''' <summary>
	''' Applies the same check to the second image set's first slot, using the Image2_1 and
	''' Image2_1Available columns.
	''' </summary>
	Private Sub Check_Image2_1Available()
		Try
			Dim mySQLConnectionString As String = My.Settings.ixsaVexConnectionString
			Dim myConnection As SqlConnection = New SqlConnection(mySQLConnectionString)
			Dim mySQLCommand As String = "SELECT * FROM Campaign WHERE Image2_1Available = 'No'"
			Dim myCommand As SqlDataAdapter = New SqlDataAdapter(mySQLCommand, myConnection)
			Dim myDataSet As DataSet = New DataSet()

			' Fills a table named after this slot so its lookups stay separate from those of the
			' other methods.
			myCommand.Fill(myDataSet, "daImage2_1Available")
			MaxRows = myDataSet.Tables("daImage2_1Available").Rows.Count
			If MaxRows = 0 Then
				Exit Sub
			End If

			Dim isGoodCloseConnection As Boolean = True
			Dim incRows As Integer = 0
			While isGoodCloseConnection
				While incRows < MaxRows
					Console.WriteLine("===Check Image2_1Available=== incRows: " & incRows)
					xCampaignID = myDataSet.Tables("daImage2_1Available").Rows(incRows).Item("CampaignID")
					xImage2_1Available = myDataSet.Tables("daImage2_1Available").Rows(incRows).Item("Image2_1Available")
					' The NULL test must come before the string assignment, since assigning a
					' DBNull value to a String throws.
					If IsDBNull(myDataSet.Tables("daImage2_1Available").Rows(incRows).Item("Image2_1")) Then
						xImage2_1 = ""
					Else
						xImage2_1 = myDataSet.Tables("daImage2_1Available").Rows(incRows).Item("Image2_1")
					End If

					If xImage2_1 <> "" And xImage2_1Available = "No" Then
						' The file is looked for in the same Manager\Images folder used by the
						' first image set.
						xFileWithPath = xMapPath & "\Manager\Images\" & xImage2_1
						Console.WriteLine(xFileWithPath)
						If My.Computer.FileSystem.FileExists(xFileWithPath) Then
							xImage2_1Available = "Yes"
						Else
							xImage2_1Available = "No"
						End If
					End If
					' Empty file name with a No flag becomes Yes, so it drops out of future
					' queries.
					If xImage2_1 = "" And xImage2_1Available = "No" Then
						xImage2_1Available = "Yes"
					End If

					mySQLConnectionString = My.Settings.ixsaVexConnectionString
					Dim mySQLString As String = "UPDATE Campaign SET Image2_1Available = @Available WHERE CampaignID = @CampaignID"
					Console.WriteLine(mySQLString)
					Dim myCommand2 As New SqlCommand(mySQLString)
					myCommand2.Parameters.AddWithValue("@Available", xImage2_1Available)
					myCommand2.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
					myCommand2.Connection = myConnection
					' Open is balanced by the Close calls in Finally, keeping the next row's Open
					' from failing.
					myConnection.Open()
					Try
						myCommand2.ExecuteNonQuery()
					Finally
						myCommand2.Connection.Close()
						myConnection.Close()
					End Try
					incRows = incRows + 1
					Console.WriteLine("incRows2: " & incRows)

					' Both loops end once every fetched row has been written.
					If incRows = MaxRows Then
						Console.WriteLine("Final incRows: " & incRows)
						isGoodCloseConnection = False
						Exit While
					End If

				End While
			End While
			myDataSet.Clear()
			myDataSet.Dispose()

		Catch ex As Exception
			' Logged under this label if any step above throws.
			xFunctionName = "Error: Update_Image2_1Available"
			xValue = "Exception: " & ex.Message
			Console.WriteLine(xValue)
			UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub
	''' <summary>
	''' Same check for slot 2_2, with the Image2_2 and Image2_2Available columns.
	''' </summary>
	Private Sub Check_Image2_2Available()
		Try
			Dim mySQLConnectionString As String = My.Settings.ixsaVexConnectionString
			Dim myConnection As SqlConnection = New SqlConnection(mySQLConnectionString)
			Dim mySQLCommand As String = "SELECT * FROM Campaign WHERE Image2_2Available = 'No'"
			Dim myCommand As SqlDataAdapter = New SqlDataAdapter(mySQLCommand, myConnection)
			Dim myDataSet As DataSet = New DataSet()

			myCommand.Fill(myDataSet, "daImage2_2Available")
			' Zero matching rows ends the method before any file or database work.
			MaxRows = myDataSet.Tables("daImage2_2Available").Rows.Count
			If MaxRows = 0 Then
				Exit Sub
			End If

			Dim isGoodCloseConnection As Boolean = True
			Dim incRows As Integer = 0
			While isGoodCloseConnection
				While incRows < MaxRows
					Console.WriteLine("===Check Image2_2Available=== incRows: " & incRows)
					xCampaignID = myDataSet.Tables("daImage2_2Available").Rows(incRows).Item("CampaignID")
					xImage2_2Available = myDataSet.Tables("daImage2_2Available").Rows(incRows).Item("Image2_2Available")
					If IsDBNull(myDataSet.Tables("daImage2_2Available").Rows(incRows).Item("Image2_2")) Then
						xImage2_2 = ""
					Else
						xImage2_2 = myDataSet.Tables("daImage2_2Available").Rows(incRows).Item("Image2_2")
					End If

					' A file that exists flips the flag to Yes; a missing file writes No back
					' unchanged.
					If xImage2_2 <> "" And xImage2_2Available = "No" Then
						xFileWithPath = xMapPath & "\Manager\Images\" & xImage2_2
						Console.WriteLine(xFileWithPath)
						If My.Computer.FileSystem.FileExists(xFileWithPath) Then
							xImage2_2Available = "Yes"
						Else
							xImage2_2Available = "No"
						End If
					End If
					If xImage2_2 = "" And xImage2_2Available = "No" Then
						xImage2_2Available = "Yes"
					End If

					mySQLConnectionString = My.Settings.ixsaVexConnectionString
					Dim mySQLString As String = "UPDATE Campaign SET Image2_2Available = @Available WHERE CampaignID = @CampaignID"
					Console.WriteLine(mySQLString)
					Dim myCommand2 As New SqlCommand(mySQLString)
					myCommand2.Parameters.AddWithValue("@Available", xImage2_2Available)
					myCommand2.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
					myCommand2.Connection = myConnection
					' Per-row open and close as in the other methods.
					myConnection.Open()
					Try
						myCommand2.ExecuteNonQuery()
					Finally
						myCommand2.Connection.Close()
						myConnection.Close()
					End Try
					incRows = incRows + 1
					Console.WriteLine("incRows2: " & incRows)

					If incRows = MaxRows Then
						Console.WriteLine("Final incRows: " & incRows)
						isGoodCloseConnection = False
						Exit While
					End If

				End While
			End While
			myDataSet.Clear()
			myDataSet.Dispose()

		Catch ex As Exception
			' Errors stop the remaining rows and are passed to UpdateStatusLog.
			xFunctionName = "Error: Update_Image2_2Available"
			xValue = "Exception: " & ex.Message
			Console.WriteLine(xValue)
			UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub
	''' <summary>
	''' Same check for slot 2_3, with the Image2_3 and Image2_3Available columns.
	''' </summary>
	Private Sub Check_Image2_3Available()
		Try
			Dim mySQLConnectionString As String = My.Settings.ixsaVexConnectionString
			Dim myConnection As SqlConnection = New SqlConnection(mySQLConnectionString)
			Dim mySQLCommand As String = "SELECT * FROM Campaign WHERE Image2_3Available = 'No'"
			Dim myCommand As SqlDataAdapter = New SqlDataAdapter(mySQLCommand, myConnection)
			Dim myDataSet As DataSet = New DataSet()

			myCommand.Fill(myDataSet, "daImage2_3Available")
			MaxRows = myDataSet.Tables("daImage2_3Available").Rows.Count
			If MaxRows = 0 Then
				Exit Sub
			End If

			Dim isGoodCloseConnection As Boolean = True
			Dim incRows As Integer = 0
			While isGoodCloseConnection
				While incRows < MaxRows
					Console.WriteLine("===Check Image2_3Available=== incRows: " & incRows)
					xCampaignID = myDataSet.Tables("daImage2_3Available").Rows(incRows).Item("CampaignID")
					xImage2_3Available = myDataSet.Tables("daImage2_3Available").Rows(incRows).Item("Image2_3Available")
					' A NULL Image2_3 is turned into an empty string before comparison.
					If IsDBNull(myDataSet.Tables("daImage2_3Available").Rows(incRows).Item("Image2_3")) Then
						xImage2_3 = ""
					Else
						xImage2_3 = myDataSet.Tables("daImage2_3Available").Rows(incRows).Item("Image2_3")
					End If

					If xImage2_3 <> "" And xImage2_3Available = "No" Then
						xFileWithPath = xMapPath & "\Manager\Images\" & xImage2_3
						Console.WriteLine(xFileWithPath)
						If My.Computer.FileSystem.FileExists(xFileWithPath) Then
							xImage2_3Available = "Yes"
						Else
							xImage2_3Available = "No"
						End If
					End If
					' No file name means the slot is treated as available.
					If xImage2_3 = "" And xImage2_3Available = "No" Then
						xImage2_3Available = "Yes"
					End If

					mySQLConnectionString = My.Settings.ixsaVexConnectionString
					Dim mySQLString As String = "UPDATE Campaign SET Image2_3Available = @Available WHERE CampaignID = @CampaignID"
					Console.WriteLine(mySQLString)
					Dim myCommand2 As New SqlCommand(mySQLString)
					myCommand2.Parameters.AddWithValue("@Available", xImage2_3Available)
					myCommand2.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
					myCommand2.Connection = myConnection
					' The connection is opened for this row's UPDATE only.
					myConnection.Open()
					Try
						myCommand2.ExecuteNonQuery()
					Finally
						myCommand2.Connection.Close()
						myConnection.Close()
					End Try
					incRows = incRows + 1
					Console.WriteLine("incRows2: " & incRows)

					If incRows = MaxRows Then
						Console.WriteLine("Final incRows: " & incRows)
						isGoodCloseConnection = False
						Exit While
					End If

				End While
			End While
			myDataSet.Clear()
			myDataSet.Dispose()

		Catch ex As Exception
			' Logged under this label on failure.
			xFunctionName = "Error: Update_Image2_3Available"
			xValue = "Exception: " & ex.Message
			Console.WriteLine(xValue)
			UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub
	''' <summary>
	''' Same check for slot 2_4, with the Image2_4 and Image2_4Available columns.
	''' </summary>
	Private Sub Check_Image2_4Available()
		Try
			Dim mySQLConnectionString As String = My.Settings.ixsaVexConnectionString
			Dim myConnection As SqlConnection = New SqlConnection(mySQLConnectionString)
			Dim mySQLCommand As String = "SELECT * FROM Campaign WHERE Image2_4Available = 'No'"
			Dim myCommand As SqlDataAdapter = New SqlDataAdapter(mySQLCommand, myConnection)
			Dim myDataSet As DataSet = New DataSet()

			myCommand.Fill(myDataSet, "daImage2_4Available")
			' MaxRows is shared, so this count replaces whatever the previous Check method left.
			MaxRows = myDataSet.Tables("daImage2_4Available").Rows.Count
			If MaxRows = 0 Then
				Exit Sub
			End If

			Dim isGoodCloseConnection As Boolean = True
			Dim incRows As Integer = 0
			While isGoodCloseConnection
				While incRows < MaxRows
					Console.WriteLine("===Check Image2_4Available=== incRows: " & incRows)
					xCampaignID = myDataSet.Tables("daImage2_4Available").Rows(incRows).Item("CampaignID")
					xImage2_4Available = myDataSet.Tables("daImage2_4Available").Rows(incRows).Item("Image2_4Available")
					If IsDBNull(myDataSet.Tables("daImage2_4Available").Rows(incRows).Item("Image2_4")) Then
						xImage2_4 = ""
					Else
						xImage2_4 = myDataSet.Tables("daImage2_4Available").Rows(incRows).Item("Image2_4")
					End If

					If xImage2_4 <> "" And xImage2_4Available = "No" Then
						' Path is built from xMapPath plus Manager\Images plus the stored name, as
						' in every other slot.
						xFileWithPath = xMapPath & "\Manager\Images\" & xImage2_4
						Console.WriteLine(xFileWithPath)
						If My.Computer.FileSystem.FileExists(xFileWithPath) Then
							xImage2_4Available = "Yes"
						Else
							xImage2_4Available = "No"
						End If
					End If
					If xImage2_4 = "" And xImage2_4Available = "No" Then
						xImage2_4Available = "Yes"
					End If

					mySQLConnectionString = My.Settings.ixsaVexConnectionString
					Dim mySQLString As String = "UPDATE Campaign SET Image2_4Available = @Available WHERE CampaignID = @CampaignID"
					Console.WriteLine(mySQLString)
					Dim myCommand2 As New SqlCommand(mySQLString)
					myCommand2.Parameters.AddWithValue("@Available", xImage2_4Available)
					myCommand2.Parameters.AddWithValue("@CampaignID", CStr(xCampaignID))
					myCommand2.Connection = myConnection
					' Per-row open, closed in Finally below.
					myConnection.Open()
					Try
						myCommand2.ExecuteNonQuery()
					Finally
						myCommand2.Connection.Close()
						myConnection.Close()
					End Try
					incRows = incRows + 1
					Console.WriteLine("incRows2: " & incRows)

					' After the last row both loops exit and the DataSet is released.
					If incRows = MaxRows Then
						Console.WriteLine("Final incRows: " & incRows)
						isGoodCloseConnection = False
						Exit While
					End If

				End While
			End While
			myDataSet.Clear()
			myDataSet.Dispose()

		Catch ex As Exception
			' An exception here is logged under this label, and rows already updated keep their
			' new values.
			xFunctionName = "Error: Update_Image2_4Available"
			xValue = "Exception: " & ex.Message
			Console.WriteLine(xValue)
			UpdateStatusLog(xFunctionName, xValue)
		End Try
	End Sub

End Class
