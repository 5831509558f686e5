''' <summary>
''' The window tests' UI thread: the test thread itself, which runs every test (parallelization
''' is off). Under Mono every WinForms synchronization context posts to the thread that made the
''' first control, so the program's background loaders only report back to that one thread; and
''' My.Forms keeps the default forms (stp, mainform) per thread. Run lets the thread's pending
''' messages through first and closes the message boxes the code shows; WaitFor keeps the
''' messages going while it waits.
''' </summary>
Friend NotInheritable Class WindowThread
    Friend Shared Function Run(Of T)(f As Func(Of T)) As T
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f2 As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToArray()
                                        If f2.GetType().Name = "MessageBoxForm" AndAlso Not f2.InvokeRequired Then f2.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            System.Windows.Forms.Application.DoEvents()
            Return f()
        Finally
            closer.Dispose()
        End Try
    End Function

    Friend Shared Sub Run(a As Action)
        Run(Function()
                a()
                Return True
            End Function)
    End Sub

    Friend Shared Function WaitFor(cond As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim until = Now.AddSeconds(seconds)
        Do
            If Run(cond) Then Return True
            Threading.Thread.Sleep(20)
        Loop While Now < until
        Return False
    End Function

    ''' <summary>The browser's data folder moved to a fresh folder holding the empty catalogs stp makes.</summary>
    Friend Shared Function FreshDataFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "weblink-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "appdata.YHIST"), "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & "<User_History_Backup>" & vbLf & "</User_History_Backup>")
        File.WriteAllText(Path.Combine(dir, "appdata.YDOWN"), "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & "<User_Download_Backup>" & vbLf & "</User_Download_Backup>")
        Run(Sub() RENRIVO.My.MyProject.Forms.stp.WebSessionProvider1.DataPath = dir)
        Return dir
    End Function
End Class

<Collection("windows")>
Public Class SummaryTests
    ' A history and a downloads catalog with one entry each.
    Private Const OldHistory As String = "<User_History_Backup><URL>Old²²http://old.example/²²1/1/2024</URL></User_History_Backup>"
    Private Const OldDownload As String = "<User_Download_Backup><URL>a.zip²²http://old.example/a.zip²²1/1/2024</URL></User_Download_Backup>"

    Private Shared ReadOnly Property Settings As RENRIVO.My.MySettings
        Get
            Return RENRIVO.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Serves a page titled after its path on this machine.</summary>
    Private Shared Function Serve() As String
        Return LocalSite.Serve(Function(ctx) "<html><head><title>Page " & ctx.Request.Url.AbsolutePath.Trim("/"c) & "</title></head><body>text</body></html>")
    End Function

    Friend Shared Function OpenSummary() As RENRIVO.summary
        Dim s = WindowThread.Run(Function()
                                     Dim f As New RENRIVO.summary
                                     f.Show()
                                     Return f
                                 End Function)
        Assert.True(WindowThread.WaitFor(Function() s.Text <> "Summary - Loading please wait..."))
        Return s
    End Function

    Friend Shared Function Column(grid As System.Windows.Forms.DataGridView, i As Integer) As List(Of String)
        Return WindowThread.Run(Function() grid.Rows.Cast(Of System.Windows.Forms.DataGridViewRow).Select(Function(r) CStr(r.Cells(i).Value)).ToList())
    End Function

    ''' <summary>Selects the history page's first row and presses Remove from history.</summary>
    Friend Shared Sub RemoveFirstHistoryRow(s As RENRIVO.summary)
        WindowThread.Run(Sub()
                             s.DataGridView1.Rows(0).Selected = True
                             s.RemoveFromHistoryToolStripMenuItem.PerformClick()
                         End Sub)
    End Sub

    <Fact>
    Public Sub VisitedPagesAreListedInHistory()
        WindowThread.FreshDataFolder()
        Dim site = Serve()
        Dim tab = LocalSite.OpenTab(site & "one", "Page one")
        WindowThread.Run(Sub() tab.WebControl1.Source = New Uri(site & "two"))
        Assert.True(WindowThread.WaitFor(Function() tab.Text.Contains("Page two")))

        Dim s = OpenSummary()
        Dim addresses = Column(s.DataGridView1, 1)
        Assert.Contains(site & "one", addresses)
        Assert.Contains(site & "two", addresses)
        WindowThread.Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub BookmarkFromATabIsListedAndRemoved()
        WindowThread.FreshDataFolder()
        Dim site = Serve()
        Dim tab = LocalSite.OpenTab(site & "mark", "Page mark")
        WindowThread.Run(Sub() tab.ToolStripMenuItem5.PerformClick())
        Dim before = Settings.bkmcollection.Count

        Dim s = OpenSummary()
        Dim row = Column(s.DataGridView2, 1).IndexOf(site & "mark")
        Assert.True(row >= 0)
        WindowThread.Run(Sub()
                             s.DataGridView2.Rows(row).Selected = True
                             s.ToolStripMenuItem3.PerformClick()
                         End Sub)
        Assert.Equal(before - 1, Settings.bkmcollection.Count)
        Assert.DoesNotContain(Settings.bkmcollection.Cast(Of String), Function(b) b.EndsWith(site & "mark"))
        Assert.DoesNotContain(site & "mark", Column(s.DataGridView2, 1))
        WindowThread.Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub AnEmptyHistorySearchReloadsEachListOnce()
        Dim dir = WindowThread.FreshDataFolder()
        File.WriteAllText(Path.Combine(dir, "appdata.YHIST"), OldHistory)
        File.WriteAllText(Path.Combine(dir, "appdata.YDOWN"), OldDownload)
        Settings.bkmcollection.AddRange({"A²²http://a.example/", "B²²http://b.example/"})
        Settings.notes.Add("Note²²text")

        Dim s = OpenSummary()
        WindowThread.Run(Sub()
                             s.urlTextBox.Text = ""
                             Raise(s.urlTextBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                         End Sub)
        Assert.True(WindowThread.WaitFor(Function() Not (s.historyloader.IsBusy OrElse s.bookmarksloader.IsBusy OrElse s.downloadsloader.IsBusy OrElse s.notesloader.IsBusy)))
        Assert.Equal({1, 2, 1, 1}, WindowThread.Run(Function() {s.DataGridView1, s.DataGridView2, s.DataGridView3, s.DataGridView4}.Select(Function(g) g.Rows.Count).ToArray()))
        WindowThread.Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub ClearHistoryAndClearDownloadsEmptyTheirLists()
        Dim dir = WindowThread.FreshDataFolder()
        File.WriteAllText(Path.Combine(dir, "appdata.YHIST"), "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & "<User_History_Backup>" & vbLf & "  <URL>Old²²http://old.example/²²1/1/2024</URL>" & vbLf & "</User_History_Backup>")
        File.WriteAllText(Path.Combine(dir, "appdata.YDOWN"), OldDownload)
        Settings.historycollection.Add("Kept²²http://kept.example/²²1/1/2024")

        Dim s = OpenSummary()
        Assert.Contains("http://old.example/", Column(s.DataGridView1, 1))
        Assert.Contains("http://old.example/a.zip", Column(s.DataGridView3, 1))
        WindowThread.Run(Sub()
                             s.ClearHistoryToolStripMenuItem.PerformClick()
                             s.ClearDownloadsToolStripMenuItem.PerformClick()
                         End Sub)

        Assert.Equal(0, Settings.historycollection.Count)
        Assert.Empty(Column(s.DataGridView1, 1))
        Assert.DoesNotContain("<URL>", File.ReadAllText(Path.Combine(dir, "appdata.YHIST")))
        Assert.Empty(Column(s.DataGridView3, 1))
        Assert.DoesNotContain("<URL>", File.ReadAllText(Path.Combine(dir, "appdata.YDOWN")))
        WindowThread.Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub AMissingCatalogIsMadeAgainAndTheOtherListStillLoads()
        ' A first run has no downloads catalog yet.
        Dim dir = WindowThread.FreshDataFolder()
        File.WriteAllText(Path.Combine(dir, "appdata.YHIST"), OldHistory)
        File.Delete(Path.Combine(dir, "appdata.YDOWN"))
        Dim s = OpenSummary()
        Assert.Equal({"http://old.example/"}, Column(s.DataGridView1, 1))
        Assert.True(File.Exists(Path.Combine(dir, "appdata.YDOWN")))
        WindowThread.Run(Sub() s.Close())

        ' No history catalog and no history kept in the settings.
        dir = WindowThread.FreshDataFolder()
        File.Delete(Path.Combine(dir, "appdata.YHIST"))
        File.WriteAllText(Path.Combine(dir, "appdata.YDOWN"), OldDownload)
        s = OpenSummary()
        Assert.Equal({"http://old.example/a.zip"}, Column(s.DataGridView3, 1))
        Assert.True(File.Exists(Path.Combine(dir, "appdata.YHIST")))
        WindowThread.Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub ViewFullHistoryChosenAgainWhileItLoadsListsEachEntryOnce()
        Dim dir = WindowThread.FreshDataFolder()
        File.WriteAllText(Path.Combine(dir, "appdata.YHIST"), "<User_History_Backup>" & vbLf & "<URL>Old²²http://old.example/²²1/1/2024</URL>" & vbLf & "<URL>New²²http://new.example/²²2/1/2024</URL>" & vbLf & "</User_History_Backup>")

        Dim s = OpenSummary()
        WindowThread.Run(Sub()
                             s.ViewFullHistoryToolStripMenuItem.PerformClick()
                             s.ViewFullHistoryToolStripMenuItem.PerformClick()
                         End Sub)
        Assert.True(WindowThread.WaitFor(Function() Not s.fullhisloader.IsBusy))
        Assert.Equal({"http://new.example/", "http://old.example/"}, Column(s.DataGridView1, 1))
        WindowThread.Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub CancellingTheNoteExportSaysSoAndWritesNothing()
        Settings.notes.Add("Note²²text")
        Dim s = OpenSummary()
        WindowThread.Run(Sub() s.DataGridView4.Rows(0).Selected = True)
        ' The save dialog is closed unanswered, then the box that tells of the cancel.
        Assert.Equal(2, Dialogs.Answer({}, Sub() s.ToolStripMenuItem10.PerformClick()))
        WindowThread.Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub RemoveTakesOutAHistoryAndADownloadEntryWithAnApostrophe()
        Dim dir = WindowThread.FreshDataFolder()
        File.WriteAllText(Path.Combine(dir, "appdata.YHIST"), "<User_History_Backup>" & vbLf & "<URL>Kiwi's Page²²http://kiwi.example/²²1/1/2024</URL>" & vbLf & "</User_History_Backup>")
        File.WriteAllText(Path.Combine(dir, "appdata.YDOWN"), "<User_Download_Backup>" & vbLf & "<URL>Kiwi's.zip²²http://kiwi.example/k.zip²²1/1/2024</URL>" & vbLf & "</User_Download_Backup>")

        Dim s = OpenSummary()
        RemoveFirstHistoryRow(s)
        Assert.True(WindowThread.WaitFor(Function() Not (s.historyloader.IsBusy OrElse s.bookmarksloader.IsBusy OrElse s.downloadsloader.IsBusy OrElse s.notesloader.IsBusy)))
        WindowThread.Run(Sub()
                             s.DataGridView3.Rows(0).Selected = True
                             s.ToolStripMenuItem7.PerformClick()
                         End Sub)
        Assert.DoesNotContain("Kiwi", File.ReadAllText(Path.Combine(dir, "appdata.YHIST")))
        Assert.DoesNotContain("Kiwi", File.ReadAllText(Path.Combine(dir, "appdata.YDOWN")))
        WindowThread.Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub AnEntryWithAnAmpersandIsListedAsItIsAndStaysRemoved()
        Dim dir = WindowThread.FreshDataFolder()
        File.WriteAllText(Path.Combine(dir, "appdata.YHIST"), "<User_History_Backup>" & vbLf & "<URL>Salt &amp; Pepper²²http://salt.example/²²1/1/2024</URL>" & vbLf & "</User_History_Backup>")

        Dim s = OpenSummary()
        Assert.Equal({"Salt & Pepper"}, Column(s.DataGridView1, 0))
        RemoveFirstHistoryRow(s)
        WindowThread.Run(Sub() s.Close())
        Assert.Empty(Column(OpenSummary().DataGridView1, 0))
    End Sub
End Class
