' Loads one random news item per call for two independent slots, C and D, each drawn from the
' NewsData table and filtered by that slot's category setting. GetNews_C reads xNewsCategory3 and
' xNewsWithImage3 and writes the xHeadline_C, xNewsBody_C, xImage_C and xImageType_C fields, and
' GetNews_D does the same with the 4-suffixed settings and the _D fields. The result fields are
' shared form state, so callers read them after the method returns. When no row matches or an
' error occurs, the fields are left as empty strings, and errors are reported through the Main
' form's status log rather than thrown.
Partial Public Class Display2A
    Inherits System.Windows.Forms.Form

    Private Sub GetNews_C()

        Dim connetionString As String
        Dim connection As SqlClient.SqlConnection
        connetionString = My.Settings.ixsaVexConnectionString
        connection = New SqlClient.SqlConnection(connetionString)
        ' The results are cleared before the query, so a failed query or an empty result leaves
        ' empty strings rather than the previous item.
        xHeadline_C = ""
        xNewsBody_C = ""
        xImage_C = ""
        xImageType_C = ""
        Try
            Dim sql As String = ""
            ' With the image flag set, only rows whose Image is longer than 9 characters qualify;
            ' rows with a NULL Image fail the comparison and are dropped as well.
            If xNewsWithImage3 = True Then
                sql = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                sql = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            Dim adapter As New SqlClient.SqlDataAdapter(sql, connection)
            ' A Nothing category is sent as an empty string, which matches only rows whose
            ' Category is empty.
            adapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory3, ""))
            Dim dataSet As New DataSet()
            ' Fill opens and closes the connection itself when it is closed, so no explicit Open
            ' is needed.
            adapter.Fill(dataSet, "daNews")
            Dim daCount As Integer = dataSet.Tables("daNews").Rows.Count
            Dim xIndex As Integer = 0
            Dim rnd As New Random()
            ' The upper bound of Next is exclusive, so with 5 rows the index is 0 to 4. With 0
            ' rows, Next(0, 0) returns 0, and the empty check below keeps that index from being
            ' used.
            xIndex = rnd.Next(0, daCount)
            If daCount = 0 Then
            Else
                ' NULL columns become empty strings, and other values are converted implicitly to
                ' String.
                If IsDBNull(dataSet.Tables("daNews").Rows(xIndex).Item("Title")) Then
                    xHeadline_C = ""
                Else
                    xHeadline_C = dataSet.Tables("daNews").Rows(xIndex).Item("Title")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(xIndex).Item("Description")) Then
                    xNewsBody_C = ""
                Else
                    xNewsBody_C = dataSet.Tables("daNews").Rows(xIndex).Item("Description")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(xIndex).Item("Image")) Then
                    xImage_C = ""
                Else
                    xImage_C = dataSet.Tables("daNews").Rows(xIndex).Item("Image")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(xIndex).Item("ImageType")) Then
                    xImageType_C = ""
                Else
                    xImageType_C = dataSet.Tables("daNews").Rows(xIndex).Item("ImageType")
                End If

            End If
            connection.Close()
        Catch ex As Exception
            connection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetNews_C"
            xValue = "Error: " & ex.Message
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


    End Sub

    ''' <summary>
    ''' Follows the same steps as GetNews_C, but is driven by xNewsCategory4 and xNewsWithImage4 and
    ''' writes the _D fields.
    ''' </summary>
    Private Sub GetNews_D()

        Dim connetionString As String
        Dim connection As SqlClient.SqlConnection
        connetionString = My.Settings.ixsaVexConnectionString
        connection = New SqlClient.SqlConnection(connetionString)
        xHeadline_D = ""
        xNewsBody_D = ""
        xImage_D = ""
        xImageType_D = ""
        Try
            Dim sql As String = ""
            If xNewsWithImage4 = True Then
                sql = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                sql = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If
            Dim adapter As New SqlClient.SqlDataAdapter(sql, connection)
            adapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory4, ""))
            Dim dataSet As New DataSet()
            adapter.Fill(dataSet, "daNews")
            Dim daCount As Integer = dataSet.Tables("daNews").Rows.Count
            Dim xIndex As Integer = 0
            Dim rnd As New Random()
            ' This is the same random pick as in GetNews_C, and the zero-row case is again handled
            ' by the check below.
            xIndex = rnd.Next(0, daCount)
            If daCount = 0 Then
            Else
                If IsDBNull(dataSet.Tables("daNews").Rows(xIndex).Item("Title")) Then
                    xHeadline_D = ""
                Else
                    xHeadline_D = dataSet.Tables("daNews").Rows(xIndex).Item("Title")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(xIndex).Item("Description")) Then
                    xNewsBody_D = ""
                Else
                    xNewsBody_D = dataSet.Tables("daNews").Rows(xIndex).Item("Description")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(xIndex).Item("Image")) Then
                    xImage_D = ""
                Else
                    xImage_D = dataSet.Tables("daNews").Rows(xIndex).Item("Image")
                End If

                If IsDBNull(dataSet.Tables("daNews").Rows(xIndex).Item("ImageType")) Then
                    xImageType_D = ""
                Else
                    xImageType_D = dataSet.Tables("daNews").Rows(xIndex).Item("ImageType")
                End If

            End If
            connection.Close()
        Catch ex As Exception
            connection.Close()
            Console.WriteLine(ex.Message)
            ' The entry is logged under the name GetNews_D, so errors from the two slots can be
            ' told apart in the status log.
            xFunctionName = "GetNews_D"
            xValue = "Error: " & ex.Message
            My.Forms.Main.UpdateStatusLog(xFunctionName, xValue)
        End Try


    End Sub

End Class
