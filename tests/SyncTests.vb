Imports System.Collections.Specialized
Imports RENRIVO

' These tests need the MariaDB sync server with the schema of RENRIVO/src/sync.sql (.ci/run starts it).
Public Class SyncTests
   Private Shared Function NewEmail() As String
      Return "t" & Guid.NewGuid().ToString("N") & "@example.com"
   End Function

   Private Shared Function Items(ParamArray values As String()) As StringCollection
      Dim c As New StringCollection
      c.AddRange(values)
      Return c
   End Function

   <Fact>
   Public Sub SignInCreatesAnUnknownAccountThenAcceptsItsPassword()
      Dim email = NewEmail()
      Assert.Equal("", login_datasync.signin(email, "secret"))
      Assert.Equal(email, RENRIVO.My.Settings.syncaccount)
      Assert.NotEqual("secret", RENRIVO.My.Settings.syncaccountpassword)
      Assert.Equal("", login_datasync.signin(email.ToUpper(), "secret"))
   End Sub

   <Fact>
   Public Sub SignInRefusesAWrongPasswordAndABadEmail()
      Dim email = NewEmail()
      login_datasync.signin(email, "secret")
      Assert.Equal("Wrong password!", login_datasync.signin(email, "other"))
      Assert.Equal("This isn't a valid e-mail address!", login_datasync.signin("no-at-sign", "secret"))
   End Sub

   <Fact>
   Public Sub SyncFromOneDataSetThenAnotherLeavesBothWithTheUnion()
      Dim email = NewEmail()
      login_datasync.signin(email, "secret")
      Dim hash As String = RENRIVO.My.Settings.syncaccountpassword
      Dim first = {Items("http://a.example/²²A", "http://both.example/²²Both"), Items(), Items("Note A²²text a")}
      Dim second = {Items("http://b.example/²²B", "http://both.example/²²Both"), Items("http://b.example/²²B²²1/1/2024"), Items("Note B²²text b")}
      Dim syncset = Sub(data As StringCollection())
                       Dim server = sync.exchange(email, hash, data.Select(Function(c) c.Cast(Of String)().ToArray()).ToArray())
                       For t = 0 To 2
                          sync.merge(data(t), server(t))
                       Next
                    End Sub
      syncset(first)
      syncset(second)
      syncset(first)
      For Each dataset As StringCollection() In {first, second}
         Assert.Equal({"http://a.example/²²A", "http://b.example/²²B", "http://both.example/²²Both"}, dataset(0).Cast(Of String)().OrderBy(Function(s) s, StringComparer.Ordinal))
         Assert.Equal({"Note A²²text a", "Note B²²text b"}, dataset(2).Cast(Of String)().OrderBy(Function(s) s, StringComparer.Ordinal))
      Next
   End Sub

   <Fact>
   Public Sub HistorySyncedDownIsListedInTheHistoryPage()
      Dim email = NewEmail()
      login_datasync.signin(email, "secret")
      sync.exchange(email, RENRIVO.My.Settings.syncaccountpassword, {New String() {}, New String() {"Page S²²http://s.example/²²1/1/2024"}, New String() {}})
      WindowThread.Run(Sub() Call New sync().Show())
      Assert.True(WindowThread.WaitFor(Function() RENRIVO.My.Forms.stp.syncstatus))
      Assert.Contains("http://s.example/", SummaryTests.Column(SummaryTests.OpenSummary().DataGridView1, 1))
   End Sub

   <Fact>
   Public Sub HistoryRemovedInTheHistoryPageIsNotUploaded()
      Dim email = NewEmail()
      login_datasync.signin(email, "secret")
      WindowThread.Run(Sub() RENRIVO.My.Forms.stp.addhistory("Page R²²http://r.example/²²1/1/2024"))
      SummaryTests.RemoveFirstHistoryRow(SummaryTests.OpenSummary())
      WindowThread.Run(Sub() Call New sync().Show())
      Assert.True(WindowThread.WaitFor(Function() RENRIVO.My.Forms.stp.syncstatus))
      Assert.Empty(sync.exchange(email, RENRIVO.My.Settings.syncaccountpassword, {New String() {}, New String() {}, New String() {}})(1))
   End Sub

   <Fact>
   Public Sub TheDataSyncWindowPreviewsTheNotesAndShowsTheOneClicked()
      Dim email = NewEmail()
      login_datasync.signin(email, "secret")
      sync.exchange(email, RENRIVO.My.Settings.syncaccountpassword, {New String() {}, New String() {}, New String() {"Note S²²synced body"}})
      RENRIVO.My.Settings.notes.Add("Note L²²local body")
      Dim s = WindowThread.Run(Function()
                                  Dim f As New sync
                                  f.Show()
                                  Return f
                               End Function)
      Assert.True(WindowThread.WaitFor(Function() RENRIVO.My.Forms.stp.syncstatus))
      Dim preview = WindowThread.Run(Function()
                                        LocalSite.ClickLink(s.LinkLabel1)
                                        Return Application.OpenForms.OfType(Of notespreview).Single()
                                     End Function)
      Assert.Equal({"Note L", "local body", "Note S", "synced body"}, WindowThread.Run(Function() preview.DataGridView1.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) {CStr(r.Cells(0).Value), CStr(r.Cells(1).Value)}).ToArray))
      WindowThread.Run(Sub() Raise(preview.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(0, 1)))
      Assert.Equal({"Note S", "synced body"}, {preview.notetitle.Text, preview.notebody.Text})
      WindowThread.Run(Sub() Raise(preview.Label1, "OnClick", EventArgs.Empty))
      Assert.True(preview.IsDisposed)
   End Sub

   <Fact>
   Public Sub SyncRefusesAnAccountWhosePasswordHashDoesNotMatch()
      Dim email = NewEmail()
      login_datasync.signin(email, "secret")
      Dim ex = Assert.ThrowsAny(Of Exception)(Function() sync.exchange(email, "stale", {New String() {"http://x.example/²²X"}, New String() {}, New String() {}}))
      Assert.Contains("sign in again", ex.Message)
   End Sub
End Class
