''' <summary>
''' Clicking a cell's content in the notes grid puts that row's first column in the title box and
''' its second column in the body box; Label1 closes the form.
''' </summary>
Public Class notespreview

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Header clicks report row index -1, so they are ignored.
        If e.RowIndex < 0 Then Return
        notetitle.Text = DataGridView1.Rows(e.RowIndex).Cells(0).Value.ToString
        notebody.Text = DataGridView1.Rows(e.RowIndex).Cells(1).Value.ToString
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged

    End Sub
End Class
