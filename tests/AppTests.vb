Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

' Save a page as an app: the tab's "Save as Application" wizard writes a launcher, and
' the app argument it carries opens the page as an app window when the program starts with it.
<Collection("windows")>
Public Class AppTests
    Private Const AppArgument As String = "RENRIVO<APPVERSION_RC1><BROWSERAPP><ENGINE_R9>&var="

    Private Shared Function Page(dir As String) As String
        Dim file = Path.Combine(dir, "app.html")
        IO.File.WriteAllText(file, "<html><head><title>Calc App</title></head><body>sums</body></html>")
        Return New Uri(file).AbsoluteUri
    End Function

    <Fact>
    Public Sub SavedAppLauncherStartsTheProgramWithTheAppArgumentForThePage()
        Dim dir = WindowThread.FreshDataFolder()
        Dim url = Page(dir)
        Dim tab = WindowThread.Run(Function()
                                       RENRIVO.My.MyProject.Forms.stp.start(url)
                                       Return CType(RENRIVO.My.MyProject.Forms.mainform.SelectedTab.Content, RENRIVO.newinstance)
                                   End Function)
        Assert.True(WindowThread.WaitFor(Function() tab.WebControl1.Title = "Calc App"))

        ' The wizard opens modal from the tab's menu; it is saved into the test folder, with a
        ' quicker progress timer.
        Dim shown As String = Nothing
        WindowThread.Run(Sub()
                             Dim t As New Timer With {.Interval = 100}
                             AddHandler t.Tick, Sub()
                                                    Dim w = Application.OpenForms.OfType(Of RENRIVO.saveasapp)().FirstOrDefault()
                                                    If w Is Nothing OrElse Not w.save.Enabled Then Return
                                                    t.Stop()
                                                    shown = w.url.Text
                                                    w.savepath.Text = dir
                                                    w.Timer1.Interval = 20
                                                    w.save.PerformClick()
                                                End Sub
                             t.Start()
                             tab.ToolStripMenuItem12.PerformClick()
                             t.Dispose()
                         End Sub)

        Assert.Equal(url, shown)
        ' The launcher run with a "mono" that only records what it is given.
        Dim bin = Path.Combine(dir, "bin")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "mono"), "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" > """ & Path.Combine(dir, "args") & """" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(bin, "mono") & """").WaitForExit()
        Dim psi As New ProcessStartInfo("sh", """" & Path.Combine(dir, "Calc App.lnk") & """") With {.UseShellExecute = False}
        psi.EnvironmentVariables("PATH") = bin & ":" & Environment.GetEnvironmentVariable("PATH")
        Process.Start(psi).WaitForExit()
        ' Target is the running program: RENRIVO.exe when a user saves, the test runner here.
        Assert.Equal({Application.ExecutablePath, AppArgument & url}, File.ReadAllLines(Path.Combine(dir, "args")))
    End Sub

    <Fact>
    Public Sub StartWithTheAppArgumentOpensThePageInAnAppWindow()
        Dim url = Page(WindowThread.FreshDataFolder())
        RENRIVO.My.Settings.first = False
        RENRIVO.My.Settings.requiresettingsupdate = False
        Dim app = WindowThread.Run(Function()
                                       Dim a = RENRIVO.My.Application
                                       Dim e As New StartupEventArgs(New ReadOnlyCollection(Of String)({AppArgument & url}))
                                       a.GetType().GetMethod("MyApplication_Startup", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(a, {a, e})
                                       Return Application.OpenForms.OfType(Of RENRIVO.newinstance)().LastOrDefault(Function(f) f.Isapp)
                                   End Function)
        Assert.NotNull(app)
        Assert.Equal(url, WindowThread.Run(Function() app.WebControl1.Source.AbsoluteUri))
        Assert.True(WindowThread.WaitFor(Function() app.WebControl1.Title = "Calc App"))
        WindowThread.Run(Sub()
                             Assert.True(app.Visible)
                             Assert.True(app.urlTextBox.ReadOnly)
                             app.Close()
                         End Sub)

        ' A second launch with the editable app argument hands the page whole to the running one,
        ' which opens it in an app window whose address can be edited.
        Dim edit = WindowThread.Run(Function()
                                        Dim a = RENRIVO.My.Application
                                        Dim e As New StartupNextInstanceEventArgs(New ReadOnlyCollection(Of String)({AppArgument.Replace("&var=", "&edit=true&var=") & url}), True)
                                        a.GetType().GetMethod("MyApplication_StartupNextInstance", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(a, {a, e})
                                        Return Application.OpenForms.OfType(Of RENRIVO.newinstance)().LastOrDefault(Function(f) f IsNot app)
                                    End Function)
        Assert.Equal(url, WindowThread.Run(Function() edit.WebControl1.Source.AbsoluteUri))
        WindowThread.Run(Sub()
                             Assert.False(edit.urlTextBox.ReadOnly)
                             edit.Close()
                         End Sub)
    End Sub
End Class
