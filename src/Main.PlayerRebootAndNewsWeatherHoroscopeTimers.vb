' Runs the main form's scheduled player reboot, the periodic news, weather and horoscope refresh,
' the menu items limited by account type, and a lookup of the map drive's volume serial number.
' PlayerRebootTimer calls CheckRebootPlayerTime on every tick. When the hour, minute and day match
' the settings, RebootPlayerNow logs the event, schedules a Windows restart, sets xShutdownNow and
' closes the form. WeatherNewsHoroTimer runs only while a show flag is set, and each tick starts
' the three data checks on a worker thread. The shared xUpdateInProgress flag defers that work,
' and it is cleared either by the deferred thread or by KillUpdateInProgressTimer.
Option Explicit On

Imports Microsoft.Win32
Imports ThemedWizard.SideBar
Imports Dart.PowerTCP.Ftp
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Dim xHDDVolumeNumber As String
    Dim xDriveForFolders As String
    Dim xAccountType As String
    Dim xRebootTime As Integer
    Dim xRebootMo, xRebootTu, xRebootWe, xRebootTh, xRebootFr, xRebootSa, xRebootSu As Boolean
    Dim xShowNews As Boolean
    Dim xShowWeather As Boolean


    ''' <summary>
    ''' Takes the first two characters of xMapPath as a drive such as "D:" and, for C: through Z:,
    ''' reads that drive's volume serial number from WMI's Win32_LogicalDisk. A: or B:, a path with
    ''' no drive prefix and a path shorter than two characters match no branch, so xHDDVolumeNumber
    ''' keeps its earlier value.
    ''' </summary>
    Private Sub GetHDDVolumeNumber()
        Try
            xDriveForFolders = Microsoft.VisualBasic.Strings.Left(xMapPath, 2)

            If xDriveForFolders = "C:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='C:'").VolumeSerialNumber.ToString()
            End If

            If xDriveForFolders = "D:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='D:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "E:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='E:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "F:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='F:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "G:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='G:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "H:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='H:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "I:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='I:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "J:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='J:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "K:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='K:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "L:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='L:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "M:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='M:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "N:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='N:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "O:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='O:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "P:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='P:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "Q:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='Q:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "R:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='R:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "S:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='S:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "T:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='T:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "U:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='U:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "V:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='V:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "W:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='W:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "X:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='X:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "Y:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='Y:'").VolumeSerialNumber.ToString()
            End If
            If xDriveForFolders = "Z:" Then
                xHDDVolumeNumber = GetObject("WinMgmts:Win32_LogicalDisk='Z:'").VolumeSerialNumber.ToString()
            End If
        Catch ex As Exception
            ' A failing WMI query, for example for a drive that is not present, lands here. The
            ' error is logged through UpdateStatusLog and xHDDVolumeNumber is left unchanged.
            Console.WriteLine(ex.Message)
            xFunctionName = "Main_Find"
            xValue = "Exception: " & ex.Message
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    Private Sub InitialProcessTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InitialProcessTimer.Tick
        ' The status text is set before InitialProcess runs, so it is showing while that call
        ' works.
        StatusLabel.Text = "Connecting to database ..."
        InitialProcess()

    End Sub

    Private Sub StartupOptionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StartupOptionsToolStripMenuItem.Click
        ' While FreeMessage is visible the menu does nothing. Otherwise CloseAll runs in both
        ' branches, but only account types R3 and MP get RunAtStart as an MDI child of this form.
        If FreeMessage.Visible = True Then Exit Sub
        If xAccountType = "R3" Or xAccountType = "MP" Then
            CloseAll()

            RunAtStart.MdiParent = Me
            RunAtStart.Show()
        Else
            CloseAll()
            MessageBox.Show("This feature is available in the PRO+ Edition", "Feature unavailable", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub Status_ProgressBarTimer_Tick(sender As System.Object, e As System.EventArgs) Handles Status_ProgressBarTimer.Tick
        ' Each tick advances the bar by its step. Once the value reaches 200 or more it is reset
        ' to 0, so the bar keeps cycling for as long as the timer runs.
        Status_ProgressBar.PerformStep()
        If Status_ProgressBar.Value >= 200 Then
            Status_ProgressBar.Value = 0
            Exit Sub
        End If

    End Sub

    Private Sub PlayerRebootOptionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PlayerRebootOptionToolStripMenuItem.Click
        ' Same gating as the startup options item: nothing happens while FreeMessage is visible,
        ' and only R3 and MP accounts open RebootPlayer, after CloseAll.
        If FreeMessage.Visible = True Then Exit Sub
        If xAccountType = "R3" Or xAccountType = "MP" Then
            CloseAll()
            RebootPlayer.MdiParent = Me
            RebootPlayer.Show()
        Else
            CloseAll()
            MessageBox.Show("This feature is available in the PRO+ Edition", "Feature unavailable", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub PlayerRebootTimer_Tick(sender As System.Object, e As System.EventArgs) Handles PlayerRebootTimer.Tick
        CheckRebootPlayerTime()
    End Sub


    ''' <summary>
    ''' A reboot fires only during minute 0 of hour xRebootTime, on a day whose flag is True. For
    ''' example, xRebootTime = 3 on a Tuesday at 03:00 with xRebootTu True calls RebootPlayerNow.
    ''' The timer must tick at least once within that minute or the day's reboot is missed.
    ''' </summary>
    Private Sub CheckRebootPlayerTime()
        Dim currTime As String
        Dim currHour As Integer
        Dim currMin As Integer
        Dim xDayOfWeek As String
        Dim xDT As DateTime = Now
        currTime = CStr(TimeOfDay)
        currTime = Format(Now, "Short Time")
        currHour = xDT.Hour()
        currMin = xDT.Minute()

        ' CStr on the DayOfWeek enum gives its numeric value, "0" for Sunday through "6" for
        ' Saturday, which is what the checks below compare against.
        xDayOfWeek = CStr(xDT.DayOfWeek)
        Console.WriteLine("currTime: " & currTime)
        Console.WriteLine("xDayOfWeek: " & xDayOfWeek)
        Console.WriteLine("currHour: " & currHour)
        Console.WriteLine("currMin: " & currMin)
        If currHour = xRebootTime And currMin = 0 Then
            If xDayOfWeek = "0" And xRebootSu = True Then
                RebootPlayerNow()
            End If
            If xDayOfWeek = "1" And xRebootMo = True Then
                RebootPlayerNow()
            End If
            If xDayOfWeek = "2" And xRebootTu = True Then
                RebootPlayerNow()
            End If
            If xDayOfWeek = "3" And xRebootWe = True Then
                RebootPlayerNow()
            End If
            If xDayOfWeek = "4" And xRebootTh = True Then
                RebootPlayerNow()
            End If
            If xDayOfWeek = "5" And xRebootFr = True Then
                RebootPlayerNow()
            End If
            If xDayOfWeek = "6" And xRebootSa = True Then
                RebootPlayerNow()
            End If
        End If

    End Sub

    Private Sub RebootPlayerNow()
        ' CloseAll and the log entry happen first. Then "shutdown -r -t 30" asks Windows to
        ' restart after 30 seconds, which leaves time for xShutdownNow to be set and the form to
        ' close.
        CloseAll()
        xFunctionName = "Player"
        xValue = "Rebooting"
        UpdateStatusLog(xFunctionName, xValue)

        Dim MyProcess As System.Diagnostics.Process
        MyProcess = System.Diagnostics.Process.Start("shutdown", "-r -t 30")
        xShutdownNow = True
        Me.Close()
    End Sub

    Private Sub KillUpdateInProgressTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KillUpdateInProgressTimer.Tick
        ' This timer acts once: it clears the update flag and disables itself, so the next
        ' weather, news and horoscope tick fetches immediately instead of deferring.
        xUpdateInProgress = False
        KillUpdateInProgressTimer.Enabled = False
    End Sub

    Private Sub Set_News_Weather_Horoscope_Timers()
        ' The shared timer runs while any of xShowNews, xShowWeather or xShowHoroscope is True. It
        ' is only switched on when it is currently off, and it is stopped when all three are
        ' False.
        If xShowNews = True Or xShowWeather = True Or xShowHoroscope = True Then
            If WeatherNewsHoroTimer.Enabled = False Then
                WeatherNewsHoroTimer.Enabled = True
            End If
        Else
            WeatherNewsHoroTimer.Enabled = False
        End If

    End Sub
    Private Sub Get_News_Weather_Horoscope()
        ' The three checks run one after another on the calling thread. Both callers in this class
        ' start it on a separate thread, so the checks do not run on the UI thread.
        Check_Get_News_Data()
        Check_Get_Weather_Data()
        Check_Get_Horoscope_Data()
    End Sub
    Private Sub Get_News_Weather_Horoscope_Deferred()
        ' This blocks only the worker thread it runs on. When the wait ends, the flag is cleared
        ' and the three checks run.
        System.Threading.Thread.Sleep(300000)
        xUpdateInProgress = False
        Get_News_Weather_Horoscope()
    End Sub
    Private Sub WeatherNewsHoroTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeatherNewsHoroTimer.Tick
        ' Every tick that finds the flag set starts another waiting thread, so several deferred
        ' fetches can be pending at once if the timer interval is shorter than the wait.
        If xUpdateInProgress = True Then
            xFunctionName = "Update In Progress"
            xValue = "News, Weather, Horoscope update deferred"
            UpdateStatusLog(xFunctionName, xValue)
            ' 300000 ms is five minutes. The wait happens once, on its own thread so the window
            ' stays responsive; afterwards the flag is cleared and the fetch starts whether or not
            ' the update has finished.
            Dim WaitThread As New System.Threading.Thread(AddressOf Get_News_Weather_Horoscope_Deferred)
            WaitThread.IsBackground = True
            WaitThread.Start()
            Exit Sub
        End If
        xUpdateInProgress = False
        ' This thread is not marked as background, unlike the deferred one, so the process stays
        ' alive until the three checks return.
        Dim NewThread As New System.Threading.Thread(AddressOf Get_News_Weather_Horoscope)
        NewThread.Start()
    End Sub


    Private Sub RemoteSupportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoteSupportToolStripMenuItem.Click
        ' The support page is opened through the shell, which hands the URL to the system's
        ' default browser.
        System.Diagnostics.Process.Start("http://www.ixsaVex.example/Remote-Support.aspx")
    End Sub
End Class
