' Downloads an RSS feed and turns each rss/channel/item element into a NewsItem holding its title,
' link and description text. ProcessNewsFeed requests the URL and loads the whole response into an
' XmlDocument. It closes the response, then walks the items in document order and appends one
' NewsItem per item to an ArrayList. Any request or parse failure reaches the caller as an
' exception, so no partial list is ever returned.
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections
Imports System.IO
Imports System.Net
Imports System.Xml


''' <summary>
''' Holder for one feed item; ProcessNewsFeed always sets all three properties, using an empty
''' string for a missing element.
''' </summary>
Public Class NewsItem
    Private _title As String
    Private _link As String
    Private _description As String

    Public Property Title()
        Get
            Return _title
        End Get
        Set(ByVal value)
            _title = value
        End Set
    End Property

    Public Property Link()
        Get
            Return _link
        End Get
        Set(ByVal value)
            _link = value
        End Set
    End Property

    Public Property Description()
        Get
            Return _description
        End Get
        Set(ByVal value)
            _description = value
        End Set
    End Property

End Class


Public Class RSSManager


    ''' <summary>
    ''' Returns an empty list when the document has no rss/channel/item path, for example when the
    ''' root element is not rss.
    ''' </summary>
    Public Shared Function ProcessNewsFeed(ByVal rssURL As String) As ArrayList
        Dim newsList As ArrayList = New ArrayList

        Try 

            Dim wRequest As WebRequest = WebRequest.Create(rssURL)
            Dim wResponse As WebResponse = wRequest.GetResponse
            Dim rssStream As Stream = wResponse.GetResponseStream
            Dim rssDoc As XmlDocument = New XmlDocument
            ' With no resolver, Load does not fetch DTDs or external entities that the feed refers
            ' to.
            rssDoc.XmlResolver = Nothing
            ' The response is closed whether or not the feed parses, or its connection stays taken.
            Try
                rssDoc.Load(rssStream)
            Finally
                wResponse.Close()
            End Try
            ' Select the items of the rss channel
            Dim nodes As XmlNodeList = rssDoc.SelectNodes("rss/channel/item")

            For Each node As XmlNode In nodes

                Dim item As NewsItem = New NewsItem
                ' SelectSingleNode reads only the first matching child, so an item with two link
                ' elements yields the first.
                Dim title As XmlNode = node.SelectSingleNode("title")
                Dim link As XmlNode = node.SelectSingleNode("link")
                Dim description As XmlNode = node.SelectSingleNode("description")

                If Not IsNothing(title) Then
                    item.Title = title.InnerText
                Else
                    item.Title = ""
                End If

                If Not IsNothing(link) Then
                    item.Link = link.InnerText
                Else
                    item.Link = ""
                End If

                If Not IsNothing(description) Then
                    item.Description = description.InnerText
                Else
                    item.Description = ""
                End If


                newsList.Add(item)

            Next

        Catch ex As Exception
            Throw ex
        End Try


        Return newsList
    End Function

End Class
