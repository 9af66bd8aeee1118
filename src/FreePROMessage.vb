Public Class FreePROMessage
    ''' <summary>
    ''' Stays Nothing if Load fails. VB's &amp; treats Nothing as "", so the upgrade link then
    ''' carries an empty LK.
    ''' </summary>
    Dim xLocUniqueID As String

    Private Sub FreeMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Place window in front
        'Return info string for Location table

        TopMost = True
        Try
            Dim cnLocation As SqlClient.SqlConnection
            Dim sqlString As String
            Dim sqlCmd As SqlClient.SqlDataAdapter
            Dim ds As DataSet
            Dim cnString As String = My.Settings.ixsaVexConnectionString
            cnLocation = New SqlClient.SqlConnection(cnString)
            '*********************************************************
            'Get the unique location key
            sqlString = "SELECT LocUniqueID FROM Location" & _
                        " WHERE LocationID = '1'"

            sqlCmd = New SqlClient.SqlDataAdapter(sqlString, cnLocation)
            ds = New DataSet
            ' Fill opens and closes the connection itself. Rows(0) throws if no row has LocationID
            ' 1. The Catch below handles that and leaves the key unset.
            sqlCmd.Fill(ds, "daLocation")
            ' If the value is null, LocUniqueID has not been created yet.
            If IsDBNull(ds.Tables("daLocation").Rows(0).Item("LocUniqueID")) Then
                xLocUniqueID = ""
            Else
                xLocUniqueID = CStr(ds.Tables("daLocation").Rows(0).Item("LocUniqueID"))
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub llFeatureList_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llFeatureList.LinkClicked
        'Show the feature list from the help file.

        Try
            Help.ShowHelp(Me, "ixsaVexHelp.chm", "features.htm")

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click
        Main.CloseAll()
        ' An empty or unset key still opens the page, with LK left blank.
        System.Diagnostics.Process.Start("http://www.ixsaVex.example/Remote-Service/Upgrade.aspx?LK=" & xLocUniqueID)
    End Sub

    ''' <summary>
    ''' Closes this notice first. The handler keeps running after Close, so the chosen start form
    ''' still opens.
    ''' </summary>
    Private Sub btnFree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFree.Click
        'User wants to continue using the Non Remote Service product.  Open HomePage form.
        Close()

        Dim HomePageName As String = "HomePage.vb"
        Dim cnLocation As SqlClient.SqlConnection
        Dim sqlString As String
        Dim sqlCmd As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim cnString As String = My.Settings.ixsaVexConnectionString

        ' Create connects to the Location table.
        cnLocation = New SqlClient.SqlConnection(cnString)

        ' Get HomePage information
        sqlString = "SELECT HomePage FROM Location" & _
                " WHERE LocationID = '1'"

        sqlCmd = New SqlClient.SqlDataAdapter(sqlString, cnLocation)

        ' Fill the DataSet.  If the value is null, no home page has been chosen yet.
        ds = New DataSet
        ' Rows(0) needs the Location row with LocationID 1 to exist. As in Load, the Catch below
        ' handles that and keeps the initial value.
        Try
            sqlCmd.Fill(ds, "daHomePage")
            If IsDBNull(ds.Tables("daHomePage").Rows(0).Item("HomePage")) Then
                ' A null value falls back to the same default as the initial value.
                HomePageName = "HomePage.vb"
            Else
                HomePageName = CStr(ds.Tables("daHomePage").Rows(0).Item("HomePage"))
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            HomePageName = "HomePage.vb"
        End Try

        ' HomePage holds a form file name. A name matching none of these branches opens nothing.
        If HomePageName = "HomePage.vb" Then
            HomePage.MdiParent = Main
            Main.TSB_Home.ForeColor = Color.Black
            HomePage.Show()
        End If
        If HomePageName = "Templates.vb" Then
            Templates.MdiParent = Main
            Main.TSB_Template.ForeColor = Color.Black
            Templates.Show()
        End If
        If HomePageName = "ScreenDetails.vb" Then
            ScreenDetails.MdiParent = Main
            Main.TSB_ScreenSetup.ForeColor = Color.Black
            ScreenDetails.Show()
        End If
        If HomePageName = "EditContent.vb" Then
            EditContent.MdiParent = Main
            Main.TSB_ContentSetup.ForeColor = Color.Black
            EditContent.Show()
        End If
        If HomePageName = "PlaylistSetup.vb" Then
            PlaylistSetup.MdiParent = Main
            Main.TSB_PlaylistSetup.ForeColor = Color.Black
            PlaylistSetup.Show()
        End If
        If HomePageName = "ViewReports.vb" Then
            ViewReports.MdiParent = Main
            Main.TSB_DisplayLogs.ForeColor = Color.Black
            ViewReports.Show()
        End If
        ' Display.vb only resets the toolbar button colour. No form is shown for it.
        If HomePageName = "Display.vb" Then
            Main.TSB_RunDisplay.ForeColor = Color.Black
        End If
    End Sub

End Class
