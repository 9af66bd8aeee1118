Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports System.Globalization

''' <summary>
''' Shows the product's license and registration state, and for one account type runs an in-place
''' license upgrade. On load it reads up to two qualifying Location rows into the form-level slot
''' fields and sets the labels and the dual-purpose button from them. The upgrade path runs in a
''' fixed order: it reads contact details from the registry and the startup drive's volume serial,
''' validates the folio number against the LicenseFolio table, then inserts a tracking row, rewrites
''' Location row 1, builds and stores an activation string, and reconfigures Main's sync timer. The
''' steps pass data only through the form's fields, so each step depends on the earlier ones having
''' filled them. Encrypt, EncryptAgain and Decrypt all write their results into fields rather than
''' returning them.
''' </summary>
Public Class About
    ''' <summary>
    ''' Captured once, when the form instance is created. UpgradeLicenseKey compares against this
    ''' value and restores it after temporarily forcing en-US.
    ''' </summary>
    Dim curCulture As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Dim Expression As Regex = New Regex("^([0-9a-zA-Z]([-.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$")

    Dim xMapPath As String = Application.StartupPath
    ''' <summary>
    ''' The first two characters of the startup path select the drive in GetHDDVolumeNumber. For
    ''' example, "C:\Apps\Tool" gives "C:". A UNC path such as "\\server\share" gives "\\", which
    ''' matches none of the drive letters.
    ''' </summary>
    Dim xDriveForFolders As String = Strings.Left(xMapPath, 2)
    ''' <summary>
    ''' Set by GetHDDVolumeNumber. The registered value comes from the LicenseFolio MacAddress
    ''' column, and the two are compared to decide whether a used license may be registered again.
    ''' </summary>
    Dim xHDDVolumeNumber As String
    Dim xRegisteredHDDVolumeNumber As String

    ''' <summary>
    ''' This name and value pair is always handed to Main.UpdateStatusLog together.
    ''' </summary>
    Dim xFunctionName As String
    Dim xValue As String

    ''' <summary>
    ''' The contact fields are read from the registry in UpgradeLicenseKey, written into Location
    ''' row 1, and written back to the registry.
    ''' </summary>
    Dim xName As String = ""
    Dim xAdd1 As String = ""
    Dim xAdd2 As String = ""
    Dim xCity As String = ""
    Dim xState As String = ""
    Dim xZip As String = ""
    Dim xCountry As String = ""
    Dim xPhone As String = ""
    Dim xEmail As String = ""
    ''' <summary>
    ''' Slot 1 holds the first Location row and drives every label decision. Slot 2 holds the second
    ''' row, which only adds a second key to the license label. xAccountType1 is later overwritten
    ''' with the mapped LicType during an upgrade.
    ''' </summary>
    Dim xFolioNumber1 As String = ""
    Dim xLicensed1 As Boolean = False
    Dim xFolioNumber2 As String = ""
    Dim xLicensed2 As Boolean = False
    Dim xFreeDemo1 As Boolean = False
    Dim xFreeDemo2 As Boolean = False
    Dim xAccountType1 As String = ""
    Dim xAccountType2 As String = ""
    Dim xDemoDaysUsed1 As Integer = 0
    Dim xDemoDaysUsed2 As Integer = 0

    Dim xLocationQuery As String = ""
    Dim isAvailable As Boolean = False
    ''' <summary>
    ''' Sent as the Version column of the tracking insert. lblVersion carries the same text as a
    ''' separate literal, so keep the two in step.
    ''' </summary>
    Dim xVersion As String = "4.32"
    Dim xMemberID As String = ""
    Dim xLicUsed As Boolean = False
    Dim xRegisteredEmail As String = ""
    Dim xRegister As Boolean = False
    Dim xReRegister As Boolean = False
    ''' <summary>
    ''' The first encryption pass writes this field, and the second pass reads and overwrites it.
    ''' Its final value is what gets stored in the registry.
    ''' </summary>
    Dim xActivation As String = ""
    ''' <summary>
    ''' Only Decrypt writes this field.
    ''' </summary>
    Dim xActivationFolioNumber As String = ""

    ''' <summary>
    ''' These objects serve the LicenseFolio lookup. dtLocation is form-level, so the fetched row
    ''' stays available through every validation step that follows the query.
    ''' </summary>
    Dim condbixsaVex As New SqlConnection
    Dim dadbixsaVex As New SqlDataAdapter
    Dim cbdbixsaVex As New SqlCommandBuilder
    Dim dtLocation As New DataTable

    Dim rowPosition As Integer = 0
    ''' <summary>
    ''' Row count of the LicenseFolio result. Zero means the folio number is unknown.
    ''' </summary>
    Dim maxRows As Integer = 0

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub llblWebsite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWebsite.LinkClicked
        System.Diagnostics.Process.Start("http://www.ixsaVex.example")
    End Sub

    ''' <summary>
    ''' The query keeps only Location rows whose key is longer than nine characters. That matches
    ''' the "&lt; 10 means unregistered" test further down. Any exception is logged under
    ''' "About_GetInfo", and the label logic after the Try still runs on whatever fields were set
    ''' before the failure.
    ''' </summary>
    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim conString As String = My.Settings.ixsaVexConnectionString
            Dim con As New SqlConnection(conString)
            Dim sqlSelectLocation As String = "SELECT LocUniqueID, Licensed, AccountType, FreeDemo, DemoDaysUsed, Email " & _
                "FROM Location " & _
                "WHERE Len(LocUniqueID) > 9"

            Dim daLocation As New SqlDataAdapter(sqlSelectLocation, con)
            Dim dsLocation As New DataSet
            ' When its connection is closed, the adapter opens it and closes it again around Fill.
            daLocation.Fill(dsLocation, "daLocation")

            Dim recordCount As Integer = dsLocation.Tables("daLocation").Rows.Count
            If recordCount = 0 Then Exit Sub

            Dim keepRunning As Boolean = True
            Dim i As Integer = 0
            ' Only indices 0 and 1 are read, so any further rows are ignored. Row 0 also supplies
            ' the email, while row 1 does not.
            While i < recordCount
                If i = 0 Then
                    If IsDBNull(dsLocation.Tables("daLocation").Rows(0)("LocUniqueID")) Then
                        xFolioNumber1 = ""
                    Else
                        xFolioNumber1 = dsLocation.Tables("daLocation").Rows(0)("LocUniqueID")
                    End If
                    If IsDBNull(dsLocation.Tables("daLocation").Rows(0)("DemoDaysUsed")) Then
                        xDemoDaysUsed1 = 0
                    Else
                        xDemoDaysUsed1 = dsLocation.Tables("daLocation").Rows(0)("DemoDaysUsed")
                    End If
                    If IsDBNull(dsLocation.Tables("daLocation").Rows(0)("Email")) Then
                        xEmail = ""
                    Else
                        xEmail = dsLocation.Tables("daLocation").Rows(0)("Email")
                    End If
                    ' These three columns have no DBNull check. A null in any of them raises into
                    ' the Catch, and the remaining slot fields keep their defaults.
                    xLicensed1 = dsLocation.Tables("daLocation").Rows(0)("Licensed")
                    xFreeDemo1 = dsLocation.Tables("daLocation").Rows(0)("FreeDemo")
                    xAccountType1 = dsLocation.Tables("daLocation").Rows(0)("AccountType")
                End If
                If i = 1 Then
                    If IsDBNull(dsLocation.Tables("daLocation").Rows(1)("LocUniqueID")) Then
                        xFolioNumber2 = ""
                    Else
                        xFolioNumber2 = dsLocation.Tables("daLocation").Rows(1)("LocUniqueID")
                    End If
                    If IsDBNull(dsLocation.Tables("daLocation").Rows(1)("DemoDaysUsed")) Then
                        xDemoDaysUsed2 = 0
                    Else
                        xDemoDaysUsed2 = dsLocation.Tables("daLocation").Rows(1)("DemoDaysUsed")
                    End If
                    xLicensed2 = dsLocation.Tables("daLocation").Rows(1)("Licensed")
                    xFreeDemo2 = dsLocation.Tables("daLocation").Rows(1)("FreeDemo")
                    xAccountType2 = dsLocation.Tables("daLocation").Rows(1)("AccountType")
                End If
                i += 1
                If i = recordCount Then
                    keepRunning = False
                    Exit While
                End If
