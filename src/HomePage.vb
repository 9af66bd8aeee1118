Imports System.Data.SqlClient

''' <summary>
''' The landing screen (Home on the toolbar, start screen "HomePage.vb"): create content, add content
''' to the playlist, run the display. The first two are gated on the Location row's isActive flag
''' as in EditContent and PlaylistSetup.
''' </summary>
Public Class HomePage
    Dim xFunctionName As String
    Dim xValue As String
    Dim IsActive As Boolean = False
    Dim xAccountType As String = ""

    Private Sub HomePage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized

        'Is Remote Service Management enabled?
        Try
            Dim Connection As New SqlConnection(My.Settings.ixsaVexConnectionString)
            Dim DXDA As New SqlDataAdapter("SELECT isActive, AccountType FROM Location WHERE LocationID = '1'", Connection)
            Dim DS As New DataSet
            DXDA.Fill(DS, "daLocationIsActive")
            IsActive = DS.Tables("daLocationIsActive").Rows(0).Item("IsActive")
            xAccountType = DS.Tables("daLocationIsActive").Rows(0).Item("AccountType")
            DS.Dispose()
        Catch ex As Exception
            xFunctionName = "HP_Start"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' True, after telling the user, when content and playlist are set up through the web site.
    ''' </summary>
    Private Function RemoteManaged() As Boolean
        If IsActive Then
            If xAccountType = "MP" Then
                MessageBox.Show("You are using the Monthly Service Plan which requires you to setup Display," & Environment.NewLine & "Content and Playlist through our web site: http://www.ixsaVex.example.")
            Else
                MessageBox.Show("You have enabled Remote Service Management which requires you to setup" & Environment.NewLine & "Display, Content and Playlist through our web site: http://www.ixsaVex.example." & Environment.NewLine & Environment.NewLine & "To disable Remote Service Management, click on:" & Environment.NewLine & "Tools >> Screen Options")
            End If
        End If
        Return IsActive
    End Function

    Private Sub pbCreateContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCreateContent.Click
        If Not RemoteManaged() Then Main.AddNewContent()
    End Sub

    Private Sub pbAddToPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAddToPlaylist.Click
        If Not RemoteManaged() Then Main.AddToPlaylistNow()
    End Sub

    Private Sub pbRunDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbRunDisplay.Click
        Main.RunDisplay()
    End Sub

    ' Each button's Tag names its images: A at rest, B under the mouse, C while pressed.
    Private Sub Button_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCreateContent.MouseEnter, pbAddToPlaylist.MouseEnter, pbRunDisplay.MouseEnter, pbCreateContent.MouseUp, pbAddToPlaylist.MouseUp, pbRunDisplay.MouseUp
        sender.Image = My.Resources.ResourceManager.GetObject(sender.Tag & "B")
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCreateContent.MouseLeave, pbAddToPlaylist.MouseLeave, pbRunDisplay.MouseLeave
        sender.Image = My.Resources.ResourceManager.GetObject(sender.Tag & "A")
    End Sub

    Private Sub Button_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbCreateContent.MouseDown, pbAddToPlaylist.MouseDown, pbRunDisplay.MouseDown
        sender.Image = My.Resources.ResourceManager.GetObject(sender.Tag & "C")
    End Sub

End Class
