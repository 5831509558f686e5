''' <summary>
''' Shows details for the page named in the host field and opens two child windows on demand. The
''' cookie link turns each item of cookiesinfo into a name/value row, and the autofill link lists
''' saved logins whose first column equals the host text, with masked passwords. The button closes
''' the dialog with an OK result.
''' </summary>
Public Class pageinfo

    ''' <summary>
    ''' The caller must fill this with cookie strings before the cookie link is used.
    ''' </summary>
    Friend cookiesinfo As Object = Nothing
    Dim paskey As String = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY="
    Dim _crypto As New TELNONEX.Crypto()
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim cookiewindow As New showcookie
        For Each cookie In cookiesinfo
            ' Splits at the first "=", name before and value after. A cookie without "=" is a
            ' name with an empty value.
            Dim parts As String() = cookie.ToString.Split(New Char() {"="c}, 2)
            cookiewindow.DataGridView1.Rows.Add(parts(0), If(parts.Length > 1, parts(1), ""))
        Next
        cookiewindow.ShowDialog()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim infowindow As New autofillinformation
        ' Every row is checked, so several saved logins for one host each add their own row.
        For i = 0 To My.Settings.af.Rows.Count - 1
            If My.Settings.af.Rows(i)(0).ToString = Me.host.Text Then
                Dim username As String = My.Settings.af.Rows(i)(1)
                ' The third column holds Base64 ciphertext, decrypted with "YRCG" and the key that
                ' gkey derives from paskey.
                Dim password As String = _crypto.DecryptStringFromBase64String(My.Settings.af.Rows(i)(2).ToString, "YRCG", _crypto.gkey(paskey))
                Dim maskedpass As String = Nothing
                ' Decrypted only for its length: six characters show as "******". An empty
                ' password leaves the cell Nothing.
                For j = 0 To password.Length - 1
                    maskedpass &= "*"
                Next
                infowindow.DataGridView1.Rows.Add(username, maskedpass)
            End If
        Next
        infowindow.ShowDialog()
    End Sub
End Class
