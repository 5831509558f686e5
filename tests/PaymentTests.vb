Imports RENRIVO
Imports TELNONEX

<Collection("windows")>
Public Class PaymentTests

    <Fact>
    Public Sub CardNumbersAreCheckedByPrefixLengthAndLuhnDigit()
        Dim valid As New Dictionary(Of CreditCardTypeType, String) From {
            {CreditCardTypeType.Amex, "378282246310005"},
            {CreditCardTypeType.Discover, "6011111111111117"},
            {CreditCardTypeType.MasterCard, "5555 5555 5555 4444"},
            {CreditCardTypeType.Solo, "6767000000000000"},
            {CreditCardTypeType.Visa, "4111-1111-1111-1111"}}
        For Each kv In valid
            Assert.True(CreditCardUtility.IsValidNumber(kv.Value, kv.Key), kv.Key.ToString)
        Next
        ' a changed digit breaks the check digit
        Assert.False(CreditCardUtility.IsValidNumber("4111111111111112", CreditCardTypeType.Visa))
        ' a valid Visa number is not a MasterCard, and a number of the wrong length is refused
        Assert.False(CreditCardUtility.IsValidNumber("4111111111111111", CreditCardTypeType.MasterCard))
        Assert.False(CreditCardUtility.IsValidNumber("41111111111111111", CreditCardTypeType.Visa))
        Assert.False(CreditCardUtility.IsValidNumber("4111x11111111111", CreditCardTypeType.Visa))
    End Sub

    Private Shared Sub AddVisa(passkey As String)
        RENRIVO.My.Settings.paymentaf = Nothing
        Dim f As New creditcardinfo
        f.Show()
        f.ComboBox1.SelectedItem = "Visa Card"
        f.pname.Text = "Everyday card"
        f.cardnumber.Text = "4111111111111111"
        f.holdername.Text = "A Holder"
        f.mm.Text = "05"
        f.yy.Text = "27"
        f.csv.Text = "123"
        f.pass.Text = passkey
        Assert.Equal(1, Dialogs.Answer({"OK"}, Sub() f.Button1.PerformClick()))
    End Sub

    <Fact>
    Public Sub ACardAddedIsStoredEncryptedAndReadsBackInTheSelecter()
        AddVisa("")
        Dim row = RENRIVO.My.Settings.paymentaf.Rows(0)
        Assert.NotEqual("4111111111111111", row(2).ToString)
        Using c As New Crypto
            Assert.Equal("4111111111111111", c.DecryptStringFromBase64String(row(2).ToString, "YRCG", c.gkey(CryptoTests.Paskey)))
            Assert.Equal("05\27", c.DecryptStringFromBase64String(row(4).ToString, "YRCG", c.gkey(CryptoTests.Paskey)))
        End Using

        ' the storage policy link clears the saved profiles only when the user agrees
        Dim again As New creditcardinfo
        again.Show()
        Dialogs.Answer({"No"}, Sub() LocalSite.ClickLink(again.LinkLabel2))
        Assert.Equal(1, RENRIVO.My.Settings.paymentaf.Rows.Count)

        ' editing through copypaymentinfo keeps the table readable and saves a changed card type
        Dim edit As New copypaymentinfo With {.iseditable = True, .itm = 0}
        edit.upd.Show()
        edit.Show()
        edit.type.Text = "Master Card"
        edit.pname.Text = "Renamed card"
        edit.cnum.Text = "5555555555554444" : edit.hname.Text = "A Holder" : edit.mm.Text = "06" : edit.yy.Text = "28" : edit.csv.Text = "321"
        Dialogs.Answer({"OK"}, Sub() edit.upd.PerformClick())

        Dim s As New paymentinfoselecter
        s.Show()
        Assert.Equal("Renamed card", s.DataGridView1.Rows(0).Cells(0).Value)
        Assert.Equal("Master Card", s.DataGridView1.Rows(0).Cells(1).Value)
        ' no passkey: choosing asks nothing and returns the row
        Assert.Equal(0, Dialogs.Answer({}, Sub() s.Button1.PerformClick()))
        Assert.Equal(0, s.selecteditem)
        Assert.Equal(DialogResult.OK, s.DialogResult)
    End Sub

    <Fact>
    Public Sub ASecondProfileAddedInTheSelecterCanBeChosenAndFilled()
        AddVisa("")
        Dim tab = LocalSite.OpenTab(TabPages.ServeHome(), "Page home")
        WhenShown(Of creditcardinfo)(Sub(f)
                                         f.ComboBox1.SelectedItem = "Master Card"
                                         f.pname.Text = "Second card" : f.cardnumber.Text = "5555555555554444" : f.holdername.Text = "B Holder" : f.mm.Text = "07" : f.yy.Text = "29" : f.csv.Text = "456"
                                         f.BeginInvoke(Sub() f.Button1.PerformClick())
                                     End Sub)
        Dim rows As Object() = Nothing
        WhenShown(Of paymentinfoselecter)(Sub(s)
                                              s.Button4.PerformClick()
                                              rows = s.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value).ToArray
                                              s.DataGridView1.CurrentCell = s.DataGridView1.Rows(1).Cells(0)
                                              s.Button1.PerformClick()
                                          End Sub)
        WindowThread.Run(Sub() tab.InsertPaymentInfoToolStripMenuItem.PerformClick())
        Assert.Equal({"Everyday card", "Second card"}, rows)
        Dim shown = Application.OpenForms.OfType(Of copypaymentinfo).Single()
        Assert.Equal({"Second card", "5555555555554444"}, {shown.pname.Text, shown.cnum.Text})
    End Sub

    <Fact>
    Public Sub APaypalProfileWithALowercaseEmailIsSavedAndUpdatedEncrypted()
        RENRIVO.My.Settings.paymentaf = Nothing
        Dim f As New creditcardinfo
        f.Show()
        f.ComboBox1.SelectedItem = "Paypal"
        f.pname.Text = "Wallet" : f.paypalemail.Text = "me@example.org" : f.paypalpassword.Text = "first-secret"
        Dialogs.Answer({"OK"}, Sub() f.Button1.PerformClick())
        Assert.Equal(1, RENRIVO.My.Settings.paymentaf.Rows.Count)

        Dim edit As New copypaymentinfo With {.iseditable = True, .itm = 0}
        edit.upd.Show()
        edit.Show()
        edit.type.Text = "Paypal" : edit.pname.Text = "Wallet" : edit.ppemail.Text = "me@example.org" : edit.pppassword.Text = "new-secret"
        Dialogs.Answer({"OK"}, Sub() edit.upd.PerformClick())
        Using c As New Crypto
            Assert.Equal("new-secret", c.DecryptStringFromBase64String(RENRIVO.My.Settings.paymentaf.Rows(0)(7).ToString, "YRCG", c.gkey(CryptoTests.Paskey)))
        End Using
    End Sub

    <Fact>
    Public Sub AnInvalidCardNumberIsNotSaved()
        RENRIVO.My.Settings.paymentaf = Nothing
        Dim f As New creditcardinfo
        f.Show()
        f.ComboBox1.SelectedItem = "Master Card"
        f.pname.Text = "Bad" : f.cardnumber.Text = "5555555555554445" : f.holdername.Text = "A" : f.mm.Text = "1" : f.yy.Text = "30" : f.csv.Text = "1"
        Dialogs.Answer({"OK"}, Sub() f.Button1.PerformClick())
        Assert.Null(RENRIVO.My.Settings.paymentaf)
    End Sub

    <Fact>
    Public Sub APasskeyProtectedProfileRefusesAWrongPasskey()
        AddVisa("s3cret")
        Dim s As New paymentinfoselecter
        s.Show()
        Dialogs.Answer({"wrong", "OK"}, Sub() s.Button2.PerformClick())
        Assert.Equal(-1, s.selecteditem)
        Assert.NotEqual(DialogResult.Yes, s.DialogResult)
        Dialogs.Answer({"s3cret"}, Sub() s.Button2.PerformClick())
        Assert.Equal(0, s.selecteditem)
        Assert.Equal(DialogResult.Yes, s.DialogResult)
    End Sub
End Class
