Public Class about
    ''' <summary>Filled by stp's update check (BackgroundWorker2) when a newer version exists.</summary>
    Friend updatelink As String = Nothing
    Friend Shadows update As Boolean = False

    Private Sub about_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = "Version " & Application.ProductVersion
        Label4.Text = "Checking for updates..."
        If stp.BackgroundWorker2.IsBusy = False Then
            stp.BackgroundWorker2.RunWorkerAsync()
        End If
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        If update = True Then
            updatenotif.link = updatelink
            If updatenotif.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Close()
                stp.start(updatelink)
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
