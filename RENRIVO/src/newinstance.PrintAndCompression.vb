' Reports the embedded browser's print results and runs page compression scripts. When printing
' completes or fails, the syncing indicator is hidden and a five-second blue notification names
' the request id. The compression options dialog opens from both the menu item and the notifier.
' The timer runs one stored script, picked by the compress mode setting, and then turns itself
' off.
Imports System.Net.Mail
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports MySql.Data.MySqlClient
Partial Public Class newinstance
    Inherits System.Windows.Forms.Form

    Private Sub WebControl1_PrintComplete(sender As Object, e As PrintCompleteEventArgs) Handles WebControl1.PrintComplete
        syncing.Hide()
        NotificationManager.Show(WebControl1, "Print complete with request id: " & e.RequestId & "!", Color.Blue, 5000)
    End Sub

    Private Sub WebControl1_PrintFailed(sender As Object, e As PrintOperationEventArgs) Handles WebControl1.PrintFailed
        syncing.Hide()
        NotificationManager.Show(WebControl1, "Print failed with request id: " & e.RequestId & "!", Color.Blue, 5000)
    End Sub

    Private Sub CompressThisPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompressThisPageToolStripMenuItem.Click
        compressopt.ShowDialog()
    End Sub

    Private Sub compressoractivate_Tick(sender As Object, e As EventArgs) Handles compressoractivate.Tick
        ' Mode 2 runs the compressimg script and mode 1 runs compressjs. Any other mode value runs
        ' nothing. A script only runs when JavaScript is enabled.
        If My.Settings.compressmode = 2 Then
            If WebControl1.IsJavascriptEnabled = True Then
                WebControl1.ExecuteJavascript(My.Settings.compressimg)
            End If

        ElseIf My.Settings.compressmode = 1 Then
            If WebControl1.IsJavascriptEnabled = True Then
                WebControl1.ExecuteJavascript(My.Settings.compressjs)
            End If

        End If
        ' The timer is disabled on its first tick, whatever the mode, so a script runs at most
        ' once each time the timer is enabled.
        compressoractivate.Enabled = False
    End Sub

    Private Sub compressionnotifier_Click(sender As Object, e As EventArgs) Handles compressionnotifier.Click
        compressopt.ShowDialog()
    End Sub
End Class
