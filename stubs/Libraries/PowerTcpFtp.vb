' Stands in for Dart PowerTCP FTP (a commercial FTP component that no package registry serves): a small
' working FTP client that hands on to the framework's System.Net.FtpWebRequest, with only the members the
' program uses. Each Get connects, logs in, downloads and closes; a failure raises an exception.
Imports System.ComponentModel
Imports System.IO
Imports System.Net

Namespace Dart.PowerTCP.Common

    ''' <summary>Connection options of a component (the designer sets DoEvents).</summary>
    Public Class ConnectionOptions
        Public Property DoEvents As Boolean = True
    End Class

End Namespace

Namespace Dart.PowerTCP.Ftp

    Public Class Ftp
        Inherits Component

        Private ReadOnly _connection As New Dart.PowerTCP.Common.ConnectionOptions()

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Host name; may carry "ftp://" and ":port".</summary>
        Public Property Server As String = ""
        Public Property Username As String = ""
        Public Property Password As String = ""
        ''' <summary>Kept as set; transfers use passive mode.</summary>
        Public Property ClientDataPort As String = ""
        Public Property Editor As Ftp

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Connection As Dart.PowerTCP.Common.ConnectionOptions
            Get
                Return _connection
            End Get
        End Property

        ''' <summary>Downloads remoteFile (relative to the login folder, "/" between parts) to localFile.</summary>
        Public Function [Get](ByVal remoteFile As String, ByVal localFile As String) As FtpFile
            Dim server As String = Me.Server.Trim().TrimEnd("/"c)
            If Not server.StartsWith("ftp://", StringComparison.OrdinalIgnoreCase) Then server = "ftp://" & server
            Dim parts As String() = remoteFile.Split("/"c)
            For i As Integer = 0 To parts.Length - 1
                parts(i) = Uri.EscapeDataString(parts(i))
            Next
            Dim request As FtpWebRequest = CType(WebRequest.Create(server & "/" & String.Join("/", parts).TrimStart("/"c)), FtpWebRequest)
            request.Method = WebRequestMethods.Ftp.DownloadFile
            request.Credentials = New NetworkCredential(Username, Password)
            request.UseBinary = True
            request.UsePassive = True
            request.KeepAlive = False
            Using response As FtpWebResponse = CType(request.GetResponse(), FtpWebResponse)
                Using input As Stream = response.GetResponseStream(), output As FileStream = File.Create(LocalPath(localFile))
                    input.CopyTo(output)
                End Using
            End Using
            Return New FtpFile(remoteFile)
        End Function

        ' The program builds local paths with "\".
        Private Shared Function LocalPath(ByVal p As String) As String
            Return p.Replace("\"c, Path.DirectorySeparatorChar).Replace("/"c, Path.DirectorySeparatorChar)
        End Function

        ''' <summary>Each Get closes its own connection, so nothing is left open here.</summary>
        Public Sub Close()
        End Sub
    End Class

    Public Class FtpFile
        Friend Sub New(ByVal remoteFileName As String)
            Me.RemoteFileName = remoteFileName
        End Sub

        Public ReadOnly Property RemoteFileName As String
    End Class

End Namespace
