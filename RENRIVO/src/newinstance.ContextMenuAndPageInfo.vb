' Reacts to events from the embedded Awesomium WebControl1 and to clicks on the form's own bars
' and menus. The right-click handler stores the link, image source, selected email or selected URL
' in form-level fields and then shows one of several menus, so that later menu actions can read
' those fields. Clicking the secure button asks Awesomium for page info, and the ShowPageInfo
' handler fills the pageinfo form and shows it modally. The password-remember bar reads
' emailautofillvalue, pwdautofillvalue, emailtag, pwdtag and autofillurl but does not set them
' here, and both of its links clear them before the bar collapses.
Imports System.Net
Imports RENRIVO.Res
Imports Awesomium.Windows
Imports Awesomium.Core
Imports System.Data.Sql
Imports System.IO
Imports TELNONEX
Imports System.Data
Imports System.Security.AccessControl
Imports System.Data.SqlClient
Imports Stratman.Windows.Forms.TitleBarTabs
Partial Public Class newinstance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks the event handled and then shows exactly one menu, chosen by the first case that
    ''' matches: an image inside a link, a plain link, a selection (email, URL or other text), an
    ''' editable field, a bare image, or else the normal menu.
    ''' </summary>
    Private Sub WebControl1_ShowContextMenu(ByVal sender As Object, ByVal e As Awesomium.Core.ContextMenuEventArgs) Handles WebControl1.ShowContextMenu
        e.Handled = True
        ' Both selection fields are cleared first, so a menu opened on a link or image never sees
        ' a selection left over from an earlier right-click.
        selectedemailaddress = Nothing
        selectedurl = Nothing

        ' The linked-image case is tested before the plain-link case; otherwise a linked image
        ' would reach linkmenu without its source URL or stored position.
        If e.Info.HasLinkURL And e.Info.MediaType = Awesomium.Core.MediaType.Image Then
            targetlinkurl = e.Info.LinkURL
            mediasourceurl = e.Info.SourceURL.ToString
            storeimageposition(e.Info.MouseX, e.Info.MouseY)
            imagelinkmenu.Show(WebControl1, New Point(e.Info.MouseX, e.Info.MouseY), ToolStripDropDownDirection.Default)
        ElseIf e.Info.HasLinkURL Then
            targetlinkurl = e.Info.LinkURL
            linkmenu.Show(WebControl1, New Point(e.Info.MouseX, e.Info.MouseY), ToolStripDropDownDirection.Default)
        ElseIf e.Info.HasSelection Then
            ' The email test runs before the URL test, so a selection that passes
            ' IsValidEmailFormat goes to the mail menu even if isvalidurl would also accept it.
            If IsValidEmailFormat(e.Info.SelectionText) Then
                selectedemailaddress = e.Info.SelectionText
                MailtToemailToolStripMenuItem.Text = "Mailt to $email".Replace("$email", selectedemailaddress)
                emailinkmenu.Show(WebControl1, New Point(e.Info.MouseX, e.Info.MouseY), ToolStripDropDownDirection.Default)
            ElseIf settings.isvalidurl(e.Info.SelectionText.ToLower) Then
                selectedurl = e.Info.SelectionText
                contentmenu.Show(WebControl1, New Point(e.Info.MouseX, e.Info.MouseY), ToolStripDropDownDirection.Default)
            Else
                ' Text that is neither an email nor a URL still opens the content menu, with
                ' selectedurl left as Nothing.
                selectedurl = Nothing
                contentmenu.Show(WebControl1, New Point(e.Info.MouseX, e.Info.MouseY), ToolStripDropDownDirection.Default)
            End If
        ElseIf e.Info.IsEditable Then
            editmenu.Show(WebControl1, New Point(e.Info.MouseX, e.Info.MouseY), ToolStripDropDownDirection.Default)
        ElseIf e.Info.MediaType = Awesomium.Core.MediaType.Image Then
            mediasourceurl = e.Info.SourceURL.ToString
            imagemenu.Show(WebControl1, New Point(e.Info.MouseX, e.Info.MouseY), ToolStripDropDownDirection.Default)
            storeimageposition(e.Info.MouseX, e.Info.MouseY)

        Else
            normalmenu.Show(WebControl1, New Point(e.Info.MouseX, e.Info.MouseY), ToolStripDropDownDirection.Default)
        End If

    End Sub

    ''' <summary>
    ''' A child window closes without asking, while any other window asks first; answering No keeps
    ''' the page open.
    ''' </summary>
    Private Sub WebControl1_WindowClose(ByVal sender As Object, ByVal e As Awesomium.Core.WindowCloseEventArgs) Handles WebControl1.WindowClose
        If IsChild Then
            Me.Close()
        Else

            If MessageBox.Show("This page is asking to close itself, would you like to proceed?", "Weblink", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                Me.Close()
            End If

        End If


    End Sub

    Private Sub WebControl1_ShowPopupMenu(ByVal sender As Object, ByVal e As Awesomium.Core.PopupMenuEventArgs) Handles WebControl1.ShowPopupMenu

    End Sub

    ''' <summary>
    ''' Select All is enabled only when the address box holds at least one character.
    ''' </summary>
    Private Sub textmenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles textmenu.Opening
        If urlTextBox.Text.Count > 0 Then
            SelectAllToolStripMenuItem.Enabled = True
        Else
            SelectAllToolStripMenuItem.Enabled = False
        End If


    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        urlTextBox.SelectAll()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        urlTextBox.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        urlTextBox.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        urlTextBox.Paste()
    End Sub

    ''' <summary>
    ''' The paste goes in at the caret, so the box's whole resulting text must parse as an absolute
    ''' Uri. If the parse or the navigation throws anything, the user sees a message and the box is
    ''' emptied.
    ''' </summary>
    Private Sub PasteGoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteGoToolStripMenuItem.Click
        Try
            urlTextBox.Paste()
            WebControl1.Source = New Uri(urlTextBox.Text)
        Catch ex As Exception
            MsgBox("Dude, this isn't a valid url", MsgBoxStyle.Critical)
            urlTextBox.Clear()
        End Try
    End Sub

    Private Sub CopyURLToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyURLToolStripMenuItem.Click
        Clipboard.SetText(urlTextBox.Text)
    End Sub


    Private Sub CopyURLWithoutProtocolToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyURLWithoutProtocolToolStripMenuItem.Click

        If urlTextBox.Text.StartsWith("http://") Then

            Dim url = urlTextBox.Text.Substring("http://".Length)
            Clipboard.SetText(url)
        ElseIf urlTextBox.Text.StartsWith("https://") Then
            Dim url = urlTextBox.Text.Substring("https://".Length)
            Clipboard.SetText(url)
        ElseIf urlTextBox.Text.StartsWith("ftp://") Then
            Dim url = urlTextBox.Text.Substring("ftp://".Length)
            Clipboard.SetText(url)
        ElseIf urlTextBox.Text.StartsWith("ftps://") Then
            Dim url = urlTextBox.Text.Substring("ftps://".Length)
            Clipboard.SetText(url)
        ElseIf urlTextBox.Text.StartsWith("file://") Then
            Dim url = urlTextBox.Text.Substring("file://".Length)
            Clipboard.SetText(url)
        ElseIf urlTextBox.Text.StartsWith("mailto:") Then
            Dim url = urlTextBox.Text.Substring("mailto:".Length)
            Clipboard.SetText(url)
        Else
            Clipboard.SetText(urlTextBox.Text)
        End If


    End Sub

    Private Sub ViewSourceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewSourceToolStripMenuItem.Click
        stp.start(urlTextBox.Text, 1)
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        urlTextBox.Undo()
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
    End Sub
    ''' <summary>
    ''' Counts the characters equal to ch in one linear pass, and an empty string gives 0. The
    ''' page-info handler uses it to count cookie separators.
    ''' </summary>
    Public Function CountCharacter(ByVal value As String, ByVal ch As Char) As Integer
        Dim cnt As Integer = 0
        For Each c As Char In value
            If c = ch Then
                cnt += 1
            End If
        Next
        Return cnt
    End Function


    ''' <summary>
    ''' Only makes the request; the dialog is built in the ShowPageInfo handler that Awesomium
    ''' raises in response.
    ''' </summary>
    Private Sub secure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles secure.Click

        WebControl1.RequestPageInfo()
    End Sub

    ''' <summary>
    ''' Any exception at any step aborts the whole dialog, and its message is shown instead.
    ''' </summary>
    Private Sub WebControl1_ShowPageInfo(ByVal sender As System.Object, ByVal e As Awesomium.Core.PageInfoEventArgs) Handles WebControl1.ShowPageInfo
        Try
            pageinfo.PictureBox1.Image = Icon.ToBitmap
            pageinfo.title.Text = WebControl1.Title
            ' The charset can only be read through script, so with JavaScript off the encoding
            ' label keeps whatever text it already had.
            If WebControl1.IsJavascriptEnabled = True Then
                pageinfo.encoding.Text = WebControl1.ExecuteJavascriptWithResult("document.charset")
            End If

            pageinfo.type.Text = e.Info.ContentStatus.ToString
            pageinfo.address.Text = e.Info.PageURL.ToString
            pageinfo.host.Text = WebControl1.Source.Host
            pageinfo.errors.Text = WebControl1.HasCertificateError.ToString

            ' A non-empty issuer is taken as the sign that a certificate is present. The subject
            ' and issuer are then coloured dark red when the control reports a certificate error
            ' and dark green otherwise.
            If e.Info.CertIssuer.Length <> 0 Then
                pageinfo.certificatepresent.Text = "Security certificate is present"
                pageinfo.issuedto.Text = e.Info.CertSubject.ToString
                pageinfo.issuer.Text = e.Info.CertIssuer
                pageinfo.encryption.Text = "The connection is encrypted"
                If WebControl1.HasCertificateError = True Then
                    pageinfo.issuedto.ForeColor = System.Drawing.Color.DarkRed
                    pageinfo.issuer.ForeColor = System.Drawing.Color.DarkRed
                Else
                    pageinfo.issuedto.ForeColor = System.Drawing.Color.DarkGreen
                    pageinfo.issuer.ForeColor = System.Drawing.Color.DarkGreen
                End If
            Else
                pageinfo.certificatepresent.Text = "No security certificate is present"
                pageinfo.issuedto.Text = "N/A"
                pageinfo.issuer.Text = "N/A"
                pageinfo.encryption.Text = "The connection is not encrypted"
                pageinfo.issuer.ForeColor = System.Drawing.Color.DimGray
                pageinfo.issuedto.ForeColor = System.Drawing.Color.DimGray
            End If

            ' With JavaScript disabled, cookietext stays empty and no cookies are counted.
            Dim cookietext As String = ""
            If WebControl1.IsJavascriptEnabled = True Then
                cookietext = WebControl1.ExecuteJavascriptWithResult("document.cookie")
            End If

            ' The count is the number of semicolons plus one when the text is non-empty, so "a=1;
            ' b=2" gives 2 and empty text gives 0. Passing that count as the Split limit yields an
            ' empty array when there are no cookies.
            Dim cookiecount As Integer = CountCharacter(cookietext, ";")
            If cookietext.Length <> 0 Then
                cookiecount += 1
            End If
            pageinfo.cookiesinfo = cookietext.Split(New Char() {";"c}, cookiecount)

            If cookiecount > 0 Then
                pageinfo.cookies.Text = "There are " & cookiecount & " cookies associated on this page"
                pageinfo.LinkLabel1.Show()
            Else
                pageinfo.cookies.Text = "No cookies are associated with this page"
                pageinfo.LinkLabel1.Hide()
            End If

            If My.Settings.autofillhosts.Contains(e.Info.PageURL.Host) Then
                pageinfo.autofill.Text = "Autofill information is present for this page"
                pageinfo.LinkLabel2.Show()
            Else
                pageinfo.autofill.Text = "No autofill information present"
                pageinfo.LinkLabel2.Hide()
            End If
            ' ShowDialog blocks here until the info window is closed.
            pageinfo.ShowDialog()
        Catch ex As Exception
            MsgBox("Unable to create an info box due to following error:" & vbNewLine & ex.Message & vbNewLine & vbNewLine & "Infobox does not works on source view!", MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the bar so the motion is visible, shrinks it in 10-pixel steps while repainting the
    ''' form each time, stops when the height equals 0, and then hides it.
    ''' </summary>
    Private Sub closenotificationpass()

        passremember.Show()
        Do Until passremember.Height = 0
            passremember.Height -= 10
            Me.Refresh()

        Loop
        passremember.Hide()
    End Sub
    ''' <summary>
    ''' Grows the bar in 17-pixel steps until its height is exactly 68; starting from 0 that takes
    ''' four steps: 17, 34, 51, 68.
    ''' </summary>
    Private Sub shownotificationpass()
        Do Until passremember.Height = 68
            passremember.Height += 17
            Me.Refresh()
        Loop
        passremember.Show()

    End Sub


    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click

        closenotificationpass()

    End Sub

    ''' <summary>
    ''' Declining throws away the captured email, password and field tags, so nothing is stored.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        emailtag = Nothing
        pwdtag = Nothing
        emailautofillvalue = Nothing
        pwdautofillvalue = Nothing
        closenotificationpass()
    End Sub

    ''' <summary>
    ''' Saves only when both values pass the check. In VB, comparing a string with Nothing also
    ''' treats an empty string as Nothing, so empty values are skipped too. The password is stored
    ''' as Base64 from _crypto.EncryptStringToBase64String, using the key from _crypto.gkey(paskey),
    ''' while the host, email and tags are stored as plain text.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        If emailautofillvalue <> Nothing And pwdautofillvalue <> Nothing Then
            Dim spwd = _crypto.EncryptStringToBase64String(pwdautofillvalue, _crypto.gkey(paskey))
            ' The five-column Autofill table is created only on the first save, and later saves
            ' append a row. Each save also adds the host to autofillhosts, which the page-info
            ' dialog checks, and writes the settings out at once. Saving the same host twice adds
            ' a second row and a second list entry.
            If My.Settings.af Is Nothing Then
                My.Settings.af = New DataTable
                My.Settings.af.TableName = "Autofill"
                My.Settings.af.Columns.Add("URL", GetType(String))
                My.Settings.af.Columns.Add("Email", GetType(String))
                My.Settings.af.Columns.Add("Password", GetType(String))
                My.Settings.af.Columns.Add("emailtag", GetType(String))
                My.Settings.af.Columns.Add("pwdtag", GetType(String))
                My.Settings.af.Rows.Add(autofillurl.Host, emailautofillvalue.ToString, spwd.ToString, emailtag.ToString, pwdtag.ToString)
                My.Settings.autofillhosts.Add(autofillurl.Host)
                My.Settings.Save()
            Else
                My.Settings.af.Rows.Add(autofillurl.Host, emailautofillvalue.ToString, spwd.ToString, emailtag.ToString, pwdtag.ToString)
                My.Settings.autofillhosts.Add(autofillurl.Host)
                My.Settings.Save()
            End If
        End If
        ' The fields are cleared whether or not anything was saved, so the next prompt starts
        ' empty.
        emailautofillvalue = Nothing
        pwdautofillvalue = Nothing
        emailtag = Nothing
        pwdtag = Nothing
        closenotificationpass()
    End Sub

    Private Sub downloadnotification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downloadnotification.Click
        downloadmanager.Focus()
    End Sub


    ''' <summary>
    ''' The panel moves in 31-pixel steps until it is closed or at least 62 pixels high.
    ''' </summary>
    Private Sub closefind()

        ' The bar is shown before shrinking so the collapse is visible, and the <= test ends the
        ' loop even if a step overshoots past 0.
        find.Show()
        Do Until find.Height <= 0
            find.Height -= 31
            Me.Refresh()

        Loop
        find.Hide()
    End Sub
    Private Sub showfind()


        ' Starting from 0 the bar reaches 62 in two steps, 31 and then 62, and the >= test ends
        ' the loop on any overshoot.
        Do Until find.Height >= 62
            find.Height += 31
            Me.Refresh()

        Loop
        find.Show()
        findtext.Focus()
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        closefind()
    End Sub

    ''' <summary>
    ''' The placeholder text, leading space included, is cleared on focus only on an exact match, so
    ''' typed text identical to it would be cleared too.
    ''' </summary>
    Private Sub findtext_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findtext.GotFocus
        If findtext.Text = " Type and hit enter to search!" Then
            findtext.Font = New Font(urlTextBox.Font.FontFamily, urlTextBox.Font.Size, FontStyle.Regular)
            findtext.ForeColor = Color.Gray
            findtext.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' The search runs only once the document is ready. Backslashes are escaped before double
    ''' quotes, so the backslashes added for quotes are not doubled again; for example, a"b becomes
    ''' a\"b inside the script string. The second argument of window.find is the case box as true or
    ''' false, and the third, false, searches forward.
    ''' </summary>
    Private Sub findtext_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findtext.KeyDown
        If e.KeyCode = Keys.Enter Then
            If WebControl1.IsDocumentReady = True Then
                ' The variable starts as the text "False", so with JavaScript off the no-results
                ' message is always shown. The comparison with False converts the script's result
                ' to a Boolean.
                Dim itemfoundstatus As String = False
                If WebControl1.IsJavascriptEnabled = True Then
                    itemfoundstatus = WebControl1.ExecuteJavascriptWithResult("window.find(""" & findtext.Text.Replace("\", "\\").Replace("""", "\""") & """, " & casesensirive.Checked.ToString.ToLower & ", false);")
                End If
                If itemfoundstatus = False Then
                    itemfound.Text = "No results found!"
                    itemfound.Show()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The italic placeholder comes back only when the box is left empty.
    ''' </summary>
    Private Sub findtext_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findtext.LostFocus
        If findtext.Text = "" Then
            findtext.Font = New Font(urlTextBox.Font.FontFamily, urlTextBox.Font.Size, FontStyle.Italic)
            findtext.ForeColor = Color.DarkGray
            findtext.Text = " Type and hit enter to search!"
        End If
    End Sub

    ''' <summary>
    ''' Any edit hides the previous no-results message.
    ''' </summary>
    Private Sub findtext_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findtext.TextChanged
        itemfound.Hide()
    End Sub

    Private Sub WebControl1_PrintRequest(ByVal sender As System.Object, ByVal e As Awesomium.Core.PrintRequestEventArgs) Handles WebControl1.PrintRequest
    End Sub

    ''' <summary>
    ''' Shows the printloader image in the syncing box while Awesomium prints.
    ''' </summary>
    Private Sub WebControl1_Printing(ByVal sender As System.Object, ByVal e As Awesomium.Core.PrintOperationEventArgs) Handles WebControl1.Printing
        syncing.Image = My.Resources.printloader
        syncing.Show()
    End Sub
    ''' <summary>
    ''' Prints only when the user picks a folder; the page is written there by PrintToFile with the
    ''' default print configuration.
    ''' </summary>
    Private Sub printwebpage()
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            WebControl1.PrintToFile(FolderBrowserDialog1.SelectedPath, Awesomium.Core.PrintConfig.Default)
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+H, Ctrl+Alt+B, Ctrl+J and Ctrl+Alt+N open the summary window on tabs 0, 1, 2 and 3, and
    ''' F5 reloads whatever modifiers are held.
    ''' </summary>
    Private Sub WebControl1_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles WebControl1.PreviewKeyDown
        If e.Control And e.KeyCode = Keys.F Then
            showfind()
        ElseIf e.Control And e.KeyCode = Keys.S Then
            savepageasclick()
        ElseIf e.Control And e.KeyCode = Keys.D Then
            sync.Show()
        ElseIf e.Control And e.KeyCode = Keys.H Then
            summary.TabControl1.SelectedIndex = 0
            summary.Show()
        ElseIf e.Control And e.KeyCode = Keys.J Then
            summary.TabControl1.SelectedIndex = 2
            summary.Show()
        ElseIf e.Control And e.Alt And e.KeyCode = Keys.P Then
            stp.startprivate()
        ElseIf e.Control And e.KeyCode = Keys.P Then
            printwebpage()
        ElseIf e.KeyCode = Keys.F5 Then
            reload()
        ElseIf e.Control And e.Alt And e.KeyCode = Keys.I Then
            zoomin()
        ElseIf e.Control And e.Alt And e.KeyCode = Keys.O Then
            zoomout()
        ElseIf e.Control And e.Alt And e.KeyCode = Keys.B Then
            summary.TabControl1.SelectedIndex = 1
            summary.Show()
        ElseIf e.Control And e.Alt And e.KeyCode = Keys.N Then
            summary.TabControl1.SelectedIndex = 3
            summary.Show()
        ElseIf e.Control And e.Alt And e.KeyCode = Keys.X Then
            insrtpinfo()
        ElseIf e.Control And e.KeyCode = Keys.N Then
            stp.start()
        End If
    End Sub
End Class
