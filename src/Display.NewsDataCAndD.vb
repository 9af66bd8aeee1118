' Fills two sets of Display fields, suffixed _C and _D, with one randomly chosen news item each
' from the NewsData table. GetNews_C reads its category and image filter from xNewsCategory3 and
' xNewsWithImage3, and GetNews_D reads xNewsCategory4 and xNewsWithImage4. Each method clears its
' four output fields first, so callers see empty strings when no row matches or the query fails.
' Failures are printed to the console and passed to the Main form's UpdateStatusLog through the
' shared xFunctionName and xValue fields.
Imports System.Data.SqlClient

Partial Public Class Display
    Inherits Form

    Private Sub GetNews_C()
        Dim xcsMain As String
        Dim xMainConn As SqlConnection
        '
        xcsMain = My.Settings.ixsaVexConnectionString
        xMainConn = New SqlConnection(xcsMain)
        '
        xHeadline_C = ""
        xNewsBody_C = ""
        xImage_C = ""
        xImageType_C = ""
        '
        Try
            '
            Dim xMainDataAdapter As SqlDataAdapter
            Dim xMainDataSet As DataSet
            Dim xMainSQLString As String
            Dim xMainRowCount As Integer
            Dim xMainRowCounter As Integer
            Dim xMainRowRnd As Integer
            Dim xMainRnd As Random
            '
            xMainSQLString = ""
            ' With the flag set, SQL Server's LEN keeps only rows whose Image value is longer than
            ' nine characters; otherwise every row in the category qualifies.
            If xNewsWithImage3 = True Then
                xMainSQLString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                xMainSQLString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            xMainDataAdapter = New SqlDataAdapter(xMainSQLString, xMainConn)
            ' A Nothing category becomes an empty string, so the parameter always carries a string
            ' value.
            xMainDataAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory3, ""))
            xMainDataSet = New DataSet()
            ' Fill opens the still-closed connection itself and closes it again when done, so no
            ' explicit Open is needed.
            xMainDataAdapter.Fill(xMainDataSet, "daNews")
            xMainRowCount = xMainDataSet.Tables("daNews").Rows.Count
            xMainRowCounter = 0
            xMainRnd = New Random
            ' Next's upper bound is exclusive, so for 5 rows the index is 0 to 4; with 0 rows
            ' Next(0, 0) returns 0 without throwing, and the check below skips the read.
            xMainRowRnd = xMainRnd.Next(0, xMainRowCount)
            If (xMainRowCount <> 0) Then
                ' Each column is read separately, and a database NULL becomes an empty string
                ' because CStr cannot convert DBNull.
                If IsDBNull(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Title")) Then
                    xHeadline_C = ""
                Else
                    xHeadline_C = CStr(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Title"))
                End If
                If IsDBNull(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Description")) Then
                    xNewsBody_C = ""
                Else
                    xNewsBody_C = CStr(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Description"))
                End If
                If IsDBNull(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Image")) Then
                    xImage_C = ""
                Else
                    xImage_C = CStr(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Image"))
                End If
                If IsDBNull(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("ImageType")) Then
                    xImageType_C = ""
                Else
                    xImageType_C = CStr(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("ImageType"))
                End If
            Else
            End If
            ' Closing an already closed connection does nothing, so this call is harmless after
            ' Fill.
            xMainConn.Close()
            '
        Catch ex As Exception
            xMainConn.Close()
            Console.WriteLine(ex.Message)
            '
            xFunctionName = "GetNews_C"
            xValue = "Error: " & ex.Message
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
            '
        End Try
        '
    End Sub
    ''' <summary>
    ''' Works like GetNews_C step by step but reads the set-4 category and filter flags and writes
    ''' the _D fields.
    ''' </summary>
    Private Sub GetNews_D()
        Dim xcsMain As String
        Dim xMainConn As SqlConnection
        '
        xcsMain = My.Settings.ixsaVexConnectionString
        xMainConn = New SqlConnection(xcsMain)
        '
        xHeadline_D = ""
        xNewsBody_D = ""
        xImage_D = ""
        xImageType_D = ""
        '
        Try
            '
            Dim xMainDataAdapter As SqlDataAdapter
            Dim xMainDataSet As DataSet
            Dim xMainSQLString As String
            Dim xMainRowCount As Integer
            Dim xMainRowCounter As Integer
            Dim xMainRowRnd As Integer
            Dim xMainRnd As Random
            '
            xMainSQLString = ""
            ' xNewsWithImage4 chooses between the same two queries that xNewsWithImage3 chooses
            ' between in GetNews_C.
            If xNewsWithImage4 = True Then
                xMainSQLString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                xMainSQLString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            xMainDataAdapter = New SqlDataAdapter(xMainSQLString, xMainConn)
            xMainDataAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory4, ""))
            xMainDataSet = New DataSet()
            xMainDataAdapter.Fill(xMainDataSet, "daNews")
            xMainRowCount = xMainDataSet.Tables("daNews").Rows.Count
            xMainRowCounter = 0
            xMainRnd = New Random
            ' Picks the row the same way as GetNews_C, so an empty table gives index 0 and leaves
            ' the _D fields empty.
            xMainRowRnd = xMainRnd.Next(0, xMainRowCount)
            If (xMainRowCount <> 0) Then
                If IsDBNull(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Title")) Then
                    xHeadline_D = ""
                Else
                    xHeadline_D = CStr(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Title"))
                End If
                If IsDBNull(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Description")) Then
                    xNewsBody_D = ""
                Else
                    xNewsBody_D = CStr(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Description"))
                End If
                If IsDBNull(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Image")) Then
                    xImage_D = ""
                Else
                    xImage_D = CStr(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("Image"))
                End If
                If IsDBNull(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("ImageType")) Then
                    xImageType_D = ""
                Else
                    xImageType_D = CStr(xMainDataSet.Tables("daNews").Rows(xMainRowRnd).Item("ImageType"))
                End If
            Else
            End If
            xMainConn.Close()
            '
        Catch ex As Exception
            xMainConn.Close()
            Console.WriteLine(ex.Message)
            '
            xFunctionName = "GetNews_D"
            xValue = "Error: " & ex.Message
            ' Errors here are logged under the name GetNews_D, so log entries show which item set
            ' failed.
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
            '
        End Try
        '
    End Sub
End Class
