' Handles the browser form's payment autofill, its zoom counter and its context-menu commands, all
' acting on the embedded Awesomium WebControl1. insrtpinfo reads the saved rows in
' My.Settings.paymentaf and lets the user pick one in paymentinfoselecter. It then does one of
' three things: injects PayPal or Google Checkout credentials into the page by script, shows card
' details in a copypaymentinfo window, or opens that window in edit mode. Each context menu's
' Opening handler sets Enabled and Text on its items from the current Source, IsSourceView, Isapp
' and selectedurl before the menu appears, and the Click handlers then act on that state. Fields
' such as defzoom, selectedurl, selectedemailaddress, imagex and imagey are read here as they
' stand at click time.
Imports System.ComponentModel
Imports System.IO
Imports Awesomium.Windows.Forms
Imports System.Security.Permissions
Imports Awesomium.Core
Imports RENRIVO.webbrowserfunctions
Imports System.Runtime.InteropServices
Partial Public Class newinstance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses among three outcomes from the saved payment table. With no rows, the user is sent to
    ''' creditcardinfo to add one. A row picked with OK is used to fill or display, and a row picked
    ''' with Yes is opened for editing. Any exception in the whole flow, including an out-of-range
    ''' selecteditem or a malformed expiry value, ends in a critical message box rather than
    ''' reaching the caller.
    ''' </summary>
    Private Sub insrtpinfo()
        Try
            Dim ans As Integer
            ' Nothing or zero rows gives ans 0, which routes to the add-info prompt in Case 0.
            If My.Settings.paymentaf Is Nothing OrElse My.Settings.paymentaf.Rows.Count = 0 Then
                ans = 0
            Else
                ans = 1
            End If
            Select Case ans
                Case 1
                    Dim selector As New paymentinfoselecter
                    ' OK means fill or show the chosen row. The ElseIf below reads
                    ' selector.DialogResult after the dialog has closed, so the same selector can
                    ' also signal Yes for editing.
                    If selector.ShowDialog = DialogResult.OK Then
                        Dim uname As String = Nothing
                        Dim pass As String = Nothing
                        Dim chk As String = Nothing
                        Dim chkvalue As String = Nothing
                        Dim cnum As String = Nothing
                        Dim csv As String = Nothing
                        Dim mm As String = Nothing
                        Dim yy As String = Nothing
                        Dim hname As String = Nothing
                        Dim d As String = Nothing

                        ' Column 1 holds the payment type, compared after returnpfill. The text
                        ' must match "Paypal" or "Google Checkout" exactly, and any other type
                        ' falls to the card branch. As the branches below read them, columns 6 and
                        ' 7 feed the PayPal login, 8 and 9 the Google login, and 2 to 5 the card
                        ' details.
                        If returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString) = "Paypal" Then
                            uname = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(6).ToString)
                            pass = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(7).ToString)
                            ' hostinzone accepts paypal.com itself or any subdomain of it. For any
                            ' other host the user must answer Yes before the credentials are
                            ' written into the page, and No leaves the page untouched.
                            If Not hostinzone(WebControl1.Source.Host, "paypal.com") Then
                                Dim proceed As DialogResult = MessageBox.Show("The page on which you are filling your Paypal info is not a Paypal hosted webpage, do you still want to continue?", "Security Message", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                                If proceed = Windows.Forms.DialogResult.Yes Then
                                    ' Filling needs script; with JavaScript disabled nothing is
                                    ' written and no message is shown.
                                    If WebControl1.IsJavascriptEnabled Then
                                        ' Backslashes are doubled before quotes are escaped, so
                                        ' the escape characters inserted for quotes are not
                                        ' themselves doubled. A value c:\x' becomes c:\\x' and
                                        ' then c:\\x\', which stays inside the single-quoted
                                        ' literal. Reversing the order would give c:\\x\\', ending
                                        ' the string early. The script targets the element ids
                                        ' login_email and login_password; if one is absent,
                                        ' getElementById returns null and the assignment throws a
                                        ' TypeError in the page.
                                        WebControl1.ExecuteJavascript("document.getElementById('login_email').value='" & Replace(Replace(uname, "\", "\\"), "'", "\'") & "';" & "document.getElementById('login_password').value='" & Replace(Replace(pass, "\", "\\"), "'", "\'") & "';")
                                    End If
                                End If
                            Else
                                ' On a matching host the same escaped script runs with no prompt.
                                If WebControl1.IsJavascriptEnabled Then
                                    WebControl1.ExecuteJavascript("document.getElementById('login_email').value='" & Replace(Replace(uname, "\", "\\"), "'", "\'") & "';" & "document.getElementById('login_password').value='" & Replace(Replace(pass, "\", "\\"), "'", "\'") & "';")
                                End If
                            End If

                        ElseIf returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString) = "Google Checkout" Then
                            uname = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(8).ToString)
                            pass = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(9).ToString)

                            ' isgooglehost also accepts google.com subdomains and country names
                            ' under google.co, so checkout.google.co.uk passes without a prompt.
                            If Not isgooglehost(WebControl1.Source.Host) Then
                                Dim proceed As DialogResult = MessageBox.Show("The page on which you are filling your Google Checkoutinfo is not a Google's hosted webpage, do you still want to continue?", "Security Message", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                                If proceed = Windows.Forms.DialogResult.Yes Then
                                    If WebControl1.IsJavascriptEnabled Then
                                        ' Same escaping as the PayPal branch, aimed at the Email
                                        ' and Passwd element ids.
                                        WebControl1.ExecuteJavascript("document.getElementById('Email').value='" & Replace(Replace(uname, "\", "\\"), "'", "\'") & "';" & "document.getElementById('Passwd').value='" & Replace(Replace(pass, "\", "\\"), "'", "\'") & "';")
                                    End If
                                End If
                            Else
                                If WebControl1.IsJavascriptEnabled Then
                                    WebControl1.ExecuteJavascript("document.getElementById('Email').value='" & Replace(Replace(uname, "\", "\\"), "'", "\'") & "';" & "document.getElementById('Passwd').value='" & Replace(Replace(pass, "\", "\\"), "'", "\'") & "';")
                                End If
                            End If
                        Else
                            ' Card rows are never injected into the page; their values go into a
                            ' copypaymentinfo window for the user to copy.
                            cnum = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(2).ToString)
                            csv = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(5).ToString)
                            hname = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(3).ToString)
                            d = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(4).ToString)
                            ' Column 4 stores month and year joined by a backslash, so 07\26
                            ' splits into mm 07 and yy 26. Without a backslash IndexOf returns -1,
                            ' Substring(0, -1) throws ArgumentOutOfRangeException, and the outer
                            ' Catch shows it.
                            mm = d.Substring(0, d.IndexOf("\"))
                            yy = d.Substring(d.IndexOf("\") + 1)
                            ' Shown modeless, so the user can return to the page while the window
                            ' stays open.
                            Dim copyinfo As New copypaymentinfo
                            copyinfo.pname.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(0).ToString)
                            copyinfo.type.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString)
                            copyinfo.cnum.Text = cnum
                            copyinfo.hname.Text = hname
                            copyinfo.csv.Text = csv
                            copyinfo.mm.Text = mm
                            copyinfo.yy.Text = yy
                            ' The wallet fields get N/A because a card row is read here without
                            ' login data.
                            copyinfo.ppemail.Text = "N/A"
                            copyinfo.pppassword.Text = "N/A"
                            copyinfo.gemail.Text = "N/A"
                            copyinfo.gpass.Text = "N/A"

                            ' The password box shows only Hidden on this path; no stored value is
                            ' placed in it.
                            copyinfo.password.Text = "Hidden"
                            copyinfo.Show()
                        End If
                    ElseIf selector.DialogResult = Windows.Forms.DialogResult.Yes Then

                        Dim unamepp As String = Nothing
                        Dim passpp As String = Nothing
                        Dim unamegg As String = Nothing
                        Dim passgg As String = Nothing
                        Dim cnum As String = Nothing
                        Dim csv As String = Nothing
                        Dim mm As String = Nothing
                        Dim yy As String = Nothing
                        Dim hname As String = Nothing
                        Dim d As String = Nothing
                        ' itm receives the selected row index, so the edit window is tied to the
                        ' same row read below.
                        Dim n As New copypaymentinfo With {.itm = selector.selecteditem}

                        If returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString) = "Paypal" Then
                            unamepp = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(6).ToString)
                            passpp = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(7).ToString)
                            ' Every box is switched to plain text so the stored values are
                            ' readable while editing.
                            n.ppemail.UseSystemPasswordChar = False
                            n.pppassword.UseSystemPasswordChar = False
                            n.gemail.UseSystemPasswordChar = False
                            n.gpass.UseSystemPasswordChar = False
                            n.password.UseSystemPasswordChar = False
                            n.pname.UseSystemPasswordChar = False
                            n.type.UseSystemPasswordChar = False

                            n.cnum.UseSystemPasswordChar = False
                            n.hname.UseSystemPasswordChar = False
                            n.csv.UseSystemPasswordChar = False
                            n.mm.UseSystemPasswordChar = False
                            n.yy.UseSystemPasswordChar = False
                            ' Only the name, the password box and the PayPal login fields are
                            ' unlocked on this path, so the type and card fields stay read-only
                            ' for a PayPal row.
                            n.iseditable = True
                            n.ppemail.ReadOnly = False
                            n.pppassword.ReadOnly = False
                            n.pname.ReadOnly = False

                            n.password.ReadOnly = False
                            n.type.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString)


                            n.pname.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(0).ToString)

                            n.type.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString)


                            ' The card fields show N/A for a wallet row.
                            n.cnum.Text = "N/A"

                            n.hname.Text = "N/A"

                            n.csv.Text = "N/A"

                            n.mm.Text = "N/A"

                            n.yy.Text = "N/A"

                            n.ppemail.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(6).ToString)

                            n.pppassword.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(7).ToString)

                            n.gemail.Text = "N/A"

                            n.gpass.Text = "N/A"


                            ' upd is made visible only in the edit paths; the display-only card
                            ' window never shows it.
                            n.upd.Show()
                            n.Show()

                        ElseIf returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString) = "Google Checkout" Then
                            ' Google rows follow the PayPal edit path, but gemail and gpass are
                            ' unlocked and filled from columns 8 and 9 instead of ppemail and
                            ' pppassword.
                            unamegg = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(8).ToString)
                            passgg = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(9).ToString)
                            n.type.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString)
                            n.ppemail.UseSystemPasswordChar = False
                            n.pppassword.UseSystemPasswordChar = False
                            n.gemail.UseSystemPasswordChar = False
                            n.gpass.UseSystemPasswordChar = False
                            n.password.UseSystemPasswordChar = False
                            n.pname.UseSystemPasswordChar = False
                            n.type.UseSystemPasswordChar = False

                            n.cnum.UseSystemPasswordChar = False
                            n.hname.UseSystemPasswordChar = False
                            n.iseditable = True
                            n.csv.UseSystemPasswordChar = False
                            n.mm.UseSystemPasswordChar = False
                            n.yy.UseSystemPasswordChar = False

                            n.gemail.ReadOnly = False
                            n.gpass.ReadOnly = False
                            n.pname.ReadOnly = False

                            n.password.ReadOnly = False

                            n.pname.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(0).ToString)

                            n.type.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString)

                            n.cnum.Text = "N/A"

                            n.hname.Text = "N/A"

                            n.csv.Text = "N/A"

                            n.mm.Text = "N/A"

                            n.yy.Text = "N/A"

                            n.ppemail.Text = "N/A"

                            n.pppassword.Text = "N/A"

                            n.gemail.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(8).ToString)

                            n.gpass.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(9).ToString)


                            n.upd.Show()
                            n.Show()
                        Else
                            ' Card rows unlock the type and every card field as well. The expiry
                            ' is split the same way as in the fill path, with the same
                            ' ArgumentOutOfRangeException when no backslash is present.
                            cnum = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(2).ToString)
                            csv = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(5).ToString)
                            n.type.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString)
                            hname = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(3).ToString)
                            d = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(4).ToString)
                            mm = d.Substring(0, d.IndexOf("\"))
                            yy = d.Substring(d.IndexOf("\") + 1)
                            n.pname.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(0).ToString)
                            n.type.Text = returnpfill(My.Settings.paymentaf.Rows(selector.selecteditem)(1).ToString)
                            n.cnum.Text = cnum

                            n.hname.Text = hname

                            n.csv.Text = csv

                            n.mm.Text = mm

                            n.yy.Text = yy

                            n.ppemail.Text = "N/A"

                            n.pppassword.Text = "N/A"

                            n.gemail.Text = "N/A"

                            n.gpass.Text = "N/A"

                            n.ppemail.UseSystemPasswordChar = False
                            n.pppassword.UseSystemPasswordChar = False
                            n.gemail.UseSystemPasswordChar = False
                            n.gpass.UseSystemPasswordChar = False
                            n.password.UseSystemPasswordChar = False
                            n.pname.UseSystemPasswordChar = False
                            n.type.UseSystemPasswordChar = False

                            n.cnum.UseSystemPasswordChar = False
                            n.hname.UseSystemPasswordChar = False
                            n.iseditable = True
                            n.csv.UseSystemPasswordChar = False
                            n.mm.UseSystemPasswordChar = False
                            n.yy.UseSystemPasswordChar = False
                            n.password.ReadOnly = False

                            n.pname.ReadOnly = False

                            n.type.ReadOnly = False

                            n.cnum.ReadOnly = False

                            n.hname.ReadOnly = False

                            n.csv.ReadOnly = False

                            n.mm.ReadOnly = False

                            n.yy.ReadOnly = False

                            n.upd.Show()
                            n.Show()
                        End If


                    End If
                ' With no saved rows the user is told, and then the add form opens modally. Once
                ' it closes the method returns without filling anything.
                Case 0
                    MsgBox("You have not introduced any payment information to Weblink's autofill database!" & Chr(13) & Chr(10) & "Please add one now to use in future!", MsgBoxStyle.Exclamation)
                    Dim creditcardinfoinfo As New creditcardinfo
                    creditcardinfoinfo.ShowDialog()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    Private Shared Function hostinzone(host As String, zone As String) As Boolean
        If String.IsNullOrEmpty(host) Then Return False
        Dim h As String = host.ToLowerInvariant().TrimEnd("."c)
        Return h = zone OrElse h.EndsWith("." & zone, StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Accepts google.com and its subdomains, or any name whose last three labels are google, co
    ''' and one more label. For checkout.google.co.uk, n is 4, labels(1) is google and labels(2) is
    ''' co, so it passes. For google.com.au, labels(1) is com, not co, so it fails.
    ''' </summary>
    Private Shared Function isgooglehost(host As String) As Boolean
        If hostinzone(host, "google.com") Then Return True
        ' Keeps ToLowerInvariant from running on Nothing when hostinzone has already returned
        ' False.
        If String.IsNullOrEmpty(host) Then Return False
        Dim labels As String() = host.ToLowerInvariant().TrimEnd("."c).Split("."c)
        Dim n As Integer = labels.Length
        Return n >= 3 AndAlso labels(n - 3) = "google" AndAlso labels(n - 2) = "co"
    End Function

    ''' <summary>
    ''' defzoom is a displayed counter kept beside the control's own zoom. Each call adds 20 to it
    ''' until it reaches 280, so from 100 one call shows ZOOM 120%. ZoomIn is called before the cap
    ''' check, so it runs even when the counter stays at 280.
    ''' </summary>
    Private Sub zoomin()
        WebControl1.ZoomIn()
        If defzoom = 280 Then
        Else
            defzoom = defzoom + 20
        End If

        zoomshow.Text = "ZOOM " & defzoom & "%"
        zoomshow.Show()
    End Sub
    ''' <summary>
    ''' Mirrors zoomin with a floor of -60; from 100 it takes eight calls to reach -60, after which
    ''' the counter stays there while ZoomOut still runs.
    ''' </summary>
    Private Sub zoomout()
        WebControl1.ZoomOut()
        If defzoom = -60 Then
        Else
            defzoom = defzoom - 20
        End If

        zoomshow.Text = "ZOOM " & defzoom & "%"
        zoomshow.Show()
    End Sub
    ''' <summary>
    ''' Sends the current address to stp.start with a second argument of 1, the same form the
    ''' view-source items use.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem10.Click
        stp.start(WebControl1.Source.ToString, 1)
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem11.Click
        printwebpage()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        WebControl1.GoBack()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        WebControl1.GoForward()
    End Sub

    ''' <summary>
    ''' data: and about: sources are not reloaded through Reload. Instead the control navigates to
    ''' whatever urlTextBox holds, which must be an absolute URI or New Uri throws
    ''' UriFormatException. All other sources go through Reload(True).
    ''' </summary>
    Private Sub reload()
        Dim ns As Integer
        If WebControl1.Source.ToString.StartsWith("data:") OrElse WebControl1.Source.ToString.StartsWith("about:") Then
            ns = 0
        Else
            ns = 1
        End If

        Select Case ns
            Case 1
                WebControl1.Reload(True)
            Case 0
                WebControl1.Source = New Uri(urlTextBox.Text)
        End Select
    End Sub
    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        reload()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        WebControl1.Stop()
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem5.Click
        bkmunbkm()
    End Sub

    Private Sub ViewDownloadsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewDownloadsToolStripMenuItem.Click
        ' Setting the tab before Show makes summary appear already on tab 2; the handler below
        ' does the same with tab 0.
        summary.TabControl1.SelectedIndex = 2
        summary.Show()
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem6.Click
        summary.TabControl1.SelectedIndex = 0
        summary.Show()
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem9.Click
        showfind()
    End Sub

    ''' <summary>
    ''' Fetches the page again with a separate WebClient request instead of reading the rendered
    ''' page, so the saved text is what the server returns to that request. The download runs before
    ''' the dialog opens, so a network failure shows its message before any file is chosen. Cancel
    ''' writes nothing, and OK overwrites the chosen file because append is False. The chosen filter
    ''' does not change what is written.
    ''' </summary>
    Private Sub savepageasclick()
        Try
            Dim client As New System.Net.WebClient
            Dim content As String = client.DownloadString(New Uri(WebControl1.Source.AbsoluteUri))
            Dim savedialog As New SaveFileDialog
            savedialog.Filter = "HTML Web Page |*.html|CSS File |*.css|Java Script Source Code|*.js"
            savedialog.Title = "Save Page As"
            If savedialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then

            Else
                My.Computer.FileSystem.WriteAllText(savedialog.FileName, content, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub ToolStripMenuItem7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem7.Click
        savepageasclick()
    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem19.Click
        WebControl1.Cut()
    End Sub

    Private Sub ToolStripMenuItem25_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem25.Click
        ' imagex and imagey are form fields read at click time; the image copied is whatever sits
        ' at those coordinates then.
        WebControl1.CopyImageAt(imagex, imagey)
    End Sub

    Private Sub MailtToemailToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MailtToemailToolStripMenuItem.Click

    End Sub

    Private Sub GmailToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GmailToolStripMenuItem.Click
        ' The address is appended as is to the to parameter of the Gmail compose URL and passed to
        ' stp.start with no second argument.
        stp.start("https://mail.google.com/mail/?view=cm&fs=1&tf=1&source=mailto&to=" & selectedemailaddress)
    End Sub

    Private Sub DesktopClientToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DesktopClientToolStripMenuItem.Click
        Try
            ' Opening a mailto: URI depends on a registered handler. When Process.Start throws,
            ' the user sees a message and an entry is added to My.Settings.logs.
            System.Diagnostics.Process.Start("mailto:" & selectedemailaddress)
        Catch ex As Exception
            MsgBox("There is no email client installed", MsgBoxStyle.Critical)
            My.Settings.logs.Add("No Email Client²²Cannot find a email client.")
        End Try
    End Sub

    Private Sub CopyURLToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CopyURLToolStripMenuItem1.Click
        ' selectedurl must hold text: ToString on Nothing throws NullReferenceException, and
        ' Clipboard.SetText rejects empty text with ArgumentNullException.
        Clipboard.SetText(selectedurl.ToString)
    End Sub

    Private Sub ViewsourceOfToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewsourceOfToolStripMenuItem.Click
        Dim ns As Integer
        If selectedurl.StartsWith("http://") OrElse selectedurl.StartsWith("https://") Then
            ns = 0
        Else
            ns = 1
        End If
        Select Case ns
            Case 1
                stp.start("http://" & selectedurl, 1)
            Case 0
                stp.start(selectedurl, 1)
        End Select

    End Sub

    Private Sub OpenLinkInNewTabToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenLinkInNewTabToolStripMenuItem.Click
        Dim noh As Integer
        ' Same prefixing as for view source, but opened without the second argument.
        If selectedurl.StartsWith("http://") OrElse selectedurl.StartsWith("https://") Then
            noh = 0
        Else
            noh = 1
        End If
        Select Case noh
            Case 1
                stp.start("http://" & selectedurl)
            Case 0
                stp.start(selectedurl)
        End Select
    End Sub
    ''' <summary>
    ''' Copies the selection and then writes Clipboard.GetText to the chosen file, so the file holds
    ''' plain text whatever extension is picked, and the earlier clipboard contents are replaced.
    ''' Cancel shows a message and returns before writing.
    ''' </summary>
    Private Sub saveselectionas()
        Dim savedialog As New SaveFileDialog
        WebControl1.Copy()
        savedialog.InitialDirectory = "Desktop"
        savedialog.Filter = "Rich Text File |*.rtf|Notepad File|*.txt|Word File |*.doc"
        savedialog.DefaultExt = "txt"
        If savedialog.ShowDialog <> Windows.Forms.DialogResult.OK Then
            MsgBox("Export was cancelled by the User itself!", MsgBoxStyle.Information)
            Return
        End If
        My.Computer.FileSystem.WriteAllText(savedialog.FileName, Clipboard.GetText, False)

    End Sub


    Private Sub ToolStripMenuItem13_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem13.Click
        ' selectedemailaddress must be non-empty, since Clipboard.SetText rejects null or empty
        ' text.
        Clipboard.SetText(selectedemailaddress)
    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem17.Click
        WebControl1.Copy()
    End Sub

    Private Sub CopyElementHTMLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyElementHTMLToolStripMenuItem.Click
        WebControl1.CopyHTML()
    End Sub

    Private Sub ToolStripMenuItem21_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem21.Click
        WebControl1.Copy()
    End Sub

    Private Sub ToolStripMenuItem22_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem22.Click
        WebControl1.Paste()
    End Sub

    Private Sub PasteWithStyleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteWithStyleToolStripMenuItem.Click
        WebControl1.PasteAndMatchStyle()
    End Sub

    Private Sub ToolStripMenuItem23_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem23.Click
        WebControl1.Undo()
    End Sub

    Private Sub RedoToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        WebControl1.Redo()
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        WebControl1.SelectAll()
    End Sub

    Private Sub ClearToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Runs before the page menu opens and sets Enabled on its items from the current state. In app
    ''' mode only three items are disabled, and the rest keep whatever state the previous opening
    ''' left. In source view six items are disabled. Otherwise back, forward, reload and stop follow
    ''' CanGoBack, CanGoForward and IsLoading.
    ''' </summary>
    Private Sub normalmenu_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles normalmenu.Opening
        If Isapp = True Then
            ToolStripMenuItem10.Enabled = False
            ToolStripMenuItem12.Enabled = False
            ToolStripMenuItem7.Enabled = False
        Else
            If WebControl1.IsSourceView Then
                ToolStripMenuItem10.Enabled = False
                ToolStripMenuItem11.Enabled = False
                ToolStripMenuItem8.Enabled = False
                ToolStripMenuItem12.Enabled = False
                ToolStripMenuItem7.Enabled = False
                ToolStripMenuItem9.Enabled = False

            Else
                Dim ns As Integer
                ' data: and about: sources keep the navigation items but lose items 7 to 12, which
                ' include save page, print, find and save as app.
                If WebControl1.Source.ToString.StartsWith("data:") OrElse WebControl1.Source.ToString.StartsWith("about:") Then
                    ns = 0
                Else
                    ns = 1
                End If

                Select Case ns
                    Case 1
                        If WebControl1.CanGoBack Then
                            ToolStripMenuItem1.Enabled = True
                        Else
                            ToolStripMenuItem1.Enabled = False

                        End If

                        If WebControl1.CanGoForward Then
                            ToolStripMenuItem2.Enabled = True
                        Else
                            ToolStripMenuItem2.Enabled = False

                        End If

                        ' Reload and stop are kept mutually exclusive: while loading only stop is
                        ' enabled, otherwise only reload.
                        If WebControl1.IsLoading Then
                            ToolStripMenuItem3.Enabled = False
                            ToolStripMenuItem4.Enabled = True
                        Else
                            ToolStripMenuItem3.Enabled = True
                            ToolStripMenuItem4.Enabled = False
                        End If
                        If WebControl1.IsSourceView Then
                            ToolStripMenuItem10.Enabled = False
                            ToolStripMenuItem12.Enabled = False
                        Else
                            ToolStripMenuItem10.Enabled = True
                            ToolStripMenuItem12.Enabled = True
                        End If

                        ToolStripMenuItem9.Enabled = True
                        ToolStripMenuItem7.Enabled = True
                        ToolStripMenuItem8.Enabled = True
                        ToolStripMenuItem11.Enabled = True
                    Case 0
                        ' This inner test always holds when ns is 0, since any source starting
                        ' with data: also starts with data.
                        If WebControl1.Source.ToString.StartsWith("data") Or WebControl1.Source.ToString.StartsWith("about:") Then
                            If WebControl1.CanGoBack Then
                                ToolStripMenuItem1.Enabled = True
                            Else
                                ToolStripMenuItem1.Enabled = False

                            End If

                            If WebControl1.CanGoForward Then
                                ToolStripMenuItem2.Enabled = True
                            Else
                                ToolStripMenuItem2.Enabled = False

                            End If


                            If WebControl1.IsLoading Then
                                ToolStripMenuItem3.Enabled = False
                                ToolStripMenuItem4.Enabled = True
                            Else
                                ToolStripMenuItem3.Enabled = True
                                ToolStripMenuItem4.Enabled = False
                            End If
                            ToolStripMenuItem10.Enabled = False
                            ToolStripMenuItem12.Enabled = False
                            ToolStripMenuItem9.Enabled = False
                            ToolStripMenuItem8.Enabled = False
                            ToolStripMenuItem11.Enabled = False
                            ToolStripMenuItem7.Enabled = False
                        End If

                End Select

            End If


        End If

    End Sub

    ''' <summary>
    ''' Opens saveasapp modally with the page title, the user's desktop folder and the page's
    ''' absolute URI already filled in.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem12.Click

        Dim appdialog As New saveasapp
        appdialog.appname.Text = WebControl1.Title
        appdialog.savepath.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        appdialog.url.Text = WebControl1.Source.AbsoluteUri
        appdialog.ShowDialog()
    End Sub

    Private Sub textlinkmenu_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles textlinkmenu.Opening
        ' View source of the link is unavailable while the page itself is shown as source.
        If WebControl1.IsSourceView Then
            ViewsourceOfToolStripMenuItem.Enabled = False

        Else
            ViewsourceOfToolStripMenuItem.Enabled = True
        End If


    End Sub

    Private Sub editmenu_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles editmenu.Opening

    End Sub

    ''' <summary>
    ''' Clicking the zoom label resets both the control and the counter to 100 and hides the label.
    ''' The text set here is replaced by the next zoomin or zoomout before the label shows again.
    ''' </summary>
    Private Sub zoomshow_Click(sender As System.Object, e As System.EventArgs) Handles zoomshow.Click
        WebControl1.ResetZoom()
        defzoom = 100
        zoomshow.Text = WebControl1.Zoom.ToString & "%"
        zoomshow.Hide()
    End Sub

    Private Sub BindingSource1_CurrentChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub contentmenu_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles contentmenu.Opening
        ' In Visual Basic, comparing a String with <> Nothing treats Nothing as an empty string.
        ' So both Nothing and an empty selectedurl take the Else branch, where the items are
        ' disabled and labelled N/A.
        If selectedurl <> Nothing Then
            OpenlinkToolStripMenuItem.Enabled = True
            ViewSourceOflinkToolStripMenuItem.Enabled = True
            OpenlinkToolStripMenuItem.Text = "Open " & selectedurl
            ViewSourceOflinkToolStripMenuItem.Text = "View source of " & selectedurl
        Else
            ViewSourceOflinkToolStripMenuItem.Enabled = False
            OpenlinkToolStripMenuItem.Enabled = False
            ViewSourceOflinkToolStripMenuItem.Text = "N/A"
            OpenlinkToolStripMenuItem.Text = "N/A"
        End If
        ' On data sources, view source is disabled even when a link is selected, while Open keeps
        ' the state set above.
        If WebControl1.Source.ToString.StartsWith("data") Then
            ViewSourceOflinkToolStripMenuItem.Enabled = False
        End If

    End Sub

    Private Sub ViewSourceOflinkToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewSourceOflinkToolStripMenuItem.Click
        stp.start(selectedurl, 1)
    End Sub
End Class
