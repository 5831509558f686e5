' Download manager window that shows in its title how many download entries Panel2 holds, offers
' tray-menu actions, and on closing asks before cancelling every Awesomium download. The
' isdownloading flag decides whether closing needs confirmation.
Imports Awesomium.Core

Public Class downloadmanager
    Friend isdownloading As Boolean = False
    Dim tp As Integer = 0
    Dim cp As Integer = 0

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Panel2 always holds one non-download control, so a count of 1 means nothing is listed; 3
        ' controls gives "2 available!".
        If Panel2.Controls.Count = 1 Then
            Text = "Manage Downloads"
            Label2.Show()
        Else
            Text = "Manage Downloads - " & Panel2.Controls.Count - 1 & " available!"
            Label2.Hide()
        End If
    End Sub

    Private Sub downloadmanager_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If isdownloading Then
            If MessageBox.Show("Some downloads are still active, are you sure you want to quit, this will kill downloads?", "Quit Download", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                For Each Item As DownloadItem In WebCore.Downloads
                    Item.Cancel()
                Next
            Else
                ' Answering No keeps the form open and the downloads running.
                e.Cancel = True
            End If
        End If
        ' The tray icon is disposed only when the close actually proceeds.
        If Not e.Cancel Then NotifyIcon1.Dispose()
    End Sub

    Private Sub downloadmanager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NotifyIcon1.Icon = My.Resources.icon
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' End stops the process at once without raising FormClosing, so active downloads get no
    ''' confirmation.
    ''' </summary>
    Private Sub ExitProcessToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitProcessToolStripMenuItem.Click
        End
    End Sub

    Private Sub ShowDownloadManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDownloadManagerToolStripMenuItem.Click
        Show()
    End Sub

    Private Sub OpenDataSyncToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenDataSyncToolStripMenuItem.Click
        sync.Show()
    End Sub
End Class
