' A Windows Forms dialog that turns on or off the application's launch at Windows startup through
' a value in the machine-wide Run registry key. On load it reads the license flag and account type
' from the Location table, checks whether the Run value exists, and sets the label to offer the
' opposite action. It also records whether the process runs as administrator. The start/stop click
' acts on the flags captured at load, so load must run first. Registry failures go to
' Main.UpdateStatusLog, and the form closes after either button.
Imports System.Data.SqlClient
Imports Microsoft.Win32

Public Class RunAtStart

    Dim xMapPath As String = Application.StartupPath
    Dim xFunctionName As String
    Dim xValue As String
    ''' <summary>
    ''' Set at load from whether the Run value exists; the click removes the value when True and
    ''' adds it when False.
    ''' </summary>
    Dim xRunAtStart As Boolean = False
    Dim xLicensed As Boolean = False
    Dim xAccountType As String
    ''' <summary>
    ''' True only when running as administrator, which writing under HKEY_LOCAL_MACHINE needs.
    ''' </summary>
    Dim xStartChanges As Boolean = False

    Private Sub RunAtStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'To Get Startup Type
        Try
            Dim strConn As String = My.Settings.ixsaVexConnectionString
            Dim cnDigiSignage As New SqlConnection(strConn)
            Dim strSQL As String = "SELECT Licensed, AccountType FROM Location WHERE LocationID = '1'"
            Dim daLocation As New SqlDataAdapter(strSQL, cnDigiSignage)
            Dim dsLocation As New DataSet
            daLocation.Fill(dsLocation, "daLocation")
            ' Only the first row is read; if the query returns no row or fails, the exception is
            ' swallowed below and xLicensed stays False.
            xLicensed = dsLocation.Tables("daLocation").Rows(0)("Licensed")
            xAccountType = dsLocation.Tables("daLocation").Rows(0)("AccountType")

            ' Only the presence of the value is tested, not whether its path matches this
            ' executable.
            Dim regKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            If regKey.GetValue("ixsaVex") Is Nothing Then
                xRunAtStart = False
            Else
                xRunAtStart = True
            End If

            If xRunAtStart = True Then
                lblStartStop.Text = "Do not start ixsaVex Digtal Signage Manager when Windows starts"
                lblStartStop.Location = New Point(21, 23)
                lblStartStop.ForeColor = Color.Black
            Else
                lblStartStop.Text = "Start ixsaVex Digtal Signage Manager when Windows starts"
                lblStartStop.Location = New Point(43, 23)
                lblStartStop.ForeColor = Color.Black
            End If

        Catch ex As Exception
        End Try

        'To allow changes only when running as Administrator
        If VistaSecurity.IsAdmin Then
            xStartChanges = True
        Else
            xStartChanges = False
        End If

        'To GetUser Location Setup
        If xLicensed = False Then
            lblStartStop.Text = "This feature is available in the PRO and PRO+ Licensed versions"
            lblStartStop.Location = New Point(75, 23)
            lblStartStop.ForeColor = Color.Red
            btnStartStop.Visible = False
            btnCancel.Location = New Point(160, 50)
        End If


    End Sub

    Private Sub btnStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartStop.Click
        ' Both flags come from load; the GetValue checks inside re-read the registry so that an
        ' entry is neither written twice nor deleted when it is already absent.
        If xLicensed = True And xStartChanges = True Then
            Dim keyValueName As String = "ixsaVex"
            ' Points the entry at ixsaVex.exe in the same folder this application started from.
            Dim keyValue As String = xMapPath + "\ixsaVex.exe"
            Dim regKey As RegistryKey

            If xRunAtStart = False Then
                Try
                    ' CreateSubKey makes the Run key if it is absent; the writable OpenSubKey
                    ' below then reopens it for SetValue.
                    Dim regKeyRun As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
                    If regKeyRun.GetValue("ixsaVex") Is Nothing Then
                        regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                        regKey.SetValue(keyValueName, keyValue)
                        regKey.Close()
                        MessageBox.Show("The application is set to start at Startup")
                    End If
                Catch ex As Exception
                    ' A different function name from the removal branch marks which operation
                    ' failed in the status log.
                    xFunctionName = "Startup_ASY"
                    xValue = ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            Else
                Try
                    Dim regKeyRun As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                    If regKeyRun.GetValue("ixsaVex") Is Nothing Then
                    Else
                        regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                        ' Passing False suppresses the exception if the value disappeared after
                        ' the check above.
                        regKey.DeleteValue(keyValueName, False)
                        regKey.Close()
                        MessageBox.Show("The application will not start at Startup")
                    End If
                Catch ex As Exception
                    xFunctionName = "Startup_ASN"
                    xValue = ex.Message
                    Main.UpdateStatusLog(xFunctionName, xValue)
                End Try
            End If


        End If

        ' A licensed user without administrator rights reaches here with nothing changed.
        If xStartChanges = False Then
            MessageBox.Show("Restart application with Administrator privileges to make changes", "Run as Administrator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        ' Closes in every case, so the new state is shown only the next time the form loads.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    Private Sub llHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llHelp.LinkClicked
        ' Help errors only go to the console; the user sees nothing.
        Try
            Help.ShowHelp(Me, "ixsaVexHelp.chm", "startup_options.htm")

        Catch ex As Exception
            Console.WriteLine(ex.Message)

        End Try
    End Sub
End Class
