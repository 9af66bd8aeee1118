' Picks one random news story per display slot from the NewsData table and loads its title,
' description, image and image type into the form's shared slot fields. GetNews_C serves slot C
' and GetNews_D serves slot D, so any change to one should be matched in the other. Each reads its
' own category and image-only flag, queries once, and chooses a random row from the result. A
' missing row leaves all four fields empty. A failed query does the same and also sends a log
' entry to Main.UpdateStatusLog.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class Display2B
    Inherits System.Windows.Forms.Form

    Private Sub GetNews_C()

        Dim objConnection As SqlConnection
        Dim strDataSource As String = My.Settings.ixsaVexConnectionString
        objConnection = New SqlConnection(strDataSource)

        ' Cleared first, so that a category with no rows or a failed query leaves empty strings
        ' rather than the previous story.
        xHeadline_C = ""
        xNewsBody_C = ""
        xImage_C = ""
        xImageType_C = ""

        Try
            Dim sqlString As String = ""

            ' When the image-only flag is set, only rows whose Image value is longer than nine
            ' characters are returned; SQL Server's Len ignores trailing spaces when counting.
            If xNewsWithImage3 = True Then
                sqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                sqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim daNews As New SqlDataAdapter(sqlString, objConnection)
            ' A category of Nothing is sent as an empty string, so the parameter always carries a
            ' value.
            daNews.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory3, ""))
            Dim dsNews As New DataSet
            ' Fill opens the closed connection itself and closes it again afterwards, so no
            ' explicit Open is needed.
            daNews.Fill(dsNews, "daNews")

            Dim lastrow As Integer = dsNews.Tables("daNews").Rows.Count
            Dim noOfRow As Integer = 0
            Dim rndValue As Random = New Random
            ' The upper bound of Next is exclusive, so with 5 rows the index is 0 to 4. With 0
            ' rows, Next(0, 0) returns 0, which is why the row reads below are guarded by the
            ' row-count check.
            noOfRow = rndValue.Next(0, lastrow)

            If lastrow <> 0 Then

                ' Each column is tested for DBNull on its own, so a null becomes an empty string.
                ' Any other value is converted to String on assignment.
                If IsDBNull(dsNews.Tables("daNews").Rows(noOfRow).Item("Title")) = True Then
                    xHeadline_C = ""
                Else
                    xHeadline_C = dsNews.Tables("daNews").Rows(noOfRow).Item("Title")
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(noOfRow).Item("Description")) = True Then
                    xNewsBody_C = ""
                Else
                    xNewsBody_C = dsNews.Tables("daNews").Rows(noOfRow).Item("Description")
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(noOfRow).Item("Image")) = True Then
                    xImage_C = ""
                Else
                    xImage_C = dsNews.Tables("daNews").Rows(noOfRow).Item("Image")
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(noOfRow).Item("ImageType")) = True Then
                    xImageType_C = ""
                Else
                    xImageType_C = dsNews.Tables("daNews").Rows(noOfRow).Item("ImageType")
                End If
            End If

            ' Fill has already closed the connection, so this Close has no effect on the normal
            ' path.
            objConnection.Close()

        Catch exp As Exception
            ' On any error the slot fields keep the empty values set above, and the message is
            ' passed to Main.UpdateStatusLog through the shared xFunctionName and xValue fields.
            objConnection.Close()
            Console.WriteLine(exp.Message)
            xFunctionName = "GetNews_C"
            xValue = "Error: " & exp.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    Private Sub GetNews_D()

        Dim objConnection As SqlConnection
        Dim strDataSource As String = My.Settings.ixsaVexConnectionString
        objConnection = New SqlConnection(strDataSource)

        xHeadline_D = ""
        xNewsBody_D = ""
        xImage_D = ""
        xImageType_D = ""

        Try
            Dim sqlString As String = ""

            ' Same logic as GetNews_C, but driven by xNewsWithImage4 and xNewsCategory4 and
            ' writing the _D fields.
            If xNewsWithImage4 = True Then
                sqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                sqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim daNews As New SqlDataAdapter(sqlString, objConnection)
            daNews.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory4, ""))
            Dim dsNews As New DataSet
            daNews.Fill(dsNews, "daNews")

            Dim lastrow As Integer = dsNews.Tables("daNews").Rows.Count
            Dim noOfRow As Integer = 0
            Dim rndValue As Random = New Random
            noOfRow = rndValue.Next(0, lastrow)

            If lastrow <> 0 Then

                If IsDBNull(dsNews.Tables("daNews").Rows(noOfRow).Item("Title")) = True Then
                    xHeadline_D = ""
                Else
                    xHeadline_D = dsNews.Tables("daNews").Rows(noOfRow).Item("Title")
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(noOfRow).Item("Description")) = True Then
                    xNewsBody_D = ""
                Else
                    xNewsBody_D = dsNews.Tables("daNews").Rows(noOfRow).Item("Description")
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(noOfRow).Item("Image")) = True Then
                    xImage_D = ""
                Else
                    xImage_D = dsNews.Tables("daNews").Rows(noOfRow).Item("Image")
                End If
                If IsDBNull(dsNews.Tables("daNews").Rows(noOfRow).Item("ImageType")) = True Then
                    xImageType_D = ""
                Else
                    xImageType_D = dsNews.Tables("daNews").Rows(noOfRow).Item("ImageType")
                End If
            End If

            objConnection.Close()

        Catch exp As Exception
            objConnection.Close()
            Console.WriteLine(exp.Message)
            xFunctionName = "GetNews_D"
            xValue = "Error: " & exp.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

End Class
