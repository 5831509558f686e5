' Shows a certificate-error dialog whose DialogResult tells the caller what to do: Yes means keep
' loading despite the error, Cancel means stop. The link opens a help article in a separate
' newinstance window and leaves the dialog open.
Imports System.Windows.Forms

Public Class securityerror

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Show is called without an owner, so the article window stays open after this dialog
        ' closes.
        Dim articlewindow As New newinstance
        articlewindow.WebControl1.Source = New Uri("http://www.troublefixers.com/security-certificate-error-while-opening-web-sites/")
        articlewindow.Show()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Continuing needs a second confirmation; answering No sets no result and leaves the
        ' dialog open.
        If MessageBox.Show("Are you sure you want to continue loading the website ignoring the certificate error?", "OSPFC Safe Site", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
            Me.Close()
        Else
            'do nothing
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Declining reports Cancel to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

End Class
