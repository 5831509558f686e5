Option Strict Off
Imports Awesomium.Core
Imports System.IO
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Drawing.Imaging

Partial Public Class newinstance
    Inherits System.Windows.Forms.Form

    Private WithEvents options As PictureBox


    Private Sub OpenlinkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenlinkToolStripMenuItem.Click
        stp.start(selectedurl)
    End Sub

    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem24.Click
        stp.start(mediasourceurl)
    End Sub

    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        Clipboard.SetText(mediasourceurl)
    End Sub

    Private Sub CopyImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyImageToolStripMenuItem.Click
        WebControl1.CopyImageAt(imagex, imagey)
    End Sub

    Private Sub CopyImageAddressToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyImageAddressToolStripMenuItem.Click
        Clipboard.SetText(mediasourceurl)
    End Sub

    Private Sub OpenImageInNewTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenImageInNewTabToolStripMenuItem.Click
        stp.start(mediasourceurl)
    End Sub

    Private Sub OpenImageLinkInNewTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenImageLinkInNewTabToolStripMenuItem.Click
        stp.start(targetlinkurl.ToString)
    End Sub

    Private Sub CopyLinklocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyLinklocationToolStripMenuItem.Click
        Clipboard.SetText(targetlinkurl.ToString)
    End Sub

    Private Sub MakeANoteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MakeANoteToolStripMenuItem.Click
        Dim nt As New addnote
        nt.titleTextBox.Text = WebControl1.Title
        nt.RichTextBox1.Text = WebControl1.Selection.Text
        nt.Button2.TabIndex = 0
        nt.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        stp.start(targetlinkurl.ToString)
    End Sub

    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem30.Click
        Clipboard.SetText(targetlinkurl.ToString)
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        stp.adddownload(targetlinkurl.ToString)
    End Sub

    Private Sub SaveSelectedURLAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveSelectedURLAsToolStripMenuItem.Click
        stp.adddownload(targetlinkurl.ToString)
    End Sub


    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        saveselectionas()
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        saveselectionas()
    End Sub

    Private Sub SaveImageAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveImageAsToolStripMenuItem.Click
        stp.adddownload(mediasourceurl)
    End Sub

    Private Sub SaveLinkAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveLinkAsToolStripMenuItem.Click
        stp.adddownload(targetlinkurl.ToString)
    End Sub

    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem27.Click
        stp.adddownload(mediasourceurl)
    End Sub

    Private Sub WebControl1_LoadingFrameFailed(ByVal sender As Object, ByVal e As Awesomium.Core.LoadingFrameFailedEventArgs) Handles WebControl1.LoadingFrameFailed
        If e.IsMainFrame Then
            linkhover.Hide()
            loading.Hide()
            loadunload.Image = My.Resources.reload
            ToolTip1.SetToolTip(loadunload, "Reload Page")
            If e.ErrorCode = -106 Then
                WebControl1.LoadHTML(My.Settings.notconnected.Replace("$site", e.Url.Host))
            ElseIf e.ErrorCode = -118 Then
                WebControl1.LoadHTML(My.Settings.reqtimeout)
            ElseIf e.ErrorCode = -404 Then
                WebControl1.LoadHTML(My.Settings.nf.Replace("$site", e.Url.Host))
            ElseIf e.ErrorCode = -105 Then
                WebControl1.LoadHTML(My.Settings.nf.Replace("$site", e.Url.Host))
            ElseIf e.ErrorCode = -401 Then
                WebControl1.LoadHTML(My.Settings.cachereaderror)
            ElseIf e.ErrorCode = -400 Then
                WebControl1.LoadHTML(My.Settings.cahcemismatch)
            ElseIf e.ErrorCode = -3 Then
                If e.Url.ToString.StartsWith("http://") Then

                ElseIf e.Url.ToString.StartsWith("https://") Then

                ElseIf e.Url.ToString.StartsWith("ftps://") Then

                ElseIf e.Url.ToString.StartsWith("file://") Then

                ElseIf e.Url.ToString.StartsWith("ftp://") Then

                ElseIf e.Url.ToString = "weblink://update/" Then
                    checkprotocol(e.Url.ToString)
                ElseIf e.Url.ToString = "weblink://signin/" Then
                    checkprotocol(e.Url.ToString)
                ElseIf e.Url.ToString = "weblink://sethomepage/" Then
                    checkprotocol(e.Url.ToString)
                ElseIf e.Url.ToString = "weblink://home/" Then
                    checkprotocol(e.Url.ToString)
                ElseIf e.Url.ToString = "weblink://settings/" Then
                    checkprotocol(e.Url.ToString)
                ElseIf e.Url.ToString = "weblink://privacy/" Then
                    checkprotocol(e.Url.ToString)
                ElseIf e.Url.ToString = "weblink://summary/" Then
                    checkprotocol(e.Url.ToString)
                ElseIf e.Url.ToString = "weblink://sync/" Then
                    checkprotocol(e.Url.ToString)
                ElseIf e.Url.ToString = "weblink://backup/" Then
                    checkprotocol(e.Url.ToString)
                ElseIf e.Url.ToString = "weblink://about/" Then
                    checkprotocol(e.Url.ToString)
                Else
                    Dim dlg As New Dialog4
                    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            Process.Start(e.Url.ToString)
                        Catch ex As Exception
                            NotificationManager.Show(WebControl1, "Oops! It seems that the app that handles this protocol is not installed on the PC or there is some error!", Color.Red, 4000)
                        End Try
                    Else
                        WebControl1.LoadHTML(My.Settings.miscerror)
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub checkprotocol(url As String)
        If url = "weblink://update/" Then
            If Not stp.BackgroundWorker1.IsBusy Then stp.BackgroundWorker1.RunWorkerAsync()
        ElseIf url = "weblink://signin/" Then
            login_datasync.Show()
        ElseIf url = "weblink://sethomepage/" Then
            Dim homep As String = Nothing
            homep = InputBox("Please provide your new homepage:", "Set New Homepage", "http://")
            If (homep = Nothing OrElse homep = "http://" OrElse homep = "https://" OrElse homep = "www") = False Then
                If homep.Contains("http://") Or homep.Contains("https://") Then
                    My.Settings.homepage = homep
                    MsgBox("Homepage Successfully Changed!", vbOKOnly + vbInformation, Nothing)
                Else
                    MsgBox("This isn't a valid homepage!", vbCritical + vbOKOnly)
                End If
            Else
                MsgBox("This isn't a valid homepage!", vbCritical + vbOKOnly)
            End If
        ElseIf url = "weblink://home/" Then
            WebControl1.GoToHome()
        ElseIf url = "weblink://settings/" Then
            settings.current = previousurl
            settings.Show()
        ElseIf url = "weblink://privacy/" Then
            settings.current = previousurl
            settings.TabControl1.SelectedIndex = 1
            settings.Show()
        ElseIf url = "weblink://summary/" Then
            summary.Show()
        ElseIf url = "weblink://about/" Then
            about.ShowDialog()
        ElseIf url = "weblink://sync/" Then
            sync.Show()
        ElseIf url = "weblink://backup/" Then
            backupmanager.Show()
        End If
    End Sub

    Private Sub datasyncmonitor_Tick(sender As Object, e As EventArgs) Handles datasyncmonitor.Tick
        If My.Settings.logs.Count <> 0 Then
            notifs.Show()
        Else
            notifs.Hide()
        End If
        If stp.issyncing = True Then
            syncing.Show()
        Else
            syncing.Hide()
        End If
        If stp.syncstatus = True Then
            datasynccompletenotification.Show()
        Else
            datasynccompletenotification.Hide()
        End If
    End Sub

    Private Sub notifs_Click(sender As Object, e As EventArgs) Handles notifs.Click
        errorlog.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click
        stp.start(My.Settings.currentsearchstring + WebControl1.Selection.Text.ToString)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        about.ShowDialog()
    End Sub

    Private Sub resizeme()
        Me.Size = Me.ParentForm.Size
    End Sub

    Private Sub newinstance_ParentChanged(sender As Object, e As EventArgs) Handles Me.ParentChanged
    End Sub

    Private Sub newinstance_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
    End Sub

    Private Sub newinstance_TextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged
        Me.Refresh()
    End Sub

    Private Sub ShowNotesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowNotesToolStripMenuItem.Click
        summary.TabControl1.SelectedIndex = 3
        summary.Show()
    End Sub

    Private Sub ChooseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChooseToolStripMenuItem.Click
        Dim trnsprmpt As New translationprompt
        trnsprmpt.urltotranslate = WebControl1.Source.ToString
        If trnsprmpt.ShowDialog = Windows.Forms.DialogResult.OK Then
            WebControl1.Source = New Uri(trnsprmpt.newurl)
            NotificationManager.Show(WebControl1, "The website has been translated!" + Chr(13) + Chr(10) + "We love you Google for helping it out!!", Color.Purple, 3000)
        End If
    End Sub

    Private Sub HindiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HindiToolStripMenuItem.Click
        WebControl1.Source = New Uri("http://translate.google.com/translate?sl=auto&tl=hi&u=" + Uri.EscapeDataString(WebControl1.Source.ToString))
        NotificationManager.Show(WebControl1, "The website has been translated!" + Chr(13) + Chr(10) + "We love you Google for helping it out!!", Color.Purple, 3000)
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglishToolStripMenuItem.Click
        WebControl1.Source = New Uri("http://translate.google.com/translate?sl=auto&tl=en&u=" + Uri.EscapeDataString(WebControl1.Source.ToString))
        NotificationManager.Show(WebControl1, "The website has been translated!" + Chr(13) + Chr(10) + "We love you Google for helping it out!!", Color.Purple, 3000)
    End Sub

    Private Sub GermanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GermanToolStripMenuItem.Click
        WebControl1.Source = New Uri("http://translate.google.com/translate?sl=auto&tl=de&u=" + Uri.EscapeDataString(WebControl1.Source.ToString))
        NotificationManager.Show(WebControl1, "The website has been translated!" + Chr(13) + Chr(10) + "We love you Google for helping it out!!", Color.Purple, 3000)
    End Sub

    Private Sub SpanishToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpanishToolStripMenuItem.Click
        WebControl1.Source = New Uri("http://translate.google.com/translate?sl=auto&tl=es&u=" + Uri.EscapeDataString(WebControl1.Source.ToString))
        NotificationManager.Show(WebControl1, "The website has been translated!" + Chr(13) + Chr(10) + "We love you Google for helping it out!!", Color.Purple, 3000)
    End Sub

    Private Sub UrduToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UrduToolStripMenuItem.Click
        WebControl1.Source = New Uri("http://translate.google.com/translate?sl=auto&tl=ur&u=" + Uri.EscapeDataString(WebControl1.Source.ToString))
        NotificationManager.Show(WebControl1, "The website has been translated!" + Chr(13) + Chr(10) + "We love you Google for helping it out!!", Color.Purple, 3000)
    End Sub

    Private Sub FrenchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FrenchToolStripMenuItem.Click
        WebControl1.Source = New Uri("http://translate.google.com/translate?sl=auto&tl=fr&u=" + Uri.EscapeDataString(WebControl1.Source.ToString))
        NotificationManager.Show(WebControl1, "The website has been translated!" + Chr(13) + Chr(10) + "We love you Google for helping it out!!", Color.Purple, 3000)
    End Sub

    Private Sub WebControl1_DockChanged(sender As Object, e As EventArgs) Handles WebControl1.DockChanged

    End Sub

    Private Sub sourceview_Click(sender As Object, e As EventArgs) Handles sourceview.Click
    End Sub

    Private Sub PasteSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteSearchToolStripMenuItem.Click
        WebControl1.Source = New Uri(My.Settings.currentsearchstring + urlTextBox.Text)
    End Sub

    Private Sub ChangeSearchEngineToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeSearchEngineToolStripMenuItem.Click
        settings.current = previousurl
        settings.TabControl1.SelectedIndex = 0
        settings.searchengine.Focus()
        settings.ShowDialog()
    End Sub

    Private Sub UsingAOLMailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsingAOLMailToolStripMenuItem.Click
        stp.start("http://mail.aol.com/33490-311/aim-6/en-us/mail/compose-message.aspx?to=" + selectedemailaddress)
    End Sub

    Private Sub UsingFastmailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsingFastmailToolStripMenuItem.Click
        stp.start("https://www.fastmail.fm/action/compose/?to=" + selectedemailaddress)
    End Sub

    Private Sub UsingMailruToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsingMailruToolStripMenuItem.Click
        stp.start("http://win.mail.ru/cgi-bin/sentmsg?To=" + selectedemailaddress)
    End Sub

    Private Sub UsingOutlookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsingOutlookToolStripMenuItem.Click
        stp.start("https://mail.live.com/default.aspx?rru=compose&to=" + selectedemailaddress)
    End Sub

    Private Sub UsingYahooMailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsingYahooMailToolStripMenuItem.Click
        stp.start("https://compose.mail.yahoo.com/?To=" + selectedemailaddress)
    End Sub

    Private Sub TakeSnapshotToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub WebControl1_ShowJavascriptDialog(sender As Object, e As JavascriptDialogEventArgs) Handles WebControl1.ShowJavascriptDialog
        If e.Message.StartsWith("YRCG-AUTOFILL-NFO-STARTID-INFOAHEAD") Then
            e.Handled = True
            Dim tags As String = e.Message.Substring(e.Message.IndexOf("(") + 1)
            tags = tags.Substring(0, tags.IndexOf(")"))
            emailtag = tags.Substring(0, tags.IndexOf("²²"))
            pwdtag = tags.Substring(tags.IndexOf("²²") + 2)
            Dim values As String = e.Message.Substring(e.Message.IndexOf("[") + 1)
            values = values.Substring(0, values.LastIndexOf("]"))
            emailautofillvalue = values.Substring(0, values.IndexOf("²²"))
            pwdautofillvalue = values.Substring(values.IndexOf("²²") + 2)
            autofillurl = WebControl1.Source
            If Label1.Tag Is Nothing Then Label1.Tag = Label1.Text
            Label1.Text = Label1.Tag.ToString.Replace("#site", autofillurl.Host)
            passremember.Height = 68
            passremember.Show()
        End If
    End Sub

    Private Sub panelmenu_Closing(sender As Object, e As ToolStripDropDownClosingEventArgs) Handles panelmenu.Closing
        options.BackgroundImage = Nothing
    End Sub

    Private Sub panelmenu_MouseEnter(sender As Object, e As EventArgs) Handles panelmenu.MouseEnter
        options.BackgroundImage = My.Resources.ButtonHoverBackground
    End Sub

    Private Sub calculate_and_add()
        ShowBookmarksToolStripMenuItem.DropDownItems.Clear()
        ShowBookmarksToolStripMenuItem.DropDown.BackColor = Color.White
        ShowBookmarksToolStripMenuItem.DropDown.DropShadowEnabled = False
        Dim rcnt As Integer = My.Settings.bkmcollection.Count - 1
        Dim header As New ToolStripMenuItem
        header.Enabled = False
        header.Text = "Most Recent Bookmarks---"
        ShowBookmarksToolStripMenuItem.DropDownItems.Add(header)
        For i As Integer = 0 To 8
            Try
                Dim title As String = Nothing
                Dim url As String = Nothing
                title = My.Settings.bkmcollection.Item(rcnt).Substring(0, My.Settings.bkmcollection.Item(rcnt).IndexOf("²²"))
                url = My.Settings.bkmcollection.Item(rcnt).Substring(My.Settings.bkmcollection.Item(rcnt).IndexOf("²²") + 2)
                Dim item As New ToolStripMenuItem
                If title.Length > 40 Then
                    item.Text = title.Substring(0, 37) + "..."
                Else
                    item.Text = title
                End If
                AddHandler item.Click, Function() bkmclickhandler(url)
                ShowBookmarksToolStripMenuItem.DropDownItems.Add(item)
                rcnt = rcnt - 1
            Catch ex As Exception
            End Try
        Next
        ShowBookmarksToolStripMenuItem.DropDownItems.Add("-")
        Dim showall As New ToolStripMenuItem
        showall.Text = "See all in Summary"
        AddHandler showall.Click, AddressOf showbkminsummary
        ShowBookmarksToolStripMenuItem.DropDownItems.Add(showall)
    End Sub

    Private Function bkmclickhandler(ByVal address As String)
        WebControl1.Source = New Uri(address)
        Return True
    End Function

    Private Sub panelmenu_Opening(sender As Object, e As CancelEventArgs) Handles panelmenu.Opening
        If My.Settings.bkmcollection.Count <> 0 Then
            calculate_and_add()
        End If
        options.BackgroundImage = My.Resources.ButtonHoverBackground
    End Sub

    Private Sub NewTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewTabToolStripMenuItem.Click
        stp.start()
    End Sub

    Private Sub NewInfinityExperienceTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewInfinityExperienceTabToolStripMenuItem.Click
        stp.startprivate()
    End Sub

    Private Sub NewDownloadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewDownloadToolStripMenuItem.Click
        Dim downloadurl As String = InputBox("Please provide the download URL:", "New Download", "")
        If (downloadurl = Nothing) = False Then
            If (downloadurl.StartsWith("http://") = True OrElse downloadurl.StartsWith("https://") = True) = False Then
                stp.adddownload("http://" + downloadurl)
            Else
                stp.adddownload(downloadurl)
            End If
        Else
            MsgBox("Invalid Response", vbCritical + vbOKOnly)
        End If
    End Sub

    Private Sub showbkminsummary()
        summary.TabControl1.SelectedIndex = 1
        summary.Show()
    End Sub

    Private Sub ShowBookmarksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowBookmarksToolStripMenuItem.Click
        summary.TabControl1.SelectedIndex = 1
        summary.Show()
    End Sub

    Private Sub ShowHistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowHistoryToolStripMenuItem.Click
        summary.TabControl1.SelectedIndex = 0
        summary.Show()
    End Sub

    Private Sub ShowDownloadsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowDownloadsToolStripMenuItem.Click
        summary.TabControl1.SelectedIndex = 2
        summary.Show()
    End Sub

    Private Sub ShowNotesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ShowNotesToolStripMenuItem1.Click
        summary.TabControl1.SelectedIndex = 3
        summary.Show()
    End Sub

    Private Sub DataSyncToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DataSyncToolStripMenuItem.Click
        sync.Show()
    End Sub

    Private Sub FindToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FindToolStripMenuItem.Click
        showfind()
    End Sub

    Private Sub PageZoomToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PageZoomToolStripMenuItem.Click

    End Sub

    Private Sub PrintPDFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPDFToolStripMenuItem.Click
        printwebpage()
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        zoomin()
    End Sub

    Private Sub ZoomOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZoomOutToolStripMenuItem.Click
        zoomout()
    End Sub

    Private Sub BrowserSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BrowserSettingsToolStripMenuItem.Click
        settings.current = previousurl
        settings.Show()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        stp.start("http://support.example/forum", "This is our forum where you can find answers to your questions, also you can ask about your queries in General section.")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        mainform.Dispose()
        stp.Close()
    End Sub

    Private Sub AboutWeblinkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutWeblinkToolStripMenuItem.Click
        about.Show()
    End Sub

    Private Sub SavePageAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SavePageAsToolStripMenuItem.Click
        savepageasclick()
    End Sub

    Private Sub PictureBox5_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox5.MouseEnter
        PictureBox5.Image = My.Resources.ChromeCloseHover
    End Sub

    Private Sub PictureBox5_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Image = My.Resources.ChromeClose
    End Sub


    Private Function returnpfill(ByVal str As String)
        str = _crypto.DecryptStringFromBase64String(str, "YRCG", _crypto.gkey(paskey))
        Return str
    End Function


    Private Sub InsertPaymentInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InsertPaymentInfoToolStripMenuItem.Click
        insrtpinfo()
    End Sub


    Private Sub StartBackupManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartBackupManagerToolStripMenuItem.Click
        backupmanager.Show()
    End Sub

    Private Sub linkhover_VisibleChanged(sender As Object, e As EventArgs) Handles linkhover.VisibleChanged
        linkhovertext.Text = linkhovertext.Text.Replace("&", "&&")
    End Sub

    Private Sub WebControl1_MouseClick(sender As Object, e As MouseEventArgs) Handles WebControl1.MouseClick
    End Sub
End Class
