Public Class addnote

    ' Save keeps the note as "title²²text" in My.Settings.notes, the form summary and
    ' notespreview split. Opened from the summary to show a note, the fields are read-only and
    ' the button only closes.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If titleTextBox.ReadOnly Then
            Me.Close()
            Return
        End If
        If RichTextBox1.Text.Trim = "" Then
            MsgBox("Please write something to keep in the note!", MsgBoxStyle.Exclamation)
            Return
        End If
        My.Settings.notes.Add(titleTextBox.Text & "²²" & RichTextBox1.Text)
        My.Settings.Save()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub clear_Click(sender As Object, e As EventArgs) Handles clear.Click
        RichTextBox1.Clear()
    End Sub
End Class
