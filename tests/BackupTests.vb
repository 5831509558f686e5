Imports RENRIVO

<Collection("windows")>
Public Class BackupTests
    Private ReadOnly s As RENRIVO.My.MySettings = RENRIVO.My.Settings
    Private Const Bookmark As String = "http://localhost/a²²Page A"
    Private Const Visit As String = "Page H²²http://localhost/h²²1-1-2030"

    ' Backs up the bookmarks and the history file with the given passkey, then empties both.
    Private Function BackUp(passkey As String) As String
        s.bkmcollection.Clear()
        s.bkmcollection.Add(Bookmark)
        Dim data = RENRIVO.My.MyProject.Forms.stp.WebSessionProvider1.DataPath
        IO.Directory.CreateDirectory(data)
        IO.File.WriteAllText(data & "\appdata.YHIST", "<?xml version=""1.0""?><User_History_Backup><URL>" & Visit & "</URL></User_History_Backup>")
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".yrcbck")
        Dim saver As New backupmanagersaver
        saver.Show()
        saver.CheckBox1.Checked = True
        saver.CheckBox2.Checked = True
        saver.userpass = passkey
        saver.doworkbeforeupdate(file)
        s.bkmcollection.Clear()
        s.historycollection.Clear()
        IO.File.WriteAllText(data & "\appdata.YHIST", "<User_History_Backup/>")
        Return file
    End Function

    ' Opens the backup and presses Restore, answering the boxes with the replies given.
    Private Function Restore(file As String, replies As String()) As backupmanageropener
        Dim opener As New backupmanageropener
        opener.Show()
        opener.TextBox1.Text = file
        opener.checkbackup()
        opener.CheckBox1.Checked = True
        opener.CheckBox2.Checked = True
        opener.Timer1.Interval = 1
        Dialogs.Answer(replies, Sub()
                                    opener.Button2.PerformClick()
                                    Dim until = DateTime.Now.AddSeconds(20)
                                    While opener.Timer1.Enabled AndAlso DateTime.Now < until
                                        Application.DoEvents()
                                    End While
                                End Sub)
        Return opener
    End Function

    <Fact>
    Public Sub BackupThenRestoreBringsBookmarksAndHistoryBack()
        Dim file = BackUp("pk")
        Assert.DoesNotContain("localhost", IO.File.ReadAllText(file))
        ' passkey, "Restoration Complete", then the restart notice
        Restore(file, {"pk", "OK", "OK"})
        Assert.Equal({Bookmark}, s.bkmcollection.Cast(Of String)().ToArray())
        Assert.Equal({Visit}, s.historycollection.Cast(Of String)().ToArray())
        Assert.Contains("http://localhost/h", SummaryTests.Column(SummaryTests.OpenSummary().DataGridView1, 1))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub AWrongPasskeyRestoresNothing()
        Dim file = BackUp("pk")
        Dim opener = Restore(file, {"no", "no", "no", "no", "no", "OK"})
        Assert.Empty(s.bkmcollection)
        Assert.Empty(s.historycollection)
        Assert.False(opener.Timer1.Enabled)
        IO.File.Delete(file)
    End Sub
End Class
