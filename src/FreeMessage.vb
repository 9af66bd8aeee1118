' Handles the free-version message box. One link opens the feature topic of the help file, one
' button opens the vendor web page, and the free button returns the user to the screen they last
' used. That screen is read as a form file name from the Location table. The name either maps to
' an MDI child of Main, with its toolbar button recoloured, or starts the display timer.
Imports System.Diagnostics.Process
Imports System.Data
Imports System.Data.SqlClient

Public Class FreeMessage

    Private Sub llFeatureList_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llFeatureList.LinkClicked
        ' Help errors are only written to the console.
        Try
            Help.ShowHelp(Me, "ixsaVexHelp.chm", "features.htm")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        Try
            ' Start here is Process.Start, through the import. The box closes whether or not the
            ' browser opened.
            Start("http://www.signage-vendor.example")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Me.Close()
    End Sub

    ''' <summary>
    ''' The box closes first, and then the stored HomePage value picks which child form to show. A
    ''' null value or any query failure falls back to HomePage.vb, and a value matching none of the
    ''' seven names shows nothing.
    ''' </summary>
    Private Sub btnFree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFree.Click
        Me.Close()

        'figure out where user is in program and load that form so they can continue using free app:
        Dim xDisplayName As String = "HomePage.vb"
        Dim sConString As String = My.Settings.ixsaVexConnectionString

        Dim oConnection As SqlConnection = New SqlConnection(sConString)
        ' Expects a Location row with LocationID '1'. If there is no row, Rows(0) throws; the
        ' Catch below then keeps the home page.
        Dim sCommand As String = "SELECT HomePage FROM Location WHERE LocationID = '1'"
        Dim myDataAdapterHomePage As New SqlDataAdapter(sCommand, oConnection)
        Dim DS As New DataSet()
        Try
            myDataAdapterHomePage.Fill(DS, "daHomePage")
            If IsDBNull(DS.Tables("daHomePage").Rows(0)("HomePage")) Then
                xDisplayName = "HomePage.vb"
            Else
                xDisplayName = CType(DS.Tables("daHomePage").Rows(0)("HomePage"), String)
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xDisplayName = "HomePage.vb"
        End Try

        ' Each match sets Main as the MDI parent and turns that form's toolbar button black before
        ' showing the form.
        If xDisplayName = "HomePage.vb" Then
            HomePage.MdiParent = Main
            Main.TSB_Home.ForeColor = Color.Black
            HomePage.Show()
        End If

        If xDisplayName = "Templates.vb" Then
            Templates.MdiParent = Main
            Main.TSB_Template.ForeColor = Color.Black
            Templates.Show()
        End If

        If xDisplayName = "ScreenDetails.vb" Then
            ScreenDetails.MdiParent = Main
            Main.TSB_ScreenSetup.ForeColor = Color.Black
            ScreenDetails.Show()
        End If

        If xDisplayName = "EditContent.vb" Then
            EditContent.MdiParent = Main
            Main.TSB_ContentSetup.ForeColor = Color.Black
            EditContent.Show()
        End If

        If xDisplayName = "PlaylistSetup.vb" Then
            PlaylistSetup.MdiParent = Main
            Main.TSB_PlaylistSetup.ForeColor = Color.Black
            PlaylistSetup.Show()
        End If

        If xDisplayName = "ViewReports.vb" Then
            ViewReports.MdiParent = Main
            Main.TSB_DisplayLogs.ForeColor = Color.Black
            ViewReports.Show()
        End If

        ' Display.vb starts the display through Main's ScreenCheckTimer, as Main's start screen does.
        If xDisplayName = "Display.vb" Then
            Main.TSB_RunDisplay.ForeColor = Color.Black
            Main.ScreenCheckTimer.Enabled = True
        End If
    End Sub

End Class
