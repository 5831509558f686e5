Public Class paymentinfoselecter
    Dim paskey As String = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY="
    Dim _crypto As New TELNONEX.Crypto()
    ' Row of My.Settings.paymentaf the user chose; the grid keeps the table's order.
    Friend selecteditem As Integer = -1

    Private Sub paymentinfoselecter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataGridView1.Rows.Clear()
        If My.Settings.paymentaf Is Nothing Then Return
        For Each r As DataRow In My.Settings.paymentaf.Rows
            DataGridView1.Rows.Add(_crypto.DecryptStringFromBase64String(r(0).ToString, "YRCG", _crypto.gkey(paskey)), _crypto.DecryptStringFromBase64String(r(1).ToString, "YRCG", _crypto.gkey(paskey)))
        Next
    End Sub

    ' A profile saved with a passkey keeps its MD5 in column 10; an empty cell means none.
    Friend Function passkeyok(ByVal row As Integer, ByVal key As String) As Boolean
        Dim stored As String = My.Settings.paymentaf.Rows(row)(10).ToString
        If stored = "" Then Return True
        Return CreditCardUtility.MD5(key) = stored
    End Function

    Private Sub choose(ByVal result As DialogResult)
        If DataGridView1.CurrentRow Is Nothing Then
            MsgBox("Please select a payment profile!", MsgBoxStyle.Exclamation)
            Return
        End If
        Dim row As Integer = DataGridView1.CurrentRow.Index
        If My.Settings.paymentaf.Rows(row)(10).ToString <> "" Then
            Dim key As String = InputBox("This payment profile is protected with a passkey, please enter it:", "Payment Profile Security")
            If Not passkeyok(row, key) Then
                MsgBox("You have provided a wrong passkey!", MsgBoxStyle.Exclamation)
                Return
            End If
        End If
        selecteditem = row
        Me.DialogResult = result
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        choose(DialogResult.OK)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        choose(DialogResult.Yes)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim creditcardinfoinfo As New creditcardinfo
        creditcardinfoinfo.ShowDialog()
        paymentinfoselecter_Load(Me, EventArgs.Empty)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then choose(DialogResult.OK)
    End Sub
End Class
