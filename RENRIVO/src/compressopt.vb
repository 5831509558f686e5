Public Class compressopt
    Private Sub compressopt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RadioButton1.Checked = (My.Settings.compressmode = 0)
        RadioButton2.Checked = (My.Settings.compressmode = 1)
        RadioButton3.Checked = (My.Settings.compressmode = 2)
    End Sub

    ''' <summary>0 is off, 1 shrinks scripts (compressjs), 2 images (compressimg).</summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If RadioButton2.Checked Then
            My.Settings.compressmode = 1
        ElseIf RadioButton3.Checked Then
            My.Settings.compressmode = 2
        Else
            My.Settings.compressmode = 0
        End If
        My.Settings.Save()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
