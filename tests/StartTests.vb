Imports System.Collections.ObjectModel
Imports System.Net
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

' Start of the browser through My.Application's own Startup handler, and the restart
' helper reweb.exe run as the program runs it.
<Collection("windows")>
Public Class StartTests

    ' Runs My.Application's Startup handler with the given command line, as a start of
    ' RENRIVO.exe does, and returns the form the application would show as its main form.
    Private Shared Function Startup(ParamArray args As String()) As Form
        Dim app = RENRIVO.My.Application
        Dim e As New StartupEventArgs(New ReadOnlyCollection(Of String)(args))
        app.GetType().GetMethod("MyApplication_Startup", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, {app, e})
        Return GetType(WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
    End Function

    <Fact>
    Public Sub StartWithAUrlOpensOneWindowWithOneTabOnThatPage()
        RENRIVO.My.Settings.first = False
        RENRIVO.My.Settings.requiresettingsupdate = False
        RENRIVO.My.Settings.tabbing = True
        Dim url = LocalSite.Serve(Function(ctx) "<html><head><title>Start page</title></head><body>hello</body></html>") & "start"
        Startup(url)
        Dim win = RENRIVO.My.Forms.mainform
        Assert.True(win.Visible)
        Dim tab = Assert.Single(win.Tabs)
        Assert.Same(tab, win.SelectedTab)
        Dim ni = Assert.IsType(Of RENRIVO.newinstance)(tab.Content)
        Assert.Equal(New Uri(url), ni.WebControl1.Source)
        WindowThread.WaitFor(Function() ni.WebControl1.Title = "Start page")
        Assert.Equal("Start page", ni.WebControl1.Title)
        win.Close()
    End Sub

    <Fact>
    Public Sub AStartAfterAnUncleanExitRestoresTheSessionWithTheNotice()
        RENRIVO.My.Settings.first = False
        RENRIVO.My.Settings.requiresettingsupdate = False
        RENRIVO.My.Settings.tabbing = True
        RENRIVO.My.Settings.sessionrestorestatus = True
        RENRIVO.My.Settings.sessionrestoreurl = LocalSite.Serve(Function(ctx) "<html><head><title>Left page</title></head><body>hello</body></html>") & "left"
        Startup()
        Dim ni = Assert.IsType(Of RENRIVO.newinstance)(Assert.Single(RENRIVO.My.Forms.mainform.Tabs).Content)
        WindowThread.WaitFor(Function() ni.WebControl1.Title = "Left page")
        Assert.Equal(RENRIVO.My.Settings.sessionrestoreurl, ni.WebControl1.Source.ToString)
        Assert.True(ni.notificationbox.Visible)
        Assert.StartsWith("The application was not closed successfully", ni.notificationtext.Text)
        Assert.False(RENRIVO.My.Settings.sessionrestorestatus)
        RENRIVO.My.Forms.mainform.Close()
    End Sub

    <Fact>
    Public Sub FirstRunShowsTheSettingsDialog()
        RENRIVO.My.Settings.requiresettingsupdate = False
        RENRIVO.My.Settings.first = True
        Try
            Assert.Same(RENRIVO.My.Forms.setsettingsdialog, Startup())
        Finally
            RENRIVO.My.Settings.first = False
        End Try
    End Sub

    <Fact>
    Public Sub RewebClearingCookiesKeepsTheRestOfTheDataFolder()
        ' reweb.exe in a folder of its own whose "RENRIVO.exe" is a copy of reweb.exe: the data
        ' folder is then that copy's (under XDG_CONFIG_HOME), and the restart it does ends at once.
        Dim folder = Path.Combine(Path.GetTempPath(), "reweb" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim reweb = Path.Combine(Path.GetDirectoryName(GetType(StartTests).Assembly.Location), "..", "..", "..", "..", "RENRIVO", "src", "bin", "Debug", "net48", "reweb.exe")
        File.Copy(reweb, Path.Combine(folder, "reweb.exe"))
        File.Copy(reweb, Path.Combine(folder, "RENRIVO.exe"))
        Dim data = Path.Combine(folder, "config", "reweb", "reweb", "Browserdata")
        Directory.CreateDirectory(Path.Combine(data, "Cache"))
        File.WriteAllText(Path.Combine(data, "Cookies"), "jar")
        File.WriteAllText(Path.Combine(data, "Cache", "page"), "cached")
        File.WriteAllText(Path.Combine(data, "appdata.YHIST"), "<User_History_Backup/>")
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(folder, "reweb.exe") & """ WEBLINK.CLEAR.COOKIES=TRUE") With {.UseShellExecute = False}
        psi.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(folder, "config")
        Using p = Process.Start(psi)
            Assert.True(p.WaitForExit(60000))
            Assert.Equal(0, p.ExitCode)
        End Using
        Assert.False(File.Exists(Path.Combine(data, "Cookies")))
        Assert.True(File.Exists(Path.Combine(data, "Cache", "page")))
        Assert.True(File.Exists(Path.Combine(data, "appdata.YHIST")))
        Directory.Delete(folder, True)
    End Sub
End Class
