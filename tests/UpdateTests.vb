Imports System.Reflection
Imports System.Text
Imports RENRIVO

<Collection("windows")>
Public Class UpdateTests
   ' The shipped update server files.
   Private Shared ReadOnly Updates As String = Path.Combine(Path.GetDirectoryName(GetType(UpdateTests).Assembly.Location), "..", "..", "..", "..", "stubs", "updates")
   Private Shared ReadOnly AppVersion As String = GetType(stp).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion

   ' The program's forms of the window thread (default forms are kept per thread).
   Private Shared ReadOnly Property Forms As RENRIVO.My.MyProject.MyForms
      Get
         Return RENRIVO.My.MyProject.Forms
      End Get
   End Property

   ' Opens about (which starts stp's update check) against the given server; gives its status line
   ' and whether it offers the update (and where from) once the check has ended.
   Private Shared Function CheckAgainst(server As String) As Tuple(Of String, Boolean, String)
      Dim cfg = RENRIVO.My.MySettings.Default
      Dim saved = cfg.updateserver
      Try
         WindowThread.Run(
            Sub()
               cfg.updateserver = server
               ' Under the test runner Application.ProductVersion is the runner's; the browser's is its own.
               GetType(stp).GetField("currentversion", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Forms.stp, AppVersion)
               Forms.about.Show()
            End Sub)
         WindowThread.WaitFor(Function() Forms.about.Label4.Text <> "Checking for updates..." AndAlso Not Forms.stp.BackgroundWorker2.IsBusy)
         Return WindowThread.Run(
            Function()
               Dim result = Tuple.Create(Forms.about.Label4.Text, Forms.about.update, Forms.about.updatelink)
               Forms.about.Close()
               Return result
            End Function)
      Finally
         cfg.updateserver = saved
      End Try
   End Function

   <Fact>
   Public Sub ShippedUpdateIsNewerThanTheBrowser()
      Using server As New LocalServer
         For Each f In {"updateversion.txt", "updateurl.txt", "updateinfo.txt"}
            server.Files(f) = File.ReadAllBytes(Path.Combine(Updates, f))
         Next
         Dim r = CheckAgainst(server.Prefix)
         Assert.Equal("An update to this version is available, click to launch!", r.Item1)
         Assert.True(r.Item2)
         Assert.Equal(File.ReadAllText(Path.Combine(Updates, "updateurl.txt")), r.Item3)
      End Using
   End Sub

   <Fact>
   Public Sub SameVersionIsUpToDate()
      Using server As New LocalServer
         server.Files("updateversion.txt") = Encoding.UTF8.GetBytes(AppVersion)
         server.Files("updateurl.txt") = Encoding.UTF8.GetBytes(server.Prefix)
         server.Files("updateinfo.txt") = Encoding.UTF8.GetBytes("nothing new")
         Dim r = CheckAgainst(server.Prefix)
         Assert.Equal("Your browser is upto date!", r.Item1)
         Assert.False(r.Item2)
      End Using
   End Sub

   <Fact>
   Public Sub ServerNotAnsweringIsReported()
      Assert.Equal("Unable to connect to update server!", CheckAgainst(LocalServer.FreePrefix()).Item1)
   End Sub

   <Fact>
   Public Sub ErrorLogListsLoggedErrorsAndClears()
      Dim logs = RENRIVO.My.MySettings.Default.logs
      Dim rows = WindowThread.Run(
         Function()
            logs.Add("No Email Client²²Cannot find a email client.")
            Dim log As New errorlog
            ' As MyApplication's unhandled-exception handler adds a row.
            log.DataGridView1.Rows.Add("Unhandeled Exception", "boom")
            log.Show()
            Dim listed = log.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & "|" & r.Cells(1).Value).ToList()
            log.Button1.PerformClick()
            listed.Add("after clear: " & log.DataGridView1.Rows.Count)
            log.Close()
            Return listed
         End Function)
      Assert.Contains("No Email Client|Cannot find a email client.", rows)
      Assert.Contains("Unhandeled Exception|boom", rows)
      Assert.Contains("after clear: 0", rows)
      Assert.Empty(logs)
   End Sub
End Class
