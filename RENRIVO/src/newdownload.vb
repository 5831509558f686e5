' Shows one download as a panel that is docked to the top, in one of two modes chosen by
' iswebdownload. In web mode, Timer1 polls an Awesomium DownloadItem and updates the panel.
' Otherwise the panel queues currenturi on a FileDownloader after the user picks a folder, and the
' downloader's events update the panel. Both paths end in complete or canceltaskperform, which
' hide the progress bar, shrink the panel and show the close button. Every path also writes the
' shared downloadmanager.isdownloading flag.
Imports Awesomium.Core, RENRIVO.Bn.Classes, System.IO

Partial Public Class newdownload
    ''' <summary>
    ''' True selects the polled web mode; False makes Load start a folder download from currenturi.
    ''' </summary>
    Friend iswebdownload As Boolean = True
    ''' <summary>
    ''' Load and Timer1 read this without a null check, so it must be set before the panel loads
    ''' when iswebdownload is True.
    ''' </summary>
    Friend dwnitm As DownloadItem
    Friend myindex As Integer = 0
    ''' <summary>
    ''' Full path of the saved file, used for the icon, the open button and auto-launch.
    ''' </summary>
    Friend filepath As String = Nothing
    Private _iswebdownload As Boolean
    ''' <summary>
    ''' Each value is the power of 1024 that BytesTO divides by.
    ''' </summary>
    Public Enum convTo
        KB = 1
        MB = 2
        GB = 3
        TB = 4
    End Enum
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Only raises events in folder mode, since adddownload is the only place it is started.
    ''' </summary>
    Private WithEvents downloader As New FileDownloader(False)
    Friend currenturi As Uri
    Private Sub closebutton_Click(sender As Object, e As EventArgs) Handles closebutton.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Clearing Files first keeps exactly one URI queued. If the user cancels the folder dialog,
    ''' nothing starts and the panel keeps its initial state.
    ''' </summary>
    Private Sub adddownload(dest As Uri)
        Try
            currenturi = dest
            With downloader
                If openFolderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    .Files.Clear()
                    .LocalDirectory = openFolderDialog.SelectedPath
                    .Files.Add(New FileDownloader.FileInfo(dest.ToString))
                    .Start()
                End If

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub newdownload_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Top docking stacks successive panels in their container.
        Dock = System.Windows.Forms.DockStyle.Top

        If iswebdownload = True Then
            If dwnitm.CanCancel = True Then
                Cancel.Enabled = True
            Else
                Cancel.Enabled = False
            End If
        Else
            ' currenturi must already be assigned, because this passes it straight on.
            adddownload(currenturi)
        End If
        ' The open button stays disabled until complete enables it.
        Button1.Enabled = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If iswebdownload = True Then
            If iswebdownload = True Then
                ' Completion is checked before cancellation, and each branch stops the timer so it
                ' runs only once.
                If dwnitm.IsComplete = True Then
                    downloadmanager.isdownloading = False
                    complete()
                    Timer1.Enabled = False
                    Return
                ElseIf dwnitm.IsCanceled = True Then
                    downloadmanager.isdownloading = False
                    Timer1.Enabled = False
                    canceltaskperform()

                    ' Returning right after Dispose keeps the rest of the tick from touching
                    ' released controls.
                    Me.Dispose()
                    Return
                End If
                downloadmanager.isdownloading = True
                ' Setting Value outside the bar's current range throws, and the catch switches the
                ' bar's style instead of failing the tick.
                Try
                    ProgressBar1.Value = dwnitm.Progress
                    ProgressBar1.Maximum = 100
                Catch ex As Exception
                    ProgressBar1.Style = ProgressBarStyle.Continuous
                End Try
                status.Text = Math.Round(BytesTO(dwnitm.ReceivedBytes, convTo.MB), 2) & " MB completed out of " & Math.Round(BytesTO(dwnitm.TotalBytes, convTo.MB), 2) & " MB (" & Math.Round(BytesTO(dwnitm.CurrentSpeed, convTo.KB), 2) & " KB/ps)"
            End If

        End If

    End Sub
    Function BytesTO(ByVal lBytes As Long, ByVal convertto As convTo) As Double
        ' Divides by 1024 raised to the enum value. For example, 5,242,880 bytes with MB (2) gives
        ' 5,242,880 / 1,048,576 = 5.
        Return lBytes / ((1024) ^ convertto)
    End Function
    Private Sub canceltaskperform()
        If iswebdownload = True Then

        End If
        ' Removes the 14 pixels the hidden progress bar no longer needs, matching the same shrink
        ' in complete.
        Me.Height = Me.Height - 14
        openfile.Hide()
        ProgressBar1.Hide()
        ' A folder download's panel stays, so the user can close it.
        closebutton.Show()
        status.Text = "Download aborted by User on " & My.Computer.Clock.LocalTime.DayOfWeek.ToString & " " & My.Computer.Clock.LocalTime.Day.ToString & " at " & My.Computer.Clock.LocalTime.TimeOfDay.Hours.ToString & ":" & My.Computer.Clock.LocalTime.TimeOfDay.Minutes.ToString
    End Sub
    Private Sub complete()
        ' The close button is hidden until this point or a cancel or failure, so a panel can only
        ' be closed once it has ended.
        closebutton.Show()
        openfile.Hide()
        If iswebdownload = True Then
        End If
        Try
            ' Uses the icon of the file's associated program, or a generic binary icon if filepath
            ' is missing or unreadable.
            PictureBox1.Image = Icon.ExtractAssociatedIcon(filepath).ToBitmap
        Catch ex As Exception
            PictureBox1.Image = My.Resources.Mimetypes_binary_icon
        End Try
        Timer1.Enabled = False

        ' The balloon is shown for 5000 ms, using the name already shown in the filename label.
        downloadmanager.NotifyIcon1.ShowBalloonTip(5000, "Download Complete", filename.Text + " has completed downloading." + vbNewLine + "Press open button to execute file.", ToolTipIcon.Info)
        ProgressBar1.Hide()
        Me.Height = Me.Height - 14
        status.Text = "Done on " + My.Computer.Clock.LocalTime.DayOfWeek.ToString + " " + My.Computer.Clock.LocalTime.Day.ToString + " at " + My.Computer.Clock.LocalTime.TimeOfDay.Hours.ToString + ":" + My.Computer.Clock.LocalTime.TimeOfDay.Minutes.ToString
        Button1.Enabled = True
        Cancel.Enabled = False
        ' When the openfile box is ticked, the file launches automatically; a launch error is only
        ' reported in a message box.
        If openfile.CheckState = CheckState.Checked Then
            Try
                System.Diagnostics.Process.Start(Me.filepath)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            System.Diagnostics.Process.Start(Me.filepath)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        ' Nothing happens unless the user confirms with Yes.
        If MessageBox.Show("This will cancel current download!" + vbNewLine + "Are you sure?", "Cancel Download?", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            If iswebdownload = True Then
                ' A web download that reports it cannot be cancelled is left running, and the user
                ' is told so.
                If dwnitm.CanCancel = True Then
                    dwnitm.Cancel()
                Else
                    MsgBox("Cannot cancel download!", MsgBoxStyle.Critical)
                End If
            Else
                ' Stops the folder download and then sets DeleteCompletedFilesAfterCancel on the
                ' downloader.
                downloader.Stop()
                downloader.DeleteCompletedFilesAfterCancel = True
            End If
        End If

    End Sub

    Private Sub closebutton_MouseEnter(sender As Object, e As EventArgs) Handles closebutton.MouseEnter
        closebutton.Image = My.Resources.ChromeCloseHover
    End Sub

    Private Sub closebutton_MouseLeave(sender As Object, e As EventArgs) Handles closebutton.MouseLeave
        closebutton.Image = My.Resources.ChromeClose
    End Sub

    Private Sub filename_Click(sender As Object, e As EventArgs) Handles filename.Click

    End Sub

    Private Sub filename_DragDrop(sender As Object, e As DragEventArgs) Handles filename.DragDrop

    End Sub

    Private Sub filename_DragLeave(sender As Object, e As EventArgs) Handles filename.DragLeave

    End Sub

    Private Sub downloader_Canceled(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.Canceled
        downloadmanager.isdownloading = False
        canceltaskperform()

    End Sub

    ''' <summary>
    ''' While download information is fetched, every action is disabled and the close button hidden,
    ''' so the panel cannot be closed mid-request.
    ''' </summary>
    Private Sub downloader_FileDownloadAttempting(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.FileDownloadAttempting
        filename.Text = "getting..."
        status.Text = "getting download information..."
        Button1.Enabled = False
        Cancel.Enabled = False
        closebutton.Hide()

    End Sub

    ''' <summary>
    ''' canceltaskperform runs first, so its "aborted" text is then overwritten with the failure
    ''' message.
    ''' </summary>
    Private Sub downloader_FileDownloadFailed(ByVal sender As Object, ByVal e As Exception) Handles downloader.FileDownloadFailed
        downloadmanager.isdownloading = False
        canceltaskperform()
        status.Text = "Download failed: " & e.Message
    End Sub

    Private Sub downloader_FileDownloadStarted(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.FileDownloadStarted
        downloadmanager.isdownloading = True

        ' Appends a history record of file name, source URI and local time, joined by "²²", and
        ' then saves the settings.
        stp.writedownload(downloader.CurrentFile.Name & "²²" & currenturi.ToString & "²²" & My.Computer.Clock.LocalTime.ToShortTimeString & " on " & My.Computer.Clock.LocalTime.ToShortDateString)
        My.Settings.Save()

        ' The path is built from the folder picked in adddownload plus the name reported by the
        ' downloader.
        filepath = Path.Combine(openFolderDialog.SelectedPath, downloader.CurrentFile.Name)

        filename.Text = downloader.CurrentFile.Name
        status.Text = "getting download information..."
        Button1.Enabled = False
        ' Cancel is enabled only once the transfer has actually started.
        Cancel.Enabled = True
        closebutton.Hide()
    End Sub

    Private Sub downloader_FileDownloadSucceeded(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.FileDownloadSucceeded
        downloadmanager.isdownloading = False
        complete()
    End Sub
    Private Sub downloader_ProgressChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles downloader.ProgressChanged
        downloadmanager.isdownloading = True
        ' Uses the same MB and KB rounding to two decimals as the web-mode timer text.
        status.Text = Math.Round(BytesTO(downloader.CurrentFileProgress, convTo.MB), 2) & " MB completed out of " & Math.Round(BytesTO(downloader.CurrentFileSize, convTo.MB), 2) & " MB (" & Math.Round(BytesTO(downloader.DownloadSpeed, convTo.KB), 2) & " KB/ps)"
        ProgressBar1.Value = downloader.CurrentFilePercentage(0)
    End Sub

End Class
