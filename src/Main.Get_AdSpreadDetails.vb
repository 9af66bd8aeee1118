' Works out the next AdSpread update reference and then runs Get_AdSpreadDetails_Data once for
' each qualifying location, passing that reference to every call. The first query reads the
' UpdateRef of the AdSpread row with the highest AdSpreadID and adds one. The second query loads
' locations, stores each one's ID and unique ID in the class fields, and then makes the call.
' Errors go through xFunctionName, xValue and UpdateStatusLog.
Imports System.IO.Ports
Imports System.Data
Imports System.Data.SqlClient
Imports System.Net.Sockets


Imports EACompression.ZLibNet
Imports EACompression.CRC32Class

Imports System.Security
Imports System.Security.Cryptography

Imports Dart.PowerTCP.Ftp
Imports Dart.PowerTCP.Common



Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Overwritten for each location row just before Get_AdSpreadDetails_Data is called, so they
    ''' always hold the row currently being processed.
    ''' </summary>
    Dim xLocUniqueID As String
    Dim xLocationID As Integer

    ' One copy per thread: the sync, feed and UI threads each loop on their own row count.
    <ThreadStatic()> Shared MaxRows As Integer


#Region "SYNC"

    Private Sub Get_AdSpreadDetails()
        Dim xUpdateRef As Integer
        ' If the first query fails, the error is logged and the second stage does not run.
        Dim xNewUpdateRef As Integer

        'SQL Commands - Get Latest UpdateRef
        Try
            Dim connectionString As String = My.Settings.ixsaVexConnectionString
            Dim myConnection As New SqlConnection(connectionString)

            'Get All Data
            Dim sql As String = "SELECT TOP 1 UpdateRef FROM AdSpread ORDER BY AdSpreadID DESC"
            Dim adapter As New SqlDataAdapter(sql, myConnection)
            Dim dataSet As New DataSet()

            ' Fill opens the closed connection itself and closes it again afterwards.
            adapter.Fill(dataSet, "daUpdateRef")
            MaxRows = dataSet.Tables("daUpdateRef").Rows.Count
            ' With an empty AdSpread table the new reference is 1; if the latest UpdateRef is 41,
            ' it is 42. The latest row is chosen by AdSpreadID, not by UpdateRef.
            If MaxRows = 0 Then

                xUpdateRef = 0
                xNewUpdateRef = xUpdateRef + 1
            Else
                ' CInt throws on a NULL UpdateRef, which sends control to the Catch and ends the
                ' method.
                xUpdateRef = CInt(dataSet.Tables("daUpdateRef").Rows(0).Item("UpdateRef"))
                xNewUpdateRef = xUpdateRef + 1
            End If

            dataSet.Dispose()
            myConnection.Close()
        Catch ex As Exception
            xFunctionName = "Error: Get_ASDetails_Data-1"
            xValue = "Exception: " + ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
            Exit Sub
        End Try

        Try
            Dim connectionString As String = My.Settings.ixsaVexConnectionString
            Dim myConnection As New SqlConnection(connectionString)

            'Get All Locations
            Dim sql As String = "SELECT LocationID, LocUniqueID FROM Location WHERE Len(LocUniqueID) > 9"
            Dim adapter As New SqlDataAdapter(sql, myConnection)
            Dim dataSet As New DataSet()

            adapter.Fill(dataSet, "daLocation")

            Dim xLocCount As Integer
            xLocCount = dataSet.Tables("daLocation").Rows.Count

            ' The early exit guarantees at least one row, so the Do body below can safely read row
            ' 0 before any check.
            If xLocCount = 0 Then
                Exit Sub
            End If

            Dim bNotAllRows As Boolean

            bNotAllRows = True
            Dim xRow As Integer
            xRow = 0

            ' The loop runs exactly xLocCount times; with 3 locations it handles rows 0, 1 and 2,
            ' and stops when xRow reaches 3.
            Do
                xLocationID = CInt(dataSet.Tables("daLocation").Rows(xRow).Item("LocationID"))
                ' The Len filter in the query already excludes NULL LocUniqueID values, so this
                ' branch only guards.
                If IsDBNull(dataSet.Tables("daLocation").Rows(xRow).Item("LocUniqueID")) = True Then
                    xLocUniqueID = ""
                Else
                    xLocUniqueID = CStr(dataSet.Tables("daLocation").Rows(xRow).Item("LocUniqueID"))
                End If
                ' An exception from this call is caught below and skips all remaining locations.
                Get_AdSpreadDetails_Data(xLocationID, xLocUniqueID, xNewUpdateRef)

                xRow = xRow + 1
                If xRow = xLocCount Then
                    bNotAllRows = False
                    Exit Do
                End If

            Loop While bNotAllRows = True

            dataSet.Clear()
            dataSet.Dispose()
            myConnection.Close()
        Catch ex As Exception
            xFunctionName = "Error: Get_ASDetails"
            xValue = "Exception: " + ex.Message
            Console.WriteLine(xValue)
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

#End Region

End Class
