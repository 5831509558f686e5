Public Class updatenotif
    ''' <summary>The address of the update, filled by stp before ShowDialog.</summary>
    Friend link As String = Nothing

    Private Sub updatenotif_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = link
    End Sub

    ''' <summary>
    ''' OK only answers the dialog; stp opens the update's address in a tab when it gets OK.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
