' Picks one random news item for each of two slots, C and D, and leaves its headline, body, image
' and image type in form-level fields for other Display2 code to read. Each routine first clears
' its four fields, then selects NewsData rows for its slot's category, optionally keeping only
' rows that have an image. It then copies one randomly chosen row across, turning database nulls
' into empty strings. On error it writes to the console and passes the message to
' Main.UpdateStatusLog. The two routines match step for step apart from the fields and settings
' they use.
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Partial Public Class Display2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the slot C fields from a random row of the category in xNewsCategory3, honouring
    ''' xNewsWithImage3.
    ''' </summary>
    Private Sub GetNews_C()
        Dim NewsConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim newsConnection As New SqlConnection(NewsConnectionString)

        ' Cleared first so that an empty result leaves empty fields rather than the previously
        ' shown item.
        xHeadline_C = ""
        xNewsBody_C = ""
        xImage_C = ""
        xImageType_C = ""

        Try
            'Get record - using a SELECT query

            Dim newsCommand As String = ""
            ' Len(Image) > 9 keeps only rows whose Image holds more than nine characters; a NULL
            ' Image yields NULL, so that row is dropped too.
            If xNewsWithImage3 Then
                newsCommand = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                newsCommand = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            'open a DB connection and gets news using a dataAdapter,
            'storing the result in a DataSet
            Dim newsDA As New SqlDataAdapter(newsCommand, newsConnection)
            ' A Nothing category is sent as an empty string, so the query then matches only rows
            ' whose Category is empty.
            newsDA.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory3, ""))
            Dim DSNews As New DataSet
            ' Fill opens the connection itself when it is closed and closes it again afterwards,
            ' so no explicit Open is needed.
            newsDA.Fill(DSNews, "daNews")

            'gets the number of rows returned into nNewsCount
            'gets a random row from the rows returned into nNewsNum
            Dim nNewsCount As Integer = DSNews.Tables("daNews").Rows.Count
            Dim nNewsNum As Integer = 0
            Dim newsRandom As New Random
            ' The upper bound of Next is exclusive: with 5 rows it returns 0 to 4, always a valid
            ' index; with 0 rows it returns 0, which goes unused because the branch below is
            ' skipped.
            nNewsNum = newsRandom.Next(0, nNewsCount)

            ' With no rows the fields keep the empty strings set above.
            If nNewsCount = 0 Then
            Else
                'Retrieves news from the dataset
                If IsDBNull(DSNews.Tables("daNews").Rows(nNewsNum).Item("Title")) Then
                    xHeadline_C = ""
                Else
                    xHeadline_C = DSNews.Tables("daNews").Rows(nNewsNum).Item("Title")
                End If

                If IsDBNull(DSNews.Tables("daNews").Rows(nNewsNum).Item("Description")) Then
                    xNewsBody_C = ""
                Else
                    xNewsBody_C = DSNews.Tables("daNews").Rows(nNewsNum).Item("Description")
                End If

                If IsDBNull(DSNews.Tables("daNews").Rows(nNewsNum).Item("Image")) Then
                    xImage_C = ""
                Else
                    xImage_C = DSNews.Tables("daNews").Rows(nNewsNum).Item("Image")
                End If

                If IsDBNull(DSNews.Tables("daNews").Rows(nNewsNum).Item("ImageType")) Then
                    xImageType_C = ""
                Else
                    xImageType_C = DSNews.Tables("daNews").Rows(nNewsNum).Item("ImageType")
                End If
            End If

            newsConnection.Close()
        Catch ex As Exception
            newsConnection.Close()
            Console.WriteLine(ex.Message)
            ' xFunctionName and xValue are shared fields filled just before the status-log call
            ' that receives them.
            xFunctionName = "GetNews_C"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as GetNews_C for slot D, using xNewsCategory4 and xNewsWithImage4 and filling the
    ''' _D fields.
    ''' </summary>
    Private Sub GetNews_D()
        Dim NewsConnectionString As String = My.Settings.ixsaVexConnectionString
        Dim newsConnection As New SqlConnection(NewsConnectionString)

        xHeadline_D = ""
        xNewsBody_D = ""
        xImage_D = ""
        xImageType_D = ""

        Try
            'Get record - using a SELECT query

            Dim newsCommand As String = ""
            ' With xNewsWithImage4 set, only rows whose Image has more than nine characters can be
            ' chosen.
            If xNewsWithImage4 Then
                newsCommand = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category AND Len(Image) > 9"
            Else
                newsCommand = "SELECT Title, Description, Image, ImageType FROM NewsData WHERE Category = @Category"
            End If

            'open a DB connection and gets news using a dataAdapter,
            'storing the result in a DataSet
            Dim newsDA As New SqlDataAdapter(newsCommand, newsConnection)
            newsDA.SelectCommand.Parameters.AddWithValue("@Category", If(xNewsCategory4, ""))
            Dim DSNews As New DataSet
            newsDA.Fill(DSNews, "daNews")

            'gets the number of rows returned into nNewsCount
            'gets a random row from the rows returned into nNewsNum
            Dim nNewsCount As Integer = DSNews.Tables("daNews").Rows.Count
            Dim nNewsNum As Integer = 0
            Dim newsRandom As New Random
            ' For example, 3 matching rows give an index from 0 to 2.
            nNewsNum = newsRandom.Next(0, nNewsCount)

            If nNewsCount = 0 Then
            Else
                'Retrieves news from the dataset
                If IsDBNull(DSNews.Tables("daNews").Rows(nNewsNum).Item("Title")) Then
                    xHeadline_D = ""
                Else
                    xHeadline_D = DSNews.Tables("daNews").Rows(nNewsNum).Item("Title")
                End If

                If IsDBNull(DSNews.Tables("daNews").Rows(nNewsNum).Item("Description")) Then
                    xNewsBody_D = ""
                Else
                    xNewsBody_D = DSNews.Tables("daNews").Rows(nNewsNum).Item("Description")
                End If

                If IsDBNull(DSNews.Tables("daNews").Rows(nNewsNum).Item("Image")) Then
                    xImage_D = ""
                Else
                    xImage_D = DSNews.Tables("daNews").Rows(nNewsNum).Item("Image")
                End If

                If IsDBNull(DSNews.Tables("daNews").Rows(nNewsNum).Item("ImageType")) Then
                    xImageType_D = ""
                Else
                    xImageType_D = DSNews.Tables("daNews").Rows(nNewsNum).Item("ImageType")
                End If
            End If

            newsConnection.Close()
        Catch ex As Exception
            newsConnection.Close()
            Console.WriteLine(ex.Message)
            xFunctionName = "GetNews_D"
            xValue = "Error: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

End Class
