' Holds the main window's component fields (timers, an FTP client, tool strip items, and a news
' data set with its binding sources and table adapters) and handles how the form closes. Closing
' runs FormClosing first, which may ask the user and then call CloseAll, and then FormClosed,
' which disposes ContextMenu1. Two private flags decide whether the confirmation prompt appears at
' all.
Imports System.Threading
Imports System.Timers
Imports System.Management
Imports Microsoft.Win32
Imports Dart.PowerTCP.Ftp
Imports Dart.PowerTCP.Common

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents TurnONDisplayMouseTimer As System.Windows.Forms.Timer
    Friend WithEvents Ftp1 As Dart.PowerTCP.Ftp.Ftp
    Friend WithEvents GetRemoteUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateSyncTimer As System.Windows.Forms.Timer
    Friend WithEvents ReadyForDisplayTimer As System.Windows.Forms.Timer
    Friend WithEvents TSB_RemoteService As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RssNewsDataSet As ixsaVex.rssNewsDataSet
    Friend WithEvents NewsChannelBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NewsChannelTableAdapter As ixsaVex.rssNewsDataSetTableAdapters.NewsChannelTableAdapter
    Friend WithEvents NewsFolderBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NewsFolderTableAdapter As ixsaVex.rssNewsDataSetTableAdapters.NewsFolderTableAdapter
    Friend WithEvents NewsItemBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NewsItemTableAdapter As ixsaVex.rssNewsDataSetTableAdapters.NewsItemTableAdapter
    Friend WithEvents CustomAndRSSTimer As System.Windows.Forms.Timer
    Friend WithEvents InitialProcessTimer As System.Windows.Forms.Timer
    Friend WithEvents StartupOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Status_ProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Status_ProgressBarTimer As System.Windows.Forms.Timer
    Friend WithEvents PlayerRebootOptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayerRebootTimer As System.Windows.Forms.Timer
    Friend WithEvents TSB_ScrollingBanner As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KillUpdateInProgressTimer As System.Windows.Forms.Timer
    Friend WithEvents WeatherNewsHoroTimer As System.Windows.Forms.Timer
    Friend WithEvents RemoteSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


    ''' <summary>
    ''' This flag is read only in Main_FormClosing here; when it is False, the form closes with no
    ''' prompt and that handler does not call CloseAll.
    ''' </summary>
    Private xLicensed As Boolean

    ''' <summary>
    ''' When this is True, FormClosing skips both the prompt and CloseAll, even if xLicensed is
    ''' True.
    ''' </summary>
    Private xShutdownNow As Boolean

    ''' <summary>
    ''' This runs only after FormClosing has let the close go ahead, so ContextMenu1 is never
    ''' disposed after a cancelled close.
    ''' </summary>
    Private Sub Main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ContextMenu1.Dispose()
    End Sub


    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' If the dialog or CloseAll throws, e.Cancel stays False, so
        ' the form closes anyway.
        Try
            ' The prompt appears only when xLicensed is True and xShutdownNow is False; with
            ' True/True or False/False the form closes straight away. And evaluates both operands,
            ' which makes no difference for plain Booleans.
            If xLicensed And Not xShutdownNow Then
                ' CloseAll runs only after the user answers Yes, so a No leaves
                ' everything running and the form stays open.
                If (MessageBox.Show("Close ixsaVex Digital Signage Manager?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No) Then
                    ' Setting Cancel keeps the form and its timers running, and FormClosed does
                    ' not fire.
                    e.Cancel = True
                Else
                    CloseAll()
                End If
            End If
        Catch ex As Exception
            ' Only a fixed console message is written here; nothing from ex is kept.
            Console.WriteLine("Close Application?")
        End Try
    End Sub

End Class
