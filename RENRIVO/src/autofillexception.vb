Public Class autofillexception

    Private Sub autofillexception_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        For Each h As String In My.Settings.autofillhosts
            If Not ListBox1.Items.Contains(h) Then ListBox1.Items.Add(h)
        Next
    End Sub

    ' The host leaves autofillhosts (every copy of it) and its rows leave My.Settings.af, so the
    ' site is neither filled nor shown as having autofill information again.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing Then Return
        Dim host As String = ListBox1.SelectedItem.ToString
        While My.Settings.autofillhosts.Contains(host)
            My.Settings.autofillhosts.Remove(host)
        End While
        If My.Settings.af IsNot Nothing Then
            For i As Integer = My.Settings.af.Rows.Count - 1 To 0 Step -1
                If My.Settings.af.Rows(i)(0).ToString = host Then My.Settings.af.Rows.RemoveAt(i)
            Next
        End If
        My.Settings.Save()
        ListBox1.Items.Remove(host)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
