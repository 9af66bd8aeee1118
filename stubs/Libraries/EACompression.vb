' Stands in for the EACompression zip library (a commercial library that no package registry serves):
' lists and extracts zip archives, password ones included, by handing on to SharpZipLib. Only the members
' the program uses.
Imports System.IO
Imports SZ = ICSharpCode.SharpZipLib.Zip

Namespace EACompression

    Public Class ZipArchive
        Private _path As String
        Private _files As ZipFile() = New ZipFile() {}

        ''' <summary>The key unlocks the maker's library; SharpZipLib needs none.</summary>
        Public Sub New(ByVal licenseKey As String)
        End Sub

        ''' <summary>Opens the archive and reads its list of entries.</summary>
        Public Sub Load(ByVal path As String)
            path = LocalPath(path)
            Dim list As New List(Of ZipFile)
            Using zip As New SZ.ZipFile(path)
                For Each entry As SZ.ZipEntry In zip
                    list.Add(New ZipFile())
                Next
            End Using
            _path = path
            _files = list.ToArray()
        End Sub

        Public ReadOnly Property Files As ZipFile()
            Get
                Return _files
            End Get
        End Property

        ''' <summary>Extracts every entry under folder, keeping the archive's folders, overwriting files.</summary>
        Public Sub ExtractAll(ByVal folder As String, ByVal password As String)
            Using zip As New SZ.ZipFile(_path)
                zip.Password = password
                For Each entry As SZ.ZipEntry In zip
                    Dim target As String = LocalPath(Path.Combine(folder, entry.Name))
                    If entry.IsDirectory Then
                        Directory.CreateDirectory(target)
                    ElseIf entry.IsFile Then
                        Directory.CreateDirectory(Path.GetDirectoryName(target))
                        Using input As Stream = zip.GetInputStream(entry), output As FileStream = File.Create(target)
                            input.CopyTo(output)
                        End Using
                    End If
                Next
            End Using
        End Sub

        ' The program builds paths with "\"; zip entries use "/".
        Private Shared Function LocalPath(ByVal p As String) As String
            Return p.Replace("\"c, Path.DirectorySeparatorChar).Replace("/"c, Path.DirectorySeparatorChar)
        End Function
    End Class

    ''' <summary>An entry of a ZipArchive (the program only counts them).</summary>
    Public Class ZipFile
    End Class

End Namespace