gotoBottom:
            End While
            If keepRunning = True Then
                'do nothing, go to bottom of while loop and keep going
                GoTo gotoBottom
            End If

            dsLocation.Clear()
            dsLocation.Dispose()
            con.Close()
        Catch ex As Exception
            xFunctionName = "About_GetInfo"
            xValue = "Exception: " & ex.Message
            Console.WriteLine(xValue)
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        If Len(xEmail) > 5 Then
            LblRegisteredEmail.Text = "This product is registered to '" & xEmail & "'."
        End If

        ' This overrides the email text set just above. It is reached when loading failed before a
        ' key of ten or more characters was stored in slot 1.
        If Len(xFolioNumber1) < 10 Then
            LblRegisteredEmail.Text = "This product is not registered."
            lblLicense.Text = "License Key: Unregistered"
            btnUnregisterFreeDemo.Visible = False
        Else
            ' A hyphen as the fifth character marks a free-trial key, for example "1234-567890".
            ' The trial stays valid through 31 days used: 31 still shows the key, and 32 shows
            ' Expired.
            If Mid(xFolioNumber1, 5, 1) = "-" Then
                If xDemoDaysUsed1 > 31 Then
                    lblLicense.Text = "Free Trial License Key: Expired"
                    btnUnregisterFreeDemo.Visible = False
                Else
                    lblLicense.Text = "Free Trial License Key: " & xFolioNumber1 & ""
                    btnUnregisterFreeDemo.Visible = True
                End If
            Else
                lblLicense.Text = "License Key: " & xFolioNumber1 & ""
                ' The second key is appended only when it also passes the ten-character length
                ' rule.
                If Len(xFolioNumber2) > 9 Then
                    lblLicense.Text = "License Key: " & xFolioNumber1 & " / " & xFolioNumber2 & ""
                End If
                ' The click handler tests the same "R2" value, so the button's caption and its
                ' action stay consistent.
                If xAccountType1 = "R2" Then
                    btnUnregisterFreeDemo.Text = "Upgrade License"
                    btnUnregisterFreeDemo.Visible = True
                Else
                    btnUnregisterFreeDemo.Visible = False
                End If
            End If
        End If

        ' The year comes from the local clock, so the notice follows the current date.
        lblCopyright.Text = "© " & Now.Year.ToString & " ixsaVex, A division of GardeTro, Inc. All rights reserved."
        lblVersion.Text = "Version 4.32"
    End Sub

    ''' <summary>
    ''' One button serves two roles, chosen by xAccountType1 at click time. "R2" runs the upgrade,
    ''' and anything else opens the free demo registration through Main. Because the upgrade
    ''' overwrites xAccountType1, a later click can take the other branch.
    ''' </summary>
    Private Sub btnUnregisterFreeDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnregisterFreeDemo.Click
        If xAccountType1 = "R2" Then
            UpgradeLicenseKey()
            Exit Sub
        End If
        Main.ShowRegisterFreeDemo()
    End Sub

    ''' <summary>
    ''' Validation order matters: an unknown folio number, a mapped type of "R2", an email mismatch,
    ''' or a used license on another volume each stop the process before anything is written. Only
    ''' when all of these pass does it write to the tracking database, then the local Location
    ''' table, then the registry, and then refresh Main.
    ''' </summary>
    Private Sub UpgradeLicenseKey()
        ' Forcing en-US makes the later string-to-number conversions, such as SyncFrequency to
        ' Integer, parse the same way on every machine.
        If curCulture.ToString <> "en-US" Then
            Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        End If

        'Gather longName data
        xName = ""
        ' Registry.GetValue returns the supplied default of Nothing for a missing value. Each
        ' field passes through If(x, "") before it reaches SQL.
        xCountry = ""
        xEmail = ""
        Try
            xName = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\ixsaVex", "Name", Nothing)
            xAdd1 = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\ixsaVex", "Address1", Nothing)
            xAdd2 = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\ixsaVex", "Address2", Nothing)
            xCity = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\ixsaVex", "City", Nothing)
            xState = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\ixsaVex", "State", Nothing)
            xZip = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\ixsaVex", "Zip", Nothing)
            xCountry = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\ixsaVex", "Country", Nothing)
            xPhone = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\ixsaVex", "Phone", Nothing)
            xEmail = My.Computer.Registry.GetValue _
            ("HKEY_CURRENT_USER\Software\ixsaVex", "Email", Nothing)
            ' The volume serial is computed before the lookup because it feeds both the
            ' used-license comparison and the encryption key.
            GetHDDVolumeNumber()
            Console.WriteLine(xHDDVolumeNumber)
            isAvailable = My.Computer.Network.IsAvailable

            'check the user's licensing type, this is how it will validate that user is purchasing the correct 'upgrade' ie, upgrades will
            'have to be purchased from ixsaVex to be accepted.
            'there will be a PRO to PROPLUS, a PROPLUS to PROPLUSRS(real time), and a MONTHLY to PROPLUSRS upgrades 

            'get data from the ixsaVex Service database
            Try
                condbixsaVex.ConnectionString = My.Settings.LicenseServiceConnectionString
                condbixsaVex.Open()
                xLocationQuery = "SELECT TOP 1 MemberID, MacAddress, LicUsed, LicType, Email FROM LicenseFolio WHERE FolioNumber = @FolioNumber"
                Console.WriteLine(xLocationQuery)
                dadbixsaVex = New SqlDataAdapter(xLocationQuery, condbixsaVex)
                ' The folio number is the slot-1 key read in About_Load. If coalesces Nothing to
                ' "", which matches no row and so leads to the invalid-license message.
                dadbixsaVex.SelectCommand.Parameters.AddWithValue("@FolioNumber", If(xFolioNumber1, ""))
                cbdbixsaVex = New SqlCommandBuilder(dadbixsaVex)
                ' Fill appends into the form-level table. Row 0 is the only row the code reads
                ' afterwards.
                dadbixsaVex.Fill(dtLocation)
                condbixsaVex.Close()
                condbixsaVex.Dispose()
            Catch ex As Exception
                ' Any failure in connecting or querying ends up here. The method exits before any
                ' database or registry write happens.
                condbixsaVex.Close()
                condbixsaVex.Dispose()
                MessageBox.Show("Unable to complete Upgrade. Please check Internet connection and try again." & Chr(13) & Chr(10) & _
                                "If your Internet connection is OK, a firewall setting is blocking the application from completing the registration." & Chr(13) & Chr(10) & _
                                Chr(13) & Chr(10) & "You should set your firewall to allow the following access:" & Chr(13) & Chr(10) & _
                                "1. Domain: ixsaVex-net.example,  Port 1500" & Chr(13) & Chr(10) & _
                                "2. Domain: ixsaVex.example, FTP access", "Unable to Upgrade", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            'Once all clear, Let's get to work...
            'this validates the user information from the ixsaVex Service database.
            maxRows = 0
            maxRows = dtLocation.Rows.Count
            ' No matching folio number means the license is invalid, so the method stops here.
            If maxRows = 0 Then
                dtLocation.Clear()
                dtLocation.Dispose()
                MessageBox.Show("Invalid License Number", "Invalid License", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If IsDBNull(dtLocation.Rows(0)("MemberID")) Then
                xMemberID = ""
            Else
                xMemberID = dtLocation.Rows(0)("MemberID")
            End If
            If IsDBNull(dtLocation.Rows(0)("MacAddress")) Then
                xRegisteredHDDVolumeNumber = ""
            Else
                xRegisteredHDDVolumeNumber = dtLocation.Rows(0)("MacAddress")
            End If
            ' A null LicType becomes "N". "N" is not in the mapping below and is not "R2", so it
            ' passes the type check.
            If IsDBNull(dtLocation.Rows(0)("LicType")) Then
                xAccountType1 = "N"
            Else
                xAccountType1 = dtLocation.Rows(0)("LicType")
            End If
            If IsDBNull(dtLocation.Rows(0)("Email")) Then
                xRegisteredEmail = ""
            Else
                xRegisteredEmail = dtLocation.Rows(0)("Email")
            End If
            ' LicUsed has no DBNull check. A null here raises into the outer Catch.
            xLicUsed = dtLocation.Rows(0)("LicUsed")
            Console.WriteLine("MemberID " & xMemberID)
            Console.WriteLine("RegisteredHDDVolumeNumber " & xRegisteredHDDVolumeNumber)
            Console.WriteLine("LicUsed " & xLicUsed)
            Console.WriteLine("RegisteredEmail" & xRegisteredEmail)
            'If Account Type coming in from dPTellMe is NOT an R2, R3, MP, then kick out
            If xAccountType1 = "DEMO" Then xAccountType1 = "R3"
            If xAccountType1 = "PRO" Then xAccountType1 = "R2"
            If xAccountType1 = "PROPLUS" Then xAccountType1 = "R3"
            If xAccountType1 = "PROPLUSRS" Then xAccountType1 = "R3"
            If xAccountType1 = "MONTHLY" Then xAccountType1 = "MP"
            If xAccountType1 = "R2" Then
                'meaning the sent license from dpTellMe was PRO which is an 'R2' and not allowed to upgrade
                MessageBox.Show("The License was not upgraded." & Environment.NewLine & _
                                "Visit www.ixsaVex.example to purchase your upgrade before attempting this.", "License was not upgraded", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            'If email supplied by the user doesn't match the email supplied in LicenseFolio, kick back error message and exit
            If UCase(xRegisteredEmail) <> UCase(xEmail) Then
                xRegister = False
                dtLocation.Clear()
                dtLocation.Dispose()
                MessageBox.Show("Email provided at time of purchase does not match your current email", "Incorrect Email", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            'Check if the serial number has already been used - will only work if Internet is present
            If xLicUsed = True Then
                xRegister = False
                'get current hd serial #
                If xHDDVolumeNumber = xRegisteredHDDVolumeNumber Then
                    'OK to transfer license number - Transfer License from PC 1 to PC2
                    xRegister = True
                Else
                    xRegister = False
                    'kickout, license already in use
                    dtLocation.Clear()
                    dtLocation.Dispose()
                    MessageBox.Show("This License has been used", "Invalid License", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                'License not yet used, register it with this hd serial #
                xRegister = True
            End If

            If xRegister = True Then
                'SEND DATA TO DPTELLME NOW TRACKING DATABASE - LICENSE NUMBER TO COMPANY NAME
                Dim conString3 As String = My.Settings.LicenseTrackingConnectionString
                Dim con3 As New SqlConnection(conString3)
                ' LicUsed is written as the literal 1, so a later lookup of this folio number will
                ' see the license as used once this row reaches LicenseFolio.
                Dim sqlThatsWhatItIs As String = "INSERT INTO ThatsWhatItIs (MemberID, MacAddress, LicUsed, Version, FolioNumber) " & _
                    "VALUES(@MemberID, @MacAddress, 1, @Version, @FolioNumber)"
                Console.WriteLine(sqlThatsWhatItIs)
                Dim cmdThatsWhatItIs As New SqlCommand(sqlThatsWhatItIs)
                cmdThatsWhatItIs.Parameters.AddWithValue("@MemberID", If(xMemberID, ""))
                cmdThatsWhatItIs.Parameters.AddWithValue("@MacAddress", If(xHDDVolumeNumber, ""))
                cmdThatsWhatItIs.Parameters.AddWithValue("@Version", If(xVersion, ""))
                cmdThatsWhatItIs.Parameters.AddWithValue("@FolioNumber", If(xFolioNumber1, ""))
                cmdThatsWhatItIs.Connection = con3
                con3.Open()
                cmdThatsWhatItIs.ExecuteNonQuery()
                cmdThatsWhatItIs.Connection.Close()
                con3.Close()
                'SEND DATA TO ixsaVex DATABASE 
                Dim conString As String = My.Settings.ixsaVexConnectionString
                Dim con As New SqlConnection(conString)
                Dim sqlText As String = ""

                ' Every update targets LocationID '1', the same row Main.Get_LocationDetails(1)
                ' reloads later. DemoDaysUsed 36 is above the 31-day trial limit tested in
                ' About_Load. SyncFrequency '1440' is read back below as the timer's interval in
                ' minutes.
                sqlText = "UPDATE Location " & _
                        "SET AccountType = @AccountType, " & _
                        "FreeDemo = 0, " & _
                        "DemoDaysUsed = 36, " & _
                        "DemoExpiry = '', " & _
                        "Licensed = 1, " & _
                        "isActive = 1, " & _
                        "ShowRemoteServiceMsg = 1, " & _
                        "SyncFrequency = '1440', " & _
                        "ShowBanner = 0, " & _
                        "BusinessName = @BusinessName, " & _
                        "Address1 = @Address1, " & _
                        "Address2 = @Address2, " & _
                        "City = @City, " & _
                        "State = @State, " & _
                        "Zip = @Zip, " & _
                        "Country = @Country, " & _
                        "Tel = @Tel, " & _
                        "Email = @Email, " & _
                        "LocUniqueID = @LocUniqueID " & _
                        "WHERE LocationID = '1'"
                ' This is the only place the upgrade changes the local account type, trial state
                ' and contact data. It happens after the tracking insert has succeeded.
                Console.WriteLine(sqlText)

                Dim cmd As New SqlCommand(sqlText)
                cmd.Parameters.AddWithValue("@AccountType", If(xAccountType1, ""))
                cmd.Parameters.AddWithValue("@BusinessName", If(xName, ""))
                cmd.Parameters.AddWithValue("@Address1", If(xAdd1, ""))
                cmd.Parameters.AddWithValue("@Address2", If(xAdd2, ""))
                cmd.Parameters.AddWithValue("@City", If(xCity, ""))
                cmd.Parameters.AddWithValue("@State", If(xState, ""))
                cmd.Parameters.AddWithValue("@Zip", If(xZip, ""))
                cmd.Parameters.AddWithValue("@Country", If(xCountry, ""))
                cmd.Parameters.AddWithValue("@Tel", If(xPhone, ""))
                cmd.Parameters.AddWithValue("@Email", If(xEmail, ""))
                cmd.Parameters.AddWithValue("@LocUniqueID", If(xFolioNumber1, ""))
                cmd.Connection = con
                con.Open()
                cmd.ExecuteNonQuery()
                cmd.Connection.Close()
                con.Close()


                'encrypt the license key
                Encrypt((xFolioNumber1 & xAccountType1), xHDDVolumeNumber)
                'reencrypt the license key
                EncryptAgain(xActivation, "<ACTIVATION_KEY>")

                ' The contact fields are written back, along with the folio number under
                ' "LocationID" and the final activation string under "Activation".
                My.Computer.Registry.CurrentUser.CreateSubKey("Software\ixsaVex")
                My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\ixsaVex", "Name", xName)
                My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\ixsaVex", "Address1", xAdd1)
                My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\ixsaVex", "Address2", xAdd2)
                My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\ixsaVex", "City", xCity)
                My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\ixsaVex", "State", xState)
                My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\ixsaVex", "Zip", xZip)
                My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\ixsaVex", "Country", xCountry)
                My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\ixsaVex", "Phone", xPhone)
                My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\ixsaVex", "Email", xEmail)
                My.Computer.Registry.SetValue _
                ("HKEY_CURRENT_USER\Software\ixsaVex", "LocationID", xFolioNumber1)

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ixsaVex", "Activation", xActivation)

                ' Main is refreshed from the row just updated, so its state reflects the upgrade.
                Main.Get_LocationDetails(1)
                Main.StatusLabel.Text = ""

                'Set exact interval based on time value in SyncFrequency
                '--------------------------------------------------------
                Dim enableST As Boolean = False
                Dim interval As Integer
                'get values in the Location table
                Dim conString2 As String = My.Settings.ixsaVexConnectionString
                Dim con2 As New SqlConnection(conString2)
                Dim sqlSelect As String = "SELECT isActive, SyncFrequency " & _
                    "FROM Location " & _
                    "WHERE LocationID = '1'"
                Dim da2 As New SqlDataAdapter(sqlSelect, con2)
                Dim ds2 As New DataSet
                ' The values just written are read back from row 1: isActive 1 and SyncFrequency
                ' 1440.
                da2.Fill(ds2, "daSetSyncTimer")

                enableST = ds2.Tables("daSetSyncTimer").Rows(0)("isActive")
                ' SyncFrequency is converted to Integer here under the en-US culture set at the
                ' start.
                interval = ds2.Tables("daSetSyncTimer").Rows(0)("SyncFrequency")

                ' VB evaluates And before Or, so this means (active and "R3") or (active and
                ' "MP"). Only those two types get the timer. The interval is in milliseconds: 1440
                ' minutes times 60000 gives 86,400,000 ms, or one day.
                If enableST = True And xAccountType1 = "R3" Or enableST = True And xAccountType1 = "MP" Then
                    Main.UpdateSyncTimer.Enabled = True
                    'set the interval for the sync timer
                    Main.UpdateSyncTimer.Interval = interval * 60000
                Else
                    Main.UpdateSyncTimer.Enabled = False
                End If

                ds2.Clear()
                ds2.Dispose()


                xFunctionName = "A_Upgrade"
                xValue = "License Key " & xFolioNumber1 & " - Upgrade Successful"
                ' The success entry is written only after every database and registry step above
                ' has completed without an exception.
                Main.UpdateStatusLog(xFunctionName, xValue)

                Main.CheckIfLicensedNLogTextData()


                dtLocation.Clear()
                dtLocation.Dispose()

                ' The two-second pause blocks the UI thread before the success message appears.
                Threading.Thread.Sleep(2000)

                MessageBox.Show("Upgrade Successful." & Environment.NewLine & _
                                "You must Restart the ixsaVex Manager for all services to be operational." _
                                , "Upgrade Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' While FreeMessage is showing, Main is left as it is and this form stays open.
                ' Otherwise Main resets its screens and this form closes.
                If FreeMessage.Visible = True Then
                    Exit Sub
                Else
                    Main.CloseAll()
                    Main.ShowScreenDetails()
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ' Any exception in the upgrade is logged under "A_Upgrade". Writes that finished
            ' before the failure are not rolled back.
            Console.WriteLine(ex.Message)
            xFunctionName = "A_Upgrade"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try

        If curCulture.ToString <> "en-US" Then
            ' The culture captured when the form was created is put back, undoing the switch made
            ' at the top of the method.
            Threading.Thread.CurrentThread.CurrentCulture = curCulture
        End If

    End Sub

#Region "FUNCTIONS"
    ''' <summary>
    ''' The first two characters of the startup path select one of the literal WMI Win32_LogicalDisk
    ''' monikers for drives C through Z. The object is fetched late-bound through GetObject, and its
    ''' VolumeSerialNumber is read as text. A path on any other drive, or a UNC path, matches no
    ''' branch and leaves xHDDVolumeNumber unchanged. A WMI failure is logged under "A_Find" and
    ''' also leaves the field as it was.
    ''' </summary>
    Private Sub GetHDDVolumeNumber()
        Try
            xDriveForFolders = Strings.Left(xMapPath, 2)
            If xDriveForFolders = "C:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='C:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "D:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='D:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "E:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='E:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "F:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='F:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "G:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='G:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "H:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='H:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "I:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='I:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "J:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='J:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "K:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='K:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "L:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='L:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "M:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='M:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "N:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='N:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "O:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='O:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "P:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='P:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "Q:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='Q:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "R:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='R:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "S:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='S:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "T:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='T:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "U:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='U:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "V:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='V:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "W:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='W:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "X:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='X:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "Y:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='Y:'").VolumeSerialNumber.ToString
            End If
            If xDriveForFolders = "Z:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='Z:'").VolumeSerialNumber.ToString
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "A_Find"
            xValue = "Exception: " & ex.Message
            Main.UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub
    ''' <summary>
    ''' The DES encryptor uses a fixed IV, so the same text and key always give the same output. The
    ''' key must come to exactly 8 bytes: a key text shorter than 8 characters, or one whose UTF-8
    ''' bytes differ from its length, makes CreateEncryptor throw. The Catch then prints the message
    ''' and leaves xActivation as it was. For example, a 12-byte input is padded to 16 bytes, which
    ''' gives 24 Base64 characters.
    ''' </summary>
    Private Sub Encrypt(ByVal strText As String, ByVal strEncrKey As String)
        ' Declare Needed Variables
        Dim byKey() As Byte
        Dim plainByte() As Byte
        Dim stream As MemoryStream
        Dim cryptoStream As CryptoStream
        Dim rijndaelManaged As DESCryptoServiceProvider

        ' Set the initialization vector used to encrypt and decrypt.
        Dim IV() As Byte = {18, 52, 86, 120, 144, 171, 205, 239}

        Try
            ' Create a byte array of the pass phrase.
            ' Only use the first 8 Characters of the encryption key.
            ' This ensures an equal number of bytes as bit key, 64 bits.
            byKey = System.Text.Encoding.UTF8.GetBytes(Strings.Left(strEncrKey, 8))

            ' Get byte array from the string.  We need 
            ' a byte array of the string so that we can 
            ' use the string in our encryption methods.  
            plainByte = System.Text.Encoding.UTF8.GetBytes(strText)

            ' Initialize our DES Encryption Provider
            rijndaelManaged = New DESCryptoServiceProvider()

            ' Create a new MemoryStream to hold the encrypted
            ' stream of bytes.
            stream = New MemoryStream()

            ' Retrieve the encrypted stream of bytes.  
            cryptoStream = New CryptoStream(stream, rijndaelManaged.CreateEncryptor(byKey, IV), _
              CryptoStreamMode.Write)

            ' Write out the encrypted string
            ' to our memory stream object.
            cryptoStream.Write(plainByte, 0, plainByte.Length)
            ' FlushFinalBlock pads and writes the last block. Without it, the final block would be
            ' missing from the stream.
            cryptoStream.FlushFinalBlock()

            ' Get our string from the encrypted byte array.
            xActivation = System.Convert.ToBase64String(stream.ToArray())
            Console.WriteLine(xActivation)

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The logic is the same as Encrypt and the result goes to the same field. Called with
    ''' Encrypt's 24-character output, the 24 bytes are padded to 32, which gives a 44-character
    ''' Base64 result.
    ''' </summary>
    Private Sub EncryptAgain(ByVal strText As String, ByVal strEncrKey As String)
        ' Declare Needed Variables
        Dim byKey() As Byte
        Dim plainByte() As Byte
        Dim stream As MemoryStream
        Dim cryptoStream As CryptoStream
        Dim rijndaelManaged As DESCryptoServiceProvider

        ' Set the initialization vector used to encrypt and decrypt.
        Dim IV() As Byte = {18, 52, 86, 120, 144, 171, 205, 239}

        Try
            ' Create a byte array of the pass phrase.
            ' Only use the first 8 Characters of the encryption key.
            ' This ensures an equal number of bytes as bit key, 64 bits.
            byKey = System.Text.Encoding.UTF8.GetBytes(Strings.Left(strEncrKey, 8))

            ' Get byte array from the string.  We need 
            ' a byte array of the string so that we can 
            ' use the string in our encryption methods.  
            plainByte = System.Text.Encoding.UTF8.GetBytes(strText)

            ' Initialize our DES Encryption Provider
            rijndaelManaged = New DESCryptoServiceProvider()

            ' Create a new MemoryStream to hold the encrypted
            ' stream of bytes.
            stream = New MemoryStream()

            ' Retrieve the encrypted stream of bytes.  
            cryptoStream = New CryptoStream(stream, rijndaelManaged.CreateEncryptor(byKey, IV), _
              CryptoStreamMode.Write)

            ' Write out the encrypted string
            ' to our memory stream object.
            cryptoStream.Write(plainByte, 0, plainByte.Length)
            cryptoStream.FlushFinalBlock()

            ' Get our string from the encrypted byte array.
            xActivation = System.Convert.ToBase64String(stream.ToArray())
            Console.WriteLine(xActivation)

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' This reverses Encrypt with the same fixed IV and the same 8-character key rule, and writes
    ''' the UTF-8 text into xActivationFolioNumber. Recovering the two-pass registry value would
    ''' take two calls in reverse order, each with its matching key.
    ''' </summary>
    Private Sub Decrypt(ByVal strText As String, ByVal sDecrKey As String)
        ' Declare Needed Variables
        Dim byKey() As Byte
        Dim encryptedByte() As Byte
        Dim stream As MemoryStream
        Dim cryptoStream As CryptoStream
        Dim rijndaelManaged As DESCryptoServiceProvider

        ' Set the initialization vector used to encrypt and decrypt.
        Dim IV() As Byte = {18, 52, 86, 120, 144, 171, 205, 239}

        ' Initialize our byte array values
        ReDim encryptedByte(strText.Length)

        Try
            ' Create a byte array of the pass phrase.
            ' Only use the first 8 Characters of the encryption key.
            ' This ensures an equal number of bytes as bit key, 64 bits.
            byKey = System.Text.Encoding.UTF8.GetBytes(Strings.Left(sDecrKey, 8))

            ' Initialize our DES Encryption Provider
            rijndaelManaged = New DESCryptoServiceProvider()

            ' Get the encrypted bytes from the Base64 string.
            encryptedByte = System.Convert.FromBase64String(strText)

            ' Create a new MemoryStream to hold the decrypted
            ' stream of bytes.
            stream = New MemoryStream()

            ' Retrieve the decrypted stream of bytes.  
            cryptoStream = New CryptoStream(stream, rijndaelManaged.CreateDecryptor(byKey, IV), _
              CryptoStreamMode.Write)

            ' Write out the decrypted string
            ' to our memory stream object.
            cryptoStream.Write(encryptedByte, 0, encryptedByte.Length)
            ' The padding is checked on the final block. A wrong key usually fails that check and
            ' raises, which takes the same Catch path.
            cryptoStream.FlushFinalBlock()

            ' Get string value of our stream.
            Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            xActivationFolioNumber = encoding.GetString(stream.ToArray())
            Console.WriteLine(xActivationFolioNumber)

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
#End Region

End Class
