''' <summary>
''' Displays one stored payment profile, row itm of My.Settings.paymentaf, and either lets the user
''' copy its fields or lets them edit and save them. The caller sets itm and iseditable before the
''' form loads, because Load reads iseditable once to pick the mode. In copy mode, Ctrl+C in any box
''' puts that box's whole text on the clipboard, and the autoclear timer fills the progress bar
''' until it clears the clipboard. In edit mode, upd writes the boxes back into the same row,
''' encrypting each value with enc and hashing the profile password, then saves the settings.
''' </summary>
Public Class copypaymentinfo
    ''' <summary>
    ''' Row index into My.Settings.paymentaf that upd overwrites; it must name an existing row when
    ''' upd runs, and the default 0 points at the first row.
    ''' </summary>
    Friend itm As Integer = 0
    ''' <summary>
    ''' Read only in the Load handler, so changing it after the form has loaded does not switch the
    ''' mode.
    ''' </summary>
    Friend iseditable As Boolean = False
    ''' <summary>
    ''' Passed through _crypto.gkey on every enc call to get the encryption key.
    ''' </summary>
    Dim paskey As String = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY="
    Dim _crypto As New TELNONEX.Crypto
    ' The table keeps every value encrypted, as creditcardinfo writes it and the tab decrypts it.
    Private Function enc(ByVal s As String) As String
        If s = "" Then Return ""
        Return _crypto.EncryptStringToBase64String(s, _crypto.gkey(paskey))
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Setting DialogResult before Close lets a ShowDialog caller read which button ended the
        ' dialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub autoclear_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoclear.Tick
        ' The check runs before the increment, so the bar climbs 0, 2, 4 … 100 over 50 ticks and
        ' the clipboard is cleared on the 51st tick, which also stops the timer and resets the bar
        ' for the next opening.
        If ProgressBar1.Value = 100 Then
            My.Computer.Clipboard.Clear()
            autoclear.Enabled = False
            ProgressBar1.Value = 0
            Return
        End If
        ProgressBar1.Value = ProgressBar1.Value + 2
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clears the clipboard before closing so a copied value does not outlive the form, even if
        ' the countdown has not finished.
        My.Computer.Clipboard.Clear()
        Me.Close()
    End Sub

    Private Sub copypaymentinfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Edit mode hides the countdown and never starts it, so nothing copied here is cleared
        ' automatically.
        If iseditable Then
            autoclear.Enabled = False
            ProgressBar1.Hide()
            Label1.Text = vbCrLf & "Please check and update the information below, don't forget to enter your profile password cause if you do it will be erased."
        Else
            ' The countdown starts when the form loads, not on the first copy, and copying again
            ' does not restart it.
            autoclear.Enabled = True
            ProgressBar1.Show()

            Label1.Text = vbCrLf & "To make your experience even safe, we have encrypted the info." & vbNewLine & "Just copy and paste the information here to the webpage asking for." & vbNewLine & vbNewLine & "As soon as progressbar completes, the clipboard will be automatically cleared for your safety!"
        End If

    End Sub


    Private Sub pname_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles pname.KeyDown
        ' e.Control and the key test are both evaluated with a non-short-circuit And, which is
        ' harmless here because both are plain Booleans; every KeyDown handler below follows the
        ' same pattern for its own box.
        If e.Control And (e.KeyCode = Keys.C) Then
            ' Suppressing the key stops the text box's own copy, so the box's entire Text goes to
            ' the clipboard rather than just the selection.
            e.SuppressKeyPress = True
            Clipboard.SetText(pname.Text)
            Exit Sub
        End If
    End Sub

    Private Sub pname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pname.TextChanged

    End Sub

    Private Sub type_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles type.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(type.Text)
            Exit Sub
        End If
    End Sub

    Private Sub type_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles type.TextChanged

    End Sub

    Private Sub cnum_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cnum.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(cnum.Text)
            Exit Sub
        End If
    End Sub

    Private Sub cnum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnum.TextChanged

    End Sub

    Private Sub hname_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles hname.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(hname.Text)
            Exit Sub
        End If
    End Sub

    Private Sub hname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hname.TextChanged

    End Sub

    Private Sub mm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mm.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(mm.Text)
            Exit Sub
        End If
    End Sub

    Private Sub mm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mm.TextChanged

    End Sub

    Private Sub yy_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles yy.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(yy.Text)
            Exit Sub
        End If
    End Sub

    Private Sub yy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yy.TextChanged

    End Sub

    Private Sub csv_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles csv.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(csv.Text)
            Exit Sub
        End If
    End Sub

    Private Sub csv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csv.TextChanged

    End Sub

    Private Sub ppemail_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ppemail.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(ppemail.Text)
            Exit Sub
        End If
    End Sub

    Private Sub ppemail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ppemail.TextChanged

    End Sub

    ''' <summary>
    ''' Copies the stored payment-service password in plain text, the same as the other boxes.
    ''' </summary>
    Private Sub pppassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles pppassword.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(pppassword.Text)
            Exit Sub
        End If
    End Sub

    Private Sub pppassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pppassword.TextChanged

    End Sub

    Private Sub gemail_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gemail.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(gemail.Text)
            Exit Sub
        End If
    End Sub

    Private Sub gemail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gemail.TextChanged

    End Sub

    Private Sub gpass_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gpass.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(gpass.Text)
            Exit Sub
        End If
    End Sub

    Private Sub gpass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gpass.TextChanged

    End Sub

    Private Sub password_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles password.KeyDown
        If e.Control And (e.KeyCode = Keys.C) Then
            e.SuppressKeyPress = True
            Clipboard.SetText(password.Text)
            Exit Sub
        End If
    End Sub

    Private Sub password_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles password.TextChanged

    End Sub

    ''' <summary>
    ''' type.Text picks the branch by exact match; any other value, including an empty one, is
    ''' treated as a card. Each branch rewrites only its own columns plus columns 0 and 10, and
    ''' leaves the rest of the row as it was.
    ''' </summary>
    Private Sub upd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upd.Click

        If type.Text = "Paypal" Then
            My.Settings.paymentaf.Rows(itm).Item(0) = enc(pname.Text)
            ' Column 10 holds an MD5 hash rather than enc output; a blank password box stores "",
            ' which is why the edit-mode label tells the user to re-enter it.
            My.Settings.paymentaf.Rows(itm).Item(10) = If(password.Text = "", "", CreditCardUtility.MD5(password.Text))
            My.Settings.paymentaf.Rows(itm).Item(6) = enc(ppemail.Text)
            My.Settings.paymentaf.Rows(itm).Item(7) = enc(pppassword.Text)
            ' The row is changed in place, and Save persists the whole settings table, including
            ' any other rows changed elsewhere in memory.
            My.Settings.Save()
            MsgBox("The profile has been updated!", vbInformation)
        ElseIf type.Text = "Google Checkout" Then
            My.Settings.paymentaf.Rows(itm).Item(0) = enc(pname.Text)
            My.Settings.paymentaf.Rows(itm).Item(10) = If(password.Text = "", "", CreditCardUtility.MD5(password.Text))
            My.Settings.paymentaf.Rows(itm).Item(8) = enc(gemail.Text)
            My.Settings.paymentaf.Rows(itm).Item(9) = enc(gpass.Text)
            My.Settings.Save()
            MsgBox("The profile has been updated!", vbInformation)
        Else

            My.Settings.paymentaf.Rows(itm).Item(0) = enc(pname.Text)
            My.Settings.paymentaf.Rows(itm).Item(10) = If(password.Text = "", "", CreditCardUtility.MD5(password.Text))
            ' The card type is stored only in this branch, so column 1 is never rewritten by the
            ' Paypal or Google Checkout branches.
            My.Settings.paymentaf.Rows(itm).Item(1) = enc(type.Text)
            My.Settings.paymentaf.Rows(itm).Item(2) = enc(cnum.Text)
            My.Settings.paymentaf.Rows(itm).Item(3) = enc(hname.Text)
            ' Month and year are joined with a backslash before encrypting, so "07" and "29" are
            ' stored as the encryption of "07\29"; reading the expiry back means splitting on that
            ' character.
            My.Settings.paymentaf.Rows(itm).Item(4) = enc(mm.Text & "\" & yy.Text)
            My.Settings.paymentaf.Rows(itm).Item(5) = enc(csv.Text)
            My.Settings.Save()
            MsgBox("The profile has been updated!", vbInformation)
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
