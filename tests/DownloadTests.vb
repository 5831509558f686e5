Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports RENRIVO
Imports RENRIVO.Bn.Classes

' Serves files from memory on 127.0.0.1 (as a download, slowly if asked; 404 for other paths).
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

   Friend Shared Function NewFolder() As String
      Dim folder = Path.Combine(Path.GetTempPath(), "weblink-test-" & Guid.NewGuid().ToString("N"))
      Directory.CreateDirectory(folder)
      Return folder
   End Function
End Class

' Downloads run on the window thread, whose message loop gets the downloader's events as a UI thread does.
<Collection("windows")>
Public Class DownloadTests
   ' A download panel for url, started as newdownload's adddownload starts it once the folder
   ' dialog answers OK.
   Private Shared Function StartNewDownload(url As String, folder As String) As newdownload
      Return WindowThread.Run(
         Function()
            Dim d As New newdownload
            d.iswebdownload = False
            d.currenturi = New Uri(url)
            d.openFolderDialog.SelectedPath = folder
            Dim downloader = CType(GetType(newdownload).GetProperty("downloader", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d), FileDownloader)
            downloader.Files.Clear()
            downloader.LocalDirectory = folder
            downloader.Files.Add(New FileDownloader.FileInfo(url))
            downloader.Start()
            Return d
         End Function)
   End Function

   <Fact>
   Public Sub NewDownloadSavesAServedFileIntoTheChosenFolderAndRecordsIt()
      Using server As New LocalServer
         Dim name = "setup-" & Guid.NewGuid().ToString("N") & ".bin"
         Dim data(300000) As Byte
         Dim rnd As New Random(1)
         rnd.NextBytes(data)
         server.Files(name) = data
         Dim folder = LocalServer.NewFolder()
         Dim dataFolder = WindowThread.FreshDataFolder()
         Dim url = server.Prefix & name
         Dim dl = StartNewDownload(url, folder)

         Assert.True(WindowThread.WaitFor(Function() dl.status.Text.StartsWith("Done on")))
         Assert.Equal(Path.Combine(folder, name), dl.filepath)
         Assert.Equal(data, File.ReadAllBytes(dl.filepath))
         Assert.Contains(name & "²²" & url & "²²", File.ReadAllText(Path.Combine(dataFolder, "appdata.YDOWN")))

         ' Three new downloads by address from one host each get their panel at once: the
         ' response stp reads for a redirect does not keep a connection to the host.
         Dim dm = RENRIVO.My.MyProject.Forms.downloadmanager
         Dim watch = Diagnostics.Stopwatch.StartNew()
         WindowThread.Run(Sub() Dialogs.Answer({}, Sub()
                                                      For i = 1 To 3
                                                         RENRIVO.My.MyProject.Forms.stp.adddownload(url)
                                                      Next
                                                   End Sub))
         Assert.Equal(3, dm.Panel2.Controls.OfType(Of newdownload)().Count())
         Assert.True(watch.Elapsed.TotalSeconds < 30)
         WindowThread.Run(
            Sub()
               dl.Dispose()
               ' As the download manager's FormClosing does: its tray icon (showing the balloon) goes.
               dm.NotifyIcon1.Dispose()
               dm.Dispose()
            End Sub)
      End Using
   End Sub

   <Fact>
   Public Sub CancelLeavesNoPartialFileAndNoActiveDownload()
      Using server As New LocalServer
         server.Slow = True
         server.Files("big.bin") = New Byte(2000000) {}
         Dim folder = LocalServer.NewFolder()
         Dim dl = StartNewDownload(server.Prefix & "big.bin", folder)
         Assert.True(WindowThread.WaitFor(Function() dl.status.Text.Contains("MB completed")))
         Assert.True(RENRIVO.My.MyProject.Forms.downloadmanager.isdownloading)
         WindowThread.Run(Sub() Dialogs.Answer({"Yes"}, Sub() dl.Cancel.PerformClick()))

         Assert.True(WindowThread.WaitFor(Function() dl.status.Text.StartsWith("Download aborted")))
         Assert.Empty(Directory.GetFiles(folder))
         ' The download manager closes without asking about it.
         Assert.False(RENRIVO.My.MyProject.Forms.downloadmanager.isdownloading)
      End Using
   End Sub

   ' Serves one request on this machine with a file of 400000 bytes, and resets the
   ' connection after the first 200000.
   Private Shared Function ServeBrokenTransfer() As String
      Dim listener As New TcpListener(IPAddress.Loopback, 0)
      listener.Start()
      Dim t As New Thread(
         Sub()
            Dim client = listener.AcceptSocket()
            client.Receive(New Byte(4095) {})
            client.Send(Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Type: application/octet-stream" & vbCrLf & "Content-Length: 400000" & vbCrLf & vbCrLf))
            For i = 1 To 25
               client.Send(New Byte(7999) {})
               Thread.Sleep(50)
            Next
            ' Closed with no linger time, without a shutdown first: the connection is reset.
            client.LingerState = New LingerOption(True, 0)
            client.Close()
            listener.Stop()
         End Sub)
      t.IsBackground = True
      t.Start()
      Return "http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/broken.bin"
   End Function

   <Fact>
   Public Sub ATransferThatBreaksOffFailsAndIsNoLongerActive()
      Dim dl = StartNewDownload(ServeBrokenTransfer(), LocalServer.NewFolder())
      Assert.True(WindowThread.WaitFor(Function() dl.status.Text.Contains("MB completed")))

      Assert.True(WindowThread.WaitFor(Function() dl.status.Text.StartsWith("Download failed: ")))
      Assert.False(RENRIVO.My.MyProject.Forms.downloadmanager.isdownloading)
   End Sub

   <Fact>
   Public Sub AFileOpenedInATabDownloadsThroughTheEngine()
      Using server As New LocalServer
         Dim name = "engine-" & Guid.NewGuid().ToString("N") & ".bin"
         Dim data(100000) As Byte
         Call New Random(2).NextBytes(data)
         server.Files(name) = data
         Dim dataFolder = WindowThread.FreshDataFolder()
         WindowThread.Run(Sub()
                             ' The host shows as the program's main form does; its Load joins the engine's downloads.
                             RENRIVO.My.MyProject.Forms.stp.Show()
                             RENRIVO.My.MyProject.Forms.stp.start(server.Prefix & name)
                          End Sub)
         Dim dl As newdownload = Nothing
         Assert.True(WindowThread.WaitFor(Function()
                                             dl = RENRIVO.My.MyProject.Forms.downloadmanager.Panel2.Controls.OfType(Of newdownload)().FirstOrDefault()
                                             Return dl IsNot Nothing AndAlso File.Exists(dl.filepath) AndAlso New FileInfo(dl.filepath).Length = data.Length
                                          End Function))
         Assert.Equal(data, File.ReadAllBytes(dl.filepath))
         Assert.Contains(name & "²²" & server.Prefix & name & "²²", File.ReadAllText(Path.Combine(dataFolder, "appdata.YDOWN")))
         File.Delete(dl.filepath)
         WindowThread.Run(
            Sub()
               Dim dm = RENRIVO.My.MyProject.Forms.downloadmanager
               dm.NotifyIcon1.Dispose()
               dm.Dispose()
            End Sub)
      End Using
   End Sub
End Class
