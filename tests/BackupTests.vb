Imports RENRIVO

<Collection("windows")>
Public Class BackupTests
    Private ReadOnly s As RENRIVO.My.MySettings = RENRIVO.My.Settings
    Private Const Bookmark As String = "http://localhost/a²²Page A"
    Private Const Visit As String = "Page H²²http://localhost/h²²1-1-2030"
    Private saver As backupmanagersaver

    ' Backs up the bookmarks and the history file with the given passkey, then empties both.
    Private Function BackUp(passkey As String) As String
        s.bkmcollection.Clear()
        s.bkmcollection.Add(Bookmark)
        Dim data = RENRIVO.My.MyProject.Forms.stp.WebSessionProvider1.DataPath
        IO.Directory.CreateDirectory(data)
        IO.File.WriteAllText(data & "\appdata.YHIST", "<?xml version=""1.0""?><User_History_Backup><URL>" & Visit & "</URL></User_History_Backup>")
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".yrcbck")
        saver = New backupmanagersaver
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

    ' Opens the backup (after the earlier one, if given, in the same window) and presses Restore,
    ' answering the boxes with the replies given.
    Private Function Restore(file As String, replies As String(), Optional earlier As String = Nothing) As backupmanageropener
        Dim opener As New backupmanageropener
        opener.Show()
        For Each f In {earlier, file}.Where(Function(x) x IsNot Nothing)
            opener.TextBox1.Text = f
            opener.checkbackup()
        Next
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

    <Fact>
    Public Sub AFileThatIsNotABackupLeavesNothingTickedToRestore()
        Dim file = BackUp("")
        Dim opener As New backupmanageropener
        opener.Show()
        opener.TextBox1.Text = file
        opener.checkbackup()
        opener.CheckBox1.Checked = True
        Dim notABackup = Path.GetTempFileName()
        ' "This is not a valid DORRODEX Backup File", then "Please select one or more information to restore!"
        Dialogs.Answer({"OK", "OK"}, Sub()
                                         opener.TextBox1.Text = notABackup
                                         opener.checkbackup()
                                         opener.Button2.PerformClick()
                                     End Sub)
        Assert.Empty(s.bkmcollection)
        Assert.False(opener.Timer1.Enabled)
        IO.File.Delete(file)
        IO.File.Delete(notABackup)
    End Sub

    <Fact>
    Public Sub ASecondBackupMadeOrOpenedInTheSameWindowHoldsNothingOfTheFirst()
        Dim first = BackUp("")
        ' The same saver window makes a second backup with its Make backup button, history only.
        Dim second = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".yrcbck")
        saver.CheckBox1.Checked = False
        saver.TextBox1.Text = second
        saver.Timer1.Interval = 1
        ' no passkey, then "Backup process successfully completed"
        Dialogs.Answer({"", "OK"}, Sub()
                                       saver.Button2.PerformClick()
                                       While saver.Timer1.Enabled
                                           Application.DoEvents()
                                       End While
                                   End Sub)
        ' "Restoration Complete", then the restart notice
        Restore(second, {"OK", "OK"}, first)
        Assert.Empty(s.bkmcollection)
        Assert.Equal({Visit}, s.historycollection.Cast(Of String)().ToArray())
        IO.File.Delete(first)
        IO.File.Delete(second)
    End Sub
End Class
