Imports System.Security.Principal

''' <summary>
''' Whether the program runs with administrator rights (under Mono: as root), which writing the
''' machine's Run key needs (RunAtStart).
''' </summary>
Public Class VistaSecurity

    Public Shared ReadOnly Property IsAdmin() As Boolean
        Get
            Try
                Dim principal As New WindowsPrincipal(WindowsIdentity.GetCurrent())
                Return principal.IsInRole(WindowsBuiltInRole.Administrator)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                Return False
            End Try
        End Get
    End Property

End Class
