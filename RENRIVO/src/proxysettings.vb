Public Class proxysettings
    ''' <summary>The caller reads TextBox1 (host) and NumericUpDown1 (port) when this answers OK.</summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If TextBox1.Text.Trim = "" Then
            MsgBox("Please provide the proxy host!", MsgBoxStyle.Critical)
            Return
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
