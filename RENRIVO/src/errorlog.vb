Public Class errorlog
    ''' <summary>
    ''' Rows from My.Settings.logs are tagged so that each showing lists the log afresh, while the
    ''' rows the unhandled-exception handler adds at run time stay.
    ''' </summary>
    Private Sub errorlog_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible = False Then Return
        For i = DataGridView1.Rows.Count - 1 To 0 Step -1
            If DataGridView1.Rows(i).Tag IsNot Nothing Then DataGridView1.Rows.RemoveAt(i)
        Next
        For i = 0 To My.Settings.logs.Count - 1
            ' Entries are written as "type²²message".
            Dim parts() As String = Split(My.Settings.logs(i), "²²", 2)
            DataGridView1.Rows.Insert(i, parts(0), If(parts.Length > 1, parts(1), ""))
            DataGridView1.Rows(i).Tag = "log"
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Settings.logs.Clear()
        My.Settings.Save()
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
