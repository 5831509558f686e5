' Saves My.Settings to storage each time this form begins closing, including closes that are later
' cancelled.
Partial Public Class settings
    Inherits System.Windows.Forms.Form

    Private Sub settings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Save()
    End Sub

End Class
