' The browser's restart helper. It waits until the running RENRIVO has ended, does what the
' argument asks (clear the engine's cache or cookies) and starts RENRIVO.exe from its own folder.
Module reweb
    Function Main(args As String()) As Integer
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Dim app = Path.Combine(folder, "RENRIVO.exe")
        Dim arg = If(args.Length > 0, args(0).ToUpperInvariant(), "")
        If arg <> "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE" AndAlso arg <> "WEBLINK.CLEAR.CACHE=TRUE" AndAlso arg <> "WEBLINK.CLEAR.COOKIES=TRUE" Then
            Console.Error.WriteLine("reweb: unknown argument")
            Return 1
        End If
        WaitForExit()
        If arg <> "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE" Then Clear(DataFolder(app), arg = "WEBLINK.CLEAR.COOKIES=TRUE")
        Try
            Process.Start(app)
        Catch ex As ComponentModel.Win32Exception
            Process.Start("mono", """" & app & """")
        End Try
        Return 0
    End Function

    ' Under Mono the browser's process is named "mono"; its command line names RENRIVO.exe. Mono
    ' cannot wait on a process it did not start, so this polls HasExited (at most 30 seconds).
    Sub WaitForExit()
        Dim until = DateTime.Now.AddSeconds(30)
        For Each p In Process.GetProcesses()
            Dim cmd = "/proc/" & p.Id & "/cmdline"
            Try
                If p.Id <> Process.GetCurrentProcess().Id AndAlso (p.ProcessName = "RENRIVO" OrElse (File.Exists(cmd) AndAlso File.ReadAllText(cmd).Contains("RENRIVO.exe"))) Then
                    Do Until p.HasExited OrElse DateTime.Now > until
                        Threading.Thread.Sleep(100)
                    Loop
                End If
            Catch ex As Exception
                ' The process ended while it was looked at.
            End Try
        Next
    End Sub

    ' The folder stp gives the engine as DataPath: the user's application data folder of RENRIVO
    ' (company and product of RENRIVO.exe, without its version) plus "Browserdata".
    Function DataFolder(app As String) As String
        Dim asm = Assembly.LoadFrom(app)
        Dim company = asm.GetCustomAttributes(GetType(AssemblyCompanyAttribute), False).Cast(Of AssemblyCompanyAttribute)().Select(Function(a) a.Company).FirstOrDefault()
        Dim product = asm.GetCustomAttributes(GetType(AssemblyProductAttribute), False).Cast(Of AssemblyProductAttribute)().Select(Function(a) a.Product).FirstOrDefault()
        Dim name = asm.GetName().Name
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), If(String.IsNullOrEmpty(company), name, company), If(String.IsNullOrEmpty(product), name, product), "Browserdata")
    End Function

    ' Deletes the engine's cookie jar (DataPath\Cookies) or its cache folder (DataPath\Cache);
    ' the rest of the data folder (history, downloads) stays.
    Sub Clear(data As String, cookies As Boolean)
        Dim target = Path.Combine(data, If(cookies, "Cookies", "Cache"))
        If File.Exists(target) Then File.Delete(target)
        If Directory.Exists(target) Then Directory.Delete(target, True)
    End Sub
End Module
