' Picks one random news row from the NewsData table for each of two display slots, C and D, and
' stores its title, description, image and image type in form-level fields for other code on the
' form to read. GetNews_C takes its category and image filter from xNewsCategory3 and
' xNewsWithImage3, and GetNews_D takes them from xNewsCategory4 and xNewsWithImage4; otherwise the
' two work the same way. Each clears its outputs first, so an empty result or a failure leaves
' them as empty strings. Errors are written to the console and to Main.UpdateStatusLog instead of
' being thrown.
Imports Dart.PowerTCP.Ftp
Imports WMPLib
Imports System.Data.SqlClient
Partial Public Class Display1A
    Inherits System.Windows.Forms.Form

    Private Sub GetNews_C()
        ' News/Weather Channel
        Dim scApp As String = My.Settings.ixsaVexConnectionString
        Dim cn As New SqlConnection(scApp)

        ' Clearing before the query means content from the previous pick never survives an empty
        ' or failed lookup.
        xHeadline_C = ""
        xNewsBody_C = ""
        xImage_C = ""
        xImageType_C = ""

        Try
            Dim sqlString As String = ""

            If xNewsWithImage3 = True Then
                ' LEN in SQL Server ignores trailing spaces, so only rows whose Image value has
                ' more than nine characters are returned.
                sqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                sqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim da As New SqlDataAdapter(sqlString, cn)
            ' A Nothing category is sent as an empty string, which matches only rows whose
            ' Category is empty.
            da.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory3, ""))
            Dim ds As New DataSet
            ' Fill opens the connection itself when it is closed and closes it again afterwards.
            da.Fill(ds, "daNews")

            Dim NumberOfRows As Integer = ds.Tables("daNews").Rows.Count
            Dim Chosen As Integer = 0

            'Random number generator
            Dim r As New Random
            ' The upper bound is exclusive, so 5 rows give Chosen from 0 to 4. With 0 rows Next
            ' returns 0, and the check below skips reading any row.
            Chosen = r.Next(0, NumberOfRows)

            If NumberOfRows <> 0 Then
                ' A DBNull column becomes an empty string, and any other value is converted
                ' implicitly to String.
                If IsDBNull(ds.Tables("daNews").Rows(Chosen).Item("Title")) Then
                    xHeadline_C = ""
                Else
                    xHeadline_C = ds.Tables("daNews").Rows(Chosen).Item("Title")
                End If

                If IsDBNull(ds.Tables("daNews").Rows(Chosen).Item("Description")) Then
                    xNewsBody_C = ""
                Else
                    xNewsBody_C = ds.Tables("daNews").Rows(Chosen).Item("Description")
                End If

                If IsDBNull(ds.Tables("daNews").Rows(Chosen).Item("Image")) Then
                    xImage_C = ""
                Else
                    xImage_C = ds.Tables("daNews").Rows(Chosen).Item("Image")
                End If

                If IsDBNull(ds.Tables("daNews").Rows(Chosen).Item("ImageType")) Then
                    xImageType_C = ""
                Else
                    xImageType_C = ds.Tables("daNews").Rows(Chosen).Item("ImageType")
                End If
            End If

            cn.Close()
        Catch ex As Exception
            ' The connection is closed here as well, so a failure partway through does not leave
            ' it open.
            cn.Close()
            Console.WriteLine(ex.Message)

            xFunctionName = "GetNews_C"
            xValue = "Error: " & ex.Message
            ' The status log gets the method name and the message, so a failed pick shows up there
            ' as well as on the console.
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    Private Sub GetNews_D()
        ' News/Weather Channel
        Dim scApp As String = My.Settings.ixsaVexConnectionString
        Dim cn As New SqlConnection(scApp)
        xHeadline_D = ""
        xNewsBody_D = ""
        xImage_D = ""
        xImageType_D = ""
        Try
            Dim sqlString As String = ""

            ' This is the same selection as slot C, but it uses the slot 4 filter and category and
            ' fills the _D fields.
            If xNewsWithImage4 = True Then
                sqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                sqlString = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            Dim da As New SqlDataAdapter(sqlString, cn)
            da.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory4, ""))
            Dim ds As New DataSet
            da.Fill(ds, "daNews")

            Dim NumberOfRows As Integer = ds.Tables("daNews").Rows.Count
            Dim Chosen As Integer = 0

            'Random number generator
            Dim r As New Random
            Chosen = r.Next(0, NumberOfRows)

            If NumberOfRows <> 0 Then
                If IsDBNull(ds.Tables("daNews").Rows(Chosen).Item("Title")) Then
                    xHeadline_D = ""
                Else
                    xHeadline_D = ds.Tables("daNews").Rows(Chosen).Item("Title")
                End If

                If IsDBNull(ds.Tables("daNews").Rows(Chosen).Item("Description")) Then
                    xNewsBody_D = ""
                Else
                    xNewsBody_D = ds.Tables("daNews").Rows(Chosen).Item("Description")
                End If

                If IsDBNull(ds.Tables("daNews").Rows(Chosen).Item("Image")) Then
                    xImage_D = ""
                Else
                    xImage_D = ds.Tables("daNews").Rows(Chosen).Item("Image")
                End If

                If IsDBNull(ds.Tables("daNews").Rows(Chosen).Item("ImageType")) Then
                    xImageType_D = ""
                Else
                    xImageType_D = ds.Tables("daNews").Rows(Chosen).Item("ImageType")
                End If
            End If
            cn.Close()
        Catch ex As Exception
            cn.Close()
            Console.WriteLine(ex.Message)

            xFunctionName = "GetNews_D"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
