Public Class EngineTests
   ' The engine stand-in loads a page from this machine and raises its events in engine order.
   <Fact>
   Public Sub LoadsALocalPageAndRaisesTheEventsInOrder()
      Dim page = Path.Combine(Path.GetTempPath(), "engine-test.html")
      File.WriteAllText(page, "<html><head><title>Local page</title></head><body><p>Hello from disk</p></body></html>")
      Dim events As New List(Of String)
      Using view As New Awesomium.Windows.Forms.WebControl
         AddHandler view.LoadingFrame, Sub(s, e) events.Add("LoadingFrame")
         AddHandler view.AddressChanged, Sub(s, e) events.Add("AddressChanged " & e.Url.LocalPath)
         AddHandler view.TitleChanged, Sub(s, e) events.Add("TitleChanged " & e.Title)
         AddHandler view.LoadingFrameComplete, Sub(s, e) events.Add("LoadingFrameComplete")
         view.Source = New Uri(page)
         Dim until = Date.Now.AddSeconds(20)
         While view.IsLoading AndAlso Date.Now < until
            System.Windows.Forms.Application.DoEvents()
         End While
         Assert.Equal({"LoadingFrame", "AddressChanged " & page, "TitleChanged Local page", "LoadingFrameComplete"}, events)
         view.SelectAll()
         Assert.Equal("Hello from disk", view.Selection.Text)
      End Using
   End Sub
End Class
