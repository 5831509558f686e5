Imports RENRIVO

<Collection("windows")>
Public Class BookmarksTests

    <Fact>
    Public Sub ExportedBookmarksImportBackIntoACleanCollection()
        Dim kept = {"http://localhost/a²²Page A", "http://localhost/b?q=1²²Page B"}
        RENRIVO.My.Settings.bkmcollection.Clear()
        RENRIVO.My.Settings.bkmcollection.AddRange(kept)
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".yrcbkm")

        Dim ex As New expbkm
        ex.Show()
        ex.TextBox1.Text = file
        Dialogs.Answer({"OK"}, Sub() ex.Button3.PerformClick())
        Assert.Equal(kept.Length, IO.File.ReadAllLines(file).Length)
        Assert.DoesNotContain("localhost", IO.File.ReadAllText(file))

        RENRIVO.My.Settings.bkmcollection.Clear()
        RENRIVO.My.Settings.bkmcollection.Add(kept(0))
        Dim imp As New impbkm
        imp.Show()
        imp.TextBox1.Text = file
        imp.readbkm()
        Assert.Equal("Page B", imp.DataGridView1.Rows(1).Cells(1).Value)
        ' confirm the import, then the completion notice; the bookmark already kept is not doubled
        Dialogs.Answer({"Yes", "OK"}, Sub() imp.Button3.PerformClick())
        Assert.Equal(kept, RENRIVO.My.Settings.bkmcollection.Cast(Of String)().ToArray())
        IO.File.Delete(file)
    End Sub
End Class
