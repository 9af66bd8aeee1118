Imports System.Data.SqlClient

Partial Public Class Display1B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the four _C fields with one randomly chosen news row from the category in
    ''' xNewsCategory3, leaving them as empty strings when nothing matches or an error occurs.
    ''' </summary>
    Private Sub GetNews_C()

        Dim VconnectionString As String = My.Settings.ixsaVexConnectionString
        Dim Vconnection As New SqlConnection(VconnectionString)

        ' These are cleared before the query so that an empty result or a caught exception leaves
        ' no text from an earlier pick.
        xHeadline_C = ""
        xNewsBody_C = ""
        xImage_C = ""
        xImageType_C = ""

        Try

            Dim VsqlString As String = String.Empty

            ' When xNewsWithImage3 is set, only rows whose Image value is longer than nine
            ' characters are returned; rows with a NULL Image fail the comparison and are dropped
            ' too.
            If xNewsWithImage3 Then
                VsqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                VsqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim myDataAdapter As New SqlDataAdapter(VsqlString, Vconnection)
            ' A Nothing category is sent as an empty string, so the parameter always carries a
            ' value.
            myDataAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory3, ""))
            Dim myDataSet As New DataSet
            
            ' Fill opens the closed connection itself and closes it again when done, so no
            ' explicit Open is needed.
            myDataAdapter.Fill(myDataSet, "daNews")

            ' Get the total number of news items
            Dim NewsCount As Integer = myDataSet.Tables("daNews").Rows.Count
            Dim RowPointer As Integer = 0

            Dim RndNews As New Random

            ' Next(0, NewsCount) gives an index from 0 to NewsCount - 1; with five rows it returns
            ' 0 to 4. With zero rows it returns 0, so the check below must run before any row is
            ' indexed.
            RowPointer = RndNews.Next(0, NewsCount)

            If NewsCount <> 0 Then

                ' Each column is checked for DBNull separately, so a row with only some columns
                ' filled still sets the others.
                If IsDBNull(myDataSet.Tables("daNews").Rows(RowPointer).Item("Title")) Then
                    xHeadline_C = ""
                Else
                    xHeadline_C = myDataSet.Tables("daNews").Rows(RowPointer).Item("Title")
                End If

                If IsDBNull(myDataSet.Tables("daNews").Rows(RowPointer).Item("Description")) Then
                    xNewsBody_C = ""
                Else
                    xNewsBody_C = myDataSet.Tables("daNews").Rows(RowPointer).Item("Description")
                End If

                If IsDBNull(myDataSet.Tables("daNews").Rows(RowPointer).Item("Image")) Then
                    xImage_C = ""
                Else
                    xImage_C = myDataSet.Tables("daNews").Rows(RowPointer).Item("Image")
                End If

                If IsDBNull(myDataSet.Tables("daNews").Rows(RowPointer).Item("ImageType")) Then
                    xImageType_C = ""
                Else
                    xImageType_C = myDataSet.Tables("daNews").Rows(RowPointer).Item("ImageType")
                End If

            End If

            Vconnection.Close()

        Catch ex As Exception

            ' Failures are written to the console and to the status log under this method's name,
            ' then swallowed, so the caller continues with the empty fields.
            Vconnection.Close()
            Console.WriteLine(ex.Message)

            xFunctionName = "GetNews_C"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

    ''' <summary>
    ''' Same steps as GetNews_C, but reads xNewsWithImage4 and xNewsCategory4 and writes the _D
    ''' fields. Changes to one method usually need to be made in the other as well.
    ''' </summary>
    Private Sub GetNews_D()

        Dim VconnectionString As String = My.Settings.ixsaVexConnectionString
        Dim Vconnection As New SqlConnection(VconnectionString)

        xHeadline_D = ""
        xNewsBody_D = ""
        xImage_D = ""
        xImageType_D = ""

        Try

            Dim VsqlString As String = String.Empty

            ' xNewsWithImage4 applies the same filter: only rows whose Image value is longer than
            ' nine characters.
            If xNewsWithImage4 Then
                VsqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                VsqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim myDataAdapter As New SqlDataAdapter(VsqlString, Vconnection)
            myDataAdapter.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory4, ""))
            Dim myDataSet As New DataSet
            myDataAdapter.Fill(myDataSet, "daNews")

            ' Get the total number of news items
            Dim NewsCount As Integer = myDataSet.Tables("daNews").Rows.Count
            Dim RowPointer As Integer = 0

            Dim RndNews As New Random

            ' As in GetNews_C, an empty table yields index 0, which is never used because of the
            ' NewsCount check.
            RowPointer = RndNews.Next(0, NewsCount)

            If NewsCount <> 0 Then

                If IsDBNull(myDataSet.Tables("daNews").Rows(RowPointer).Item("Title")) Then
                    xHeadline_D = ""
                Else
                    xHeadline_D = myDataSet.Tables("daNews").Rows(RowPointer).Item("Title")
                End If

                If IsDBNull(myDataSet.Tables("daNews").Rows(RowPointer).Item("Description")) Then
                    xNewsBody_D = ""
                Else
                    xNewsBody_D = myDataSet.Tables("daNews").Rows(RowPointer).Item("Description")
                End If

                If IsDBNull(myDataSet.Tables("daNews").Rows(RowPointer).Item("Image")) Then
                    xImage_D = ""
                Else
                    xImage_D = myDataSet.Tables("daNews").Rows(RowPointer).Item("Image")
                End If

                If IsDBNull(myDataSet.Tables("daNews").Rows(RowPointer).Item("ImageType")) Then
                    xImageType_D = ""
                Else
                    xImageType_D = myDataSet.Tables("daNews").Rows(RowPointer).Item("ImageType")
                End If

            End If

            Vconnection.Close()

        Catch ex As Exception

            ' A failed query leaves all four _D fields empty, as set before the Try.
            Vconnection.Close()
            Console.WriteLine(ex.Message)

            xFunctionName = "GetNews_D"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)

        End Try

    End Sub

End Class
