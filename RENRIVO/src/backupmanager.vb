Public Class backupmanager

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        backupmanagersaver.Show()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        backupmanageropener.Show()
        Me.Close()
    End Sub
End Class
