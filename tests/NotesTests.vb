Imports RENRIVO

<Collection("windows")>
Public Class NotesTests

    <Fact>
    Public Sub ASelectionBecomesANoteInTheSummaryNotesList()
        RENRIVO.My.Settings.notes.Clear()
        Dim n As New addnote
        n.Show()
        n.titleTextBox.Text = "Page title"
        n.RichTextBox1.Text = "the selected text"
        n.Button1.PerformClick()
        Assert.Equal({"Page title²²the selected text"}, RENRIVO.My.Settings.notes.Cast(Of String)().ToArray())

        Dim s As New summary
        s.Show()
        Dim until = DateTime.Now.AddSeconds(20)
        While s.DataGridView4.Rows.Count = 0 AndAlso DateTime.Now < until
            Application.DoEvents()
        End While
        Assert.Equal("Page title", s.DataGridView4.Rows(0).Cells(0).Value)
        Assert.Equal("the selected text", s.DataGridView4.Rows(0).Cells(1).Value)
        s.Close()
    End Sub

    <Fact>
    Public Sub ANoteOpenedFromTheSummaryOnlyClosesAndAddsNothing()
        RENRIVO.My.Settings.notes.Clear()
        Dim n As New addnote
        n.Show()
        n.titleTextBox.ReadOnly = True
        n.RichTextBox1.ReadOnly = True
        n.titleTextBox.Text = "Page title"
        n.RichTextBox1.Text = "kept text"
        n.Button1.PerformClick()
        Assert.Empty(RENRIVO.My.Settings.notes)
        Assert.True(n.IsDisposed)
    End Sub
End Class
