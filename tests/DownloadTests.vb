Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports RENRIVO
Imports RENRIVO.Bn.Classes
Imports Tests.Ui

' Serves files from memory on 127.0.0.1 for the download and update tests.
Friend Class LocalServer
   Implements IDisposable
   Private ReadOnly listener As New HttpListener
   Friend ReadOnly Prefix As String = FreePrefix()
   Friend ReadOnly Files As New Dictionary(Of String, Byte())
   Friend Slow As Boolean

   Sub New()
      listener.Prefixes.Add(Prefix)
      listener.Start()
      Dim t As New Thread(AddressOf Serve)
      t.IsBackground = True
      t.Start()
   End Sub

   ' An address on this machine that nothing listens on.
   Friend Shared Function FreePrefix() As String
      Dim probe As New TcpListener(IPAddress.Loopback, 0)
      probe.Start()
      Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
      probe.Stop()
      Return "http://127.0.0.1:" & port & "/"
   End Function

   Private Sub Serve()
      While listener.IsListening
         Dim ctx As HttpListenerContext
         Try
            ctx = listener.GetContext()
         Catch
            Return
         End Try
         ThreadPool.QueueUserWorkItem(Sub() Answer(ctx))
      End While
   End Sub

   Private Sub Answer(ctx As HttpListenerContext)
      Try
         Dim body As Byte() = Nothing
         If Files.TryGetValue(ctx.Request.Url.AbsolutePath.TrimStart("/"c), body) Then
            ctx.Response.ContentType = "application/octet-stream"
            ctx.Response.ContentLength64 = body.Length
            For i = 0 To body.Length - 1 Step 4096
               ctx.Response.OutputStream.Write(body, i, Math.Min(4096, body.Length - i))
               If Slow Then Thread.Sleep(50)
            Next
         Else
            ctx.Response.StatusCode = 404
         End If
         ctx.Response.Close()
      Catch
         ' The client went away (a cancelled download).
      End Try
   End Sub

   Public Sub Dispose() Implements IDisposable.Dispose
      listener.Close()
   End Sub
End Class

' Runs a test body with a context that, like a UI thread's, takes posted callbacks (events of
' FileDownloader, BackgroundWorker completions) and runs them on the test's thread while it waits.
' Mono's WindowsFormsSynchronizationContext posts to the first thread that made one (the single UI
' thread of the program, but any test thread here), and each new control installs it again: Here
' puts this context back right before the code under test captures it.
Friend Class Ui
   Inherits SynchronizationContext
   Private ReadOnly posted As New Concurrent.ConcurrentQueue(Of Action)
   <ThreadStatic> Private Shared current As Ui

   Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
      posted.Enqueue(Sub() d(state))
   End Sub

   Friend Shared Sub Run(body As Action)
      Dim old = SynchronizationContext.Current
      current = New Ui
      SynchronizationContext.SetSynchronizationContext(current)
      Try
         body()
      Finally
         SynchronizationContext.SetSynchronizationContext(old)
      End Try
   End Sub

   Friend Shared Sub Here()
      SynchronizationContext.SetSynchronizationContext(current)
   End Sub

   Friend Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
      Dim limit = DateTime.Now.AddSeconds(30)
      While Not condition()
         If DateTime.Now > limit Then Return False
         Dim callback As Action = Nothing
         While current.posted.TryDequeue(callback)
            callback()
         End While
         Application.DoEvents()
         Thread.Sleep(10)
      End While
      Return True
   End Function

   Friend Shared Function NewFolder() As String
      Dim folder = Path.Combine(Path.GetTempPath(), "weblink-test-" & Guid.NewGuid().ToString("N"))
      Directory.CreateDirectory(folder)
      Return folder
   End Function
End Class

<Collection("windows")>
Public Class DownloadTests
   <Fact>
   Public Sub NewDownloadSavesAServedFileIntoTheChosenFolderAndRecordsIt()
      Ui.Run(
         Sub()
            Using server As New LocalServer
               Dim name = "setup-" & Guid.NewGuid().ToString("N") & ".bin"
               Dim data(300000) As Byte
               Dim rnd As New Random(1)
               rnd.NextBytes(data)
               server.Files(name) = data
               Dim folder = NewFolder()
               Dim url = server.Prefix & name
               Dim dl As New newdownload
               dl.iswebdownload = False
               dl.currenturi = New Uri(url)
               dl.openFolderDialog.SelectedPath = folder
               ' What adddownload does once the folder dialog answers OK.
               Dim downloader = CType(GetType(newdownload).GetProperty("downloader", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dl), FileDownloader)
               downloader.Files.Clear()
               downloader.LocalDirectory = folder
               downloader.Files.Add(New FileDownloader.FileInfo(url))
               Here()
               downloader.Start()

               Assert.True(WaitFor(Function() dl.status.Text.StartsWith("Done on")), dl.status.Text)
               Assert.Equal(Path.Combine(folder, name), dl.filepath)
               Assert.Equal(data, File.ReadAllBytes(dl.filepath))
               Dim record = File.ReadAllText(RENRIVO.My.MyProject.Forms.stp.WebSessionProvider1.DataPath & "\appdata.YDOWN")
               Assert.Contains(name & "²²" & url & "²²", record)
               dl.Dispose()
               ' As the download manager's FormClosing does: its tray icon (showing the balloon) goes.
               RENRIVO.My.MyProject.Forms.downloadmanager.NotifyIcon1.Dispose()
            End Using
         End Sub)
   End Sub

   <Fact>
   Public Sub StopCancelsAndLeavesNoPartialFile()
      Ui.Run(
         Sub()
            Using server As New LocalServer
               server.Slow = True
               server.Files("big.bin") = New Byte(2000000) {}
               Dim folder = NewFolder()
               Dim downloader As New FileDownloader(False)
               Dim canceled = False, succeeded = False
               AddHandler downloader.ProgressChanged,
                  Sub()
                     If downloader.CurrentFileProgress > 0 AndAlso Not canceled Then
                        ' In newdownload's order: Stop, then ask for the files to be removed.
                        downloader.Stop()
                        downloader.DeleteCompletedFilesAfterCancel = True
                     End If
                  End Sub
               AddHandler downloader.Canceled, Sub() canceled = True
               AddHandler downloader.FileDownloadSucceeded, Sub() succeeded = True
               downloader.LocalDirectory = folder
               downloader.Files.Add(New FileDownloader.FileInfo(server.Prefix & "big.bin"))
               downloader.Start()

               Assert.True(WaitFor(Function() canceled))
               Assert.False(succeeded)
               Assert.Empty(Directory.GetFiles(folder))
            End Using
         End Sub)
   End Sub

   <Fact>
   Public Sub AnAddressThatFailsRaisesFileDownloadFailed()
      Ui.Run(
         Sub()
            Using server As New LocalServer
               Dim downloader As New FileDownloader(False)
               Dim failure As Exception = Nothing
               AddHandler downloader.FileDownloadFailed, Sub(sender, e) failure = e
               downloader.LocalDirectory = NewFolder()
               downloader.Files.Add(New FileDownloader.FileInfo(server.Prefix & "missing.bin"))
               downloader.Start()

               Assert.True(WaitFor(Function() failure IsNot Nothing))
               Assert.IsType(Of WebException)(failure)
            End Using
         End Sub)
   End Sub
End Class
