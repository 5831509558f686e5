Imports System.Text.RegularExpressions

''' <summary>
''' Collects one payment profile (a card, a PayPal login or a Google Checkout login), checks the
''' fields for the chosen type and appends it as a row to the DataTable held in
''' My.Settings.paymentaf. ComboBox1 drives the form: its text decides which panel is enabled and
''' which fields are encrypted and stored, while its SelectedIndex decides which rule validates
''' applies. Button1_Click runs validates first, then hashes the optional profile password, encrypts
''' the chosen fields with _crypto and paskey, adds the row and saves settings. LinkLabel2 drops the
''' whole stored table.
''' </summary>
Public Class creditcardinfo
    ''' <summary>
    ''' Key material for every encryption in Button1_Click. It is never used directly but is passed
    ''' through _crypto.gkey on each call, so rows saved before any change to it were encrypted
    ''' under a key derived from the old value.
    ''' </summary>
    Dim paskey As String = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY="
    ''' <summary>
    ''' One Crypto instance shared by all EncryptStringToBase64String and gkey calls of this form.
    ''' </summary>
    Dim _crypto As New TELNONEX.Crypto
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The result is set before closing so that a caller which opened the form with ShowDialog
        ' receives OK.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Button2 is the handled cancel path: the dialog result is Cancel and nothing is saved.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' With no selection nothing changes, and the panels keep their current enabled state.
        If Not ComboBox1.SelectedItem = Nothing Then
            ' Exactly one panel ends up enabled. The match is on display text, so these strings
            ' must equal the combo items exactly, and every other item counts as a card type.
            If ComboBox1.Text = "Paypal" Then
                paypalpanel.Enabled = True
                gglpanel.Enabled = False
                cardpanel.Enabled = False
            ElseIf ComboBox1.Text = "Google Checkout" Then
                gglpanel.Enabled = True
                cardpanel.Enabled = False
                paypalpanel.Enabled = False
            Else
                cardpanel.Enabled = True
                paypalpanel.Enabled = False
                gglpanel.Enabled = False
            End If
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens a fixed help page about the card security code through stp.start. Nothing on the
        ' form changes.
        stp.start("http://en.wikipedia.org/wiki/Card_security_code")
    End Sub

    ''' <summary>
    ''' Returns True only when the profile name is filled and the fields of the chosen type pass.
    ''' The index mapping used here is 0 Amex, 1 Discover, 2 Google Checkout, 3 MasterCard, 4
    ''' Paypal, 5 Solo, 6 Visa, so reordering ComboBox1's items changes which rule applies. An index
    ''' outside 0 to 6, including -1 for no selection, matches no Case and falls through to the
    ''' default False.
    ''' </summary>
    Private Function validates() As Boolean
        ' The profile name is required for every type. The optional profile password in pass is
        ' not checked here.
        If pname.Text = "" Then
            Return False
            Exit Function
        Else

            Select Case ComboBox1.SelectedIndex
                Case (0)
                    ' All card cases share one chain. The number must pass
                    ' CreditCardUtility.IsValidNumber for that type, and then holder name, both
                    ' expiry boxes and the security code must be non-empty. Only presence is
                    ' checked for those four, not their format or whether the date has passed.
                    If CreditCardUtility.IsValidNumber(cardnumber.Text, CreditCardTypeType.Amex) Then
                        If holdername.Text <> "" Then
                            If mm.Text <> "" AndAlso yy.Text <> "" Then
                                If csv.Text <> "" Then
                                    Return True
                                    Exit Function
                                Else
                                    Return False
                                    Exit Function
                                End If
                            Else
                                Return False
                                Exit Function
                            End If
                        Else
                            Return False
                            Exit Function
                        End If
                    Else
                        Return False
                        Exit Function
                    End If
                Case (1)
                    If CreditCardUtility.IsValidNumber(cardnumber.Text, CreditCardTypeType.Discover) Then
                        If holdername.Text <> "" Then
                            If mm.Text <> "" AndAlso yy.Text <> "" Then
                                If csv.Text <> "" Then
                                    Return True
                                    Exit Function
                                Else
                                    Return False
                                    Exit Function
                                End If
                            Else
                                Return False
                                Exit Function
                            End If
                        Else
                            Return False
                            Exit Function
                        End If
                    Else
                        Return False
                        Exit Function
                    End If
                Case (3)
                    If CreditCardUtility.IsValidNumber(cardnumber.Text, CreditCardTypeType.MasterCard) Then
                        If holdername.Text <> "" Then
                            If mm.Text <> "" AndAlso yy.Text <> "" Then
                                If csv.Text <> "" Then
                                    Return True
                                    Exit Function
                                Else
                                    Return False
                                    Exit Function
                                End If
                            Else
                                Return False
                                Exit Function
                            End If
                        Else
                            Return False
                            Exit Function
                        End If
                    Else
                        Return False
                        Exit Function
                    End If
                Case (4)
                    ' The wallet cases need both email and password non-empty and the email to
                    ' pass EmailAddressChecker.
                    If paypalemail.Text <> "" Then
                        If paypalpassword.Text <> "" Then
                            If EmailAddressChecker(paypalemail.Text) Then
                                Return True
                                Exit Function
                            Else
                                Return False
                                Exit Function
                            End If
                        Else
                            Return False
                            Exit Function
                        End If
                    Else
                        Return False
                        Exit Function
                    End If
                Case (2)
                    If gglemail.Text <> "" Then
                        If gglpassword.Text <> "" Then
                            If EmailAddressChecker(gglemail.Text) Then
                                Return True
                                Exit Function
                            Else
                                Return False
                                Exit Function
                            End If
                        Else
                            Return False
                            Exit Function
                        End If
                    Else
                        Return False
                        Exit Function
                    End If
                Case (5)
                    If CreditCardUtility.IsValidNumber(cardnumber.Text, CreditCardTypeType.Solo) Then
                        If holdername.Text <> "" Then
                            If mm.Text <> "" AndAlso yy.Text <> "" Then
                                If csv.Text <> "" Then
                                    Return True
                                    Exit Function
                                Else
                                    Return False
                                    Exit Function
                                End If
                            Else
                                Return False
                                Exit Function
                            End If
                        Else
                            Return False
                            Exit Function
                        End If
                    Else
                        Return False
                        Exit Function
                    End If
                Case (6)
                    If CreditCardUtility.IsValidNumber(cardnumber.Text, CreditCardTypeType.Visa) Then
                        If holdername.Text <> "" Then
                            If mm.Text <> "" AndAlso yy.Text <> "" Then
                                If csv.Text <> "" Then
                                    Return True
                                    Exit Function
                                Else
                                    Return False
                                    Exit Function
                                End If
                            Else
                                Return False
                                Exit Function
                            End If
                        Else
                            Return False
                            Exit Function
                        End If
                    Else
                        Return False
                        Exit Function
                    End If
            End Select
        End If
    End Function

    Public Function EmailAddressChecker(ByVal emailAddress As String) As Boolean
        ' Before the @ come one or more letters, digits or ._%+- characters. After it comes a
        ' domain of letters, digits, dots or hyphens, ending in a dot and 2 to 4 letters.
        ' IgnoreCase lets lower case match the A-Z classes. The anchors force the whole string to
        ' match, so a trailing space fails, and so does an ending of 5 or more letters such as
        ' .museum.
        Dim pattern As String = "^[A-Z0-9._%+-]+@[A-Z0-9.-]+\.[A-Z]{2,4}$"
        If Regex.IsMatch(emailAddress, pattern, RegexOptions.IgnoreCase) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Nothing is read, encrypted or saved unless validation passes.
        If Not validates() Then
            MsgBox("Please fill in every field of the chosen type with valid information!", MsgBoxStyle.Exclamation)
            Return
        End If
        ' The profile password is optional. When it is empty, passmd5 stays Nothing and that goes
        ' into the Profilepass column. When it is set, only its MD5 from CreditCardUtility is
        ' stored, never the text itself.
        Dim passmd5 As String = Nothing
        If pass.Text <> "" Then
            passmd5 = CreditCardUtility.MD5(pass.Text)
        End If
        ' Every field is copied even for types not chosen. Only the fields of the chosen type are
        ' encrypted below and written into the row.
        Dim pname1 As String = pname.Text
        Dim holdername1 As String = holdername.Text
        Dim cardtype1 As String = ComboBox1.Text
        Dim cardnumber1 As String = cardnumber.Text
        ' Month and year are joined with a literal backslash: mm 04 and yy 27 give 04\27. VB
        ' string literals have no escapes, so this is a single character.
        Dim expiry1 As String = mm.Text & "\" & yy.Text
        Dim csv1 As String = csv.Text
        Dim paypalemail1 As String = paypalemail.Text
        Dim paypalpassword1 As String = paypalpassword.Text
        Dim gglemail1 As String = gglemail.Text
        Dim gglpassword1 As String = gglpassword.Text
        ' This uses the same text test as the panel switch. Name and type are encrypted for every
        ' type, then only the fields belonging to that type. Each call derives the key again with
        ' _crypto.gkey(paskey).
        If ComboBox1.Text = "Paypal" Then
            pname1 = _crypto.EncryptStringToBase64String(pname1, _crypto.gkey(paskey))
            cardtype1 = _crypto.EncryptStringToBase64String(cardtype1, _crypto.gkey(paskey))
            paypalemail1 = _crypto.EncryptStringToBase64String(paypalemail1, _crypto.gkey(paskey))
            paypalpassword1 = _crypto.EncryptStringToBase64String(paypalpassword1, _crypto.gkey(paskey))
        ElseIf ComboBox1.Text = "Google Checkout" Then
            pname1 = _crypto.EncryptStringToBase64String(pname1, _crypto.gkey(paskey))
            gglemail1 = _crypto.EncryptStringToBase64String(gglemail1, _crypto.gkey(paskey))
            cardtype1 = _crypto.EncryptStringToBase64String(cardtype1, _crypto.gkey(paskey))
            gglpassword1 = _crypto.EncryptStringToBase64String(gglpassword1, _crypto.gkey(paskey))
        Else
            pname1 = _crypto.EncryptStringToBase64String(pname1, _crypto.gkey(paskey))
            cardtype1 = _crypto.EncryptStringToBase64String(cardtype1, _crypto.gkey(paskey))
            cardnumber1 = _crypto.EncryptStringToBase64String(cardnumber1, _crypto.gkey(paskey))
            expiry1 = _crypto.EncryptStringToBase64String(expiry1, _crypto.gkey(paskey))
            holdername1 = _crypto.EncryptStringToBase64String(holdername1, _crypto.gkey(paskey))
            csv1 = _crypto.EncryptStringToBase64String(csv1, _crypto.gkey(paskey))
        End If

        ' On first use the table is created with eleven string columns. Rows.Add fills values by
        ' position, so every Rows.Add argument list must stay in this column order.
        If My.Settings.paymentaf Is Nothing Then
            My.Settings.paymentaf = New DataTable
            My.Settings.paymentaf.TableName = "CardPayment"
            My.Settings.paymentaf.Columns.Add("Profile", GetType(System.String))
            My.Settings.paymentaf.Columns.Add("Card Type", GetType(System.String))
            My.Settings.paymentaf.Columns.Add("Card Number", GetType(System.String))
            My.Settings.paymentaf.Columns.Add("Card Holder Name", GetType(System.String))
            My.Settings.paymentaf.Columns.Add("Card Expiry Date", GetType(System.String))
            My.Settings.paymentaf.Columns.Add("CSC", GetType(System.String))
            My.Settings.paymentaf.Columns.Add("Paypalemail", GetType(System.String))
            My.Settings.paymentaf.Columns.Add("Paypalpassword", GetType(System.String))
            My.Settings.paymentaf.Columns.Add("Googleemail", GetType(System.String))
            My.Settings.paymentaf.Columns.Add("Googlepass", GetType(System.String))
            My.Settings.paymentaf.Columns.Add("Profilepass", GetType(System.String))
            If ComboBox1.Text = "Paypal" Then
                ' Columns that the chosen type does not use are stored as empty strings, not
                ' encrypted values.
                My.Settings.paymentaf.Rows.Add(pname1, cardtype1, "", "", "", "", paypalemail1, paypalpassword1, "", "", passmd5)
            ElseIf ComboBox1.Text = "Google Checkout" Then
                My.Settings.paymentaf.Rows.Add(pname1, cardtype1, "", "", "", "", "", "", gglemail1, gglpassword1, passmd5)
            Else
                My.Settings.paymentaf.Rows.Add(pname1, cardtype1, cardnumber1, holdername1, expiry1, csv1, "", "", "", "", passmd5)
            End If
            ' Save persists the new table so the profile is kept in user settings; the user is
            ' then told and the form closes.
            My.Settings.Save()
            MsgBox("The information was successfully added to the payment database, you can now use it!", MsgBoxStyle.Information)
            Me.Close()
        Else
            ' With a table already present, the row is appended with the same layout, so earlier
            ' profiles remain. A profile name already in the table is not checked for, so the same
            ' name can be added twice.
            If ComboBox1.Text = "Paypal" Then
                My.Settings.paymentaf.Rows.Add(pname1, cardtype1, "", "", "", "", paypalemail1, paypalpassword1, "", "", passmd5)
            ElseIf ComboBox1.Text = "Google Checkout" Then
                My.Settings.paymentaf.Rows.Add(pname1, cardtype1, "", "", "", "", "", "", gglemail1, gglpassword1, passmd5)
            Else
                My.Settings.paymentaf.Rows.Add(pname1, cardtype1, cardnumber1, holdername1, expiry1, csv1, "", "", "", "", passmd5)
            End If
            My.Settings.Save()
            MsgBox("The information was successfully added to the payment database, you can now use it!", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

    Private Sub paypalpanel_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles paypalpanel.Paint

    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Yes drops the whole table, not a single profile. The next save through Button1 rebuilds
        ' the columns, because paymentaf is Nothing again.
        If MessageBox.Show("Are you sure you want to clear all saved payment info?", "DORRODEX Weblink", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            My.Settings.paymentaf = Nothing
            My.Settings.Save()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Checking the box enables pass with masked input. Only the Checked state is handled, so
        ' unchecking leaves pass enabled and masked.
        If CheckBox1.CheckState = CheckState.Checked Then
            pass.UseSystemPasswordChar = True
            pass.Enabled = True
        End If
    End Sub

End Class
