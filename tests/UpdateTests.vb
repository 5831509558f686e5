Imports System.Reflection
Imports System.Text
Imports RENRIVO
Imports Tests.Ui

<Collection("windows")>
Public Class UpdateTests
   ' The shipped update server files.
   Private Shared ReadOnly Updates As String = Path.Combine(Path.GetDirectoryName(GetType(UpdateTests).Assembly.Location), "..", "..", "..", "..", "stubs", "updates")

   ' Opens about (which starts stp's update check) against the given server and returns the
   ' about form once its status line is filled.
   Private Shared Function CheckAgainst(server As String) As about
      Dim cfg = RENRIVO.My.MySettings.Default
      Dim saved = cfg.updateserver
      Try
         cfg.updateserver = server
         ' Under the test runner Application.ProductVersion is the runner's; the browser's is its own.
         Dim app = RENRIVO.My.MyProject.Forms.stp
         GetType(stp).GetField("currentversion", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(app, GetType(stp).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion)
         Dim ab = RENRIVO.My.MyProject.Forms.about
         Here()
         ab.Show()
         Assert.True(WaitFor(Function() ab.Label4.Text <> "Checking for updates..." AndAlso Not app.BackgroundWorker2.IsBusy), ab.Label4.Text)
         Return ab
      Finally
         cfg.updateserver = saved
      End Try
   End Function

   <Fact>
   Public Sub ShippedUpdateIsNewerThanTheBrowser()
      Ui.Run(
         Sub()
            Using server As New LocalServer
               For Each f In {"updateversion.txt", "updateurl.txt", "updateinfo.txt"}
                  server.Files(f) = File.ReadAllBytes(Path.Combine(Updates, f))
               Next
               Dim ab = CheckAgainst(server.Prefix)
               Assert.Equal("An update to this version is available, click to launch!", ab.Label4.Text)
               Assert.True(ab.update)
               Assert.Equal(File.ReadAllText(Path.Combine(Updates, "updateurl.txt")), ab.updatelink)
               ab.Close()
            End Using
         End Sub)
   End Sub

   <Fact>
   Public Sub SameVersionIsUpToDate()
      Ui.Run(
         Sub()
            Using server As New LocalServer
               server.Files("updateversion.txt") = Encoding.UTF8.GetBytes(GetType(stp).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion)
               server.Files("updateurl.txt") = Encoding.UTF8.GetBytes(server.Prefix)
               server.Files("updateinfo.txt") = Encoding.UTF8.GetBytes("nothing new")
               Dim ab = CheckAgainst(server.Prefix)
               Assert.Equal("Your browser is upto date!", ab.Label4.Text)
               Assert.False(ab.update)
               ab.Close()
            End Using
         End Sub)
   End Sub

   <Fact>
   Public Sub ServerNotAnsweringIsReported()
      Ui.Run(
         Sub()
            Dim ab = CheckAgainst(LocalServer.FreePrefix())
            Assert.Equal("Unable to connect to update server!", ab.Label4.Text)
            ab.Close()
         End Sub)
   End Sub

   <Fact>
   Public Sub ErrorLogListsLoggedErrorsAndClears()
      Ui.Run(
         Sub()
            Dim logs = RENRIVO.My.MySettings.Default.logs
            logs.Add("No Email Client²²Cannot find a email client.")
            Dim log As New errorlog
            ' As MyApplication's unhandled-exception handler adds a row.
            log.DataGridView1.Rows.Add("Unhandeled Exception", "boom")
            log.Show()
            Dim rows = log.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & "|" & r.Cells(1).Value).ToList()
            Assert.Contains("No Email Client|Cannot find a email client.", rows)
            Assert.Contains("Unhandeled Exception|boom", rows)
            log.Button1.PerformClick()
            Assert.Empty(logs)
            Assert.Equal(0, log.DataGridView1.Rows.Count)
            log.Close()
         End Sub)
   End Sub
End Class
