Imports System.Reflection
Imports RENRIVO

' The tab (newinstance) as stp opens it, driven as a user drives it, against pages served from
' this machine.
Friend Module TabPages
    Friend Const Home As String = "<html><head><title>Page home</title></head><body><p>Some kittens and a <a href=""/two"">second page</a>.</p>" &
        "<p><a href=""/two"" target=""_blank"">new window</a></p><p>Mail a@example.org or b@example.net</p><p>See http://example.com/Abc</p>" &
        "<p>Name: <input type=""text"" id=""name"" value=""abc""></p></body></html>"

    ''' <summary>Serves Home at /, a page titled after its path elsewhere; /slow answers after two seconds.</summary>
    Friend Function ServeHome() As String
        Return LocalSite.Serve(Function(ctx)
                                   Dim p = ctx.Request.Url.AbsolutePath.Trim("/"c)
                                   If p = "slow" Then Threading.Thread.Sleep(2000)
                                   Return If(p = "", Home, "<html><head><title>Page " & p & "</title></head><body>text of " & p & "</body></html>")
                               End Function)
    End Function

    Friend Function Ctl(Of T As Control)(tab As Form, name As String) As T
        Return CType(tab.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Raises a protected Control event method (OnClick, OnKeyDown, OnMouseUp...).</summary>
    Friend Sub Raise(c As Control, method As String, e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    ''' <summary>Types text into the address bar and presses Enter.</summary>
    Friend Sub Go(tab As newinstance, text As String)
        WindowThread.Run(Sub()
                             tab.urlTextBox.Text = text
                             Raise(tab.urlTextBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                         End Sub)
    End Sub

    ''' <summary>A mouse button released on the first place the page shows text (with that text selected first, if select).</summary>
    Friend Sub MouseOn(tab As newinstance, text As String, button As MouseButtons, Optional [select] As Boolean = False)
        WindowThread.Run(Sub()
                             Dim view = CType(tab.WebControl1.Controls(0), RichTextBox)
                             Dim i = view.Text.IndexOf(text)
                             view.Select(i, If([select], text.Length, 0))
                             Dim p = view.GetPositionFromCharIndex(i + 1)
                             Raise(view, "OnMouseUp", New MouseEventArgs(button, 1, p.X + 2, p.Y + 2, 0))
                         End Sub)
    End Sub

    ''' <summary>When a dialog of type T opens, act on it (on the window thread), once.</summary>
    Friend Sub WhenShown(Of T As Form)(act As Action(Of T))
        WindowThread.Run(Sub()
                             Dim tm As New Timer With {.Interval = 50}
                             AddHandler tm.Tick, Sub()
                                                     Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso x.Modal)
                                                     If f Is Nothing Then Return
                                                     tm.Dispose()
                                                     act(f)
                                                 End Sub
                             tm.Start()
                         End Sub)
    End Sub

    ''' <summary>Addresses the tab starts loading from now on.</summary>
    Friend Function Loads(tab As newinstance) As List(Of String)
        Dim l As New List(Of String)
        WindowThread.Run(Sub() AddHandler tab.WebControl1.LoadingFrame, Sub(s, e) l.Add(e.Url.ToString))
        Return l
    End Function
End Module

<Collection("windows")>
Public Class TabTests

    <Fact>
    Public Sub AddressBarGoesToAnAddressAHostAWordOrASearch()
        RENRIVO.My.Settings.defdomainend = ".com"
        RENRIVO.My.Settings.currentsearchstring = "http://search.example/?q="
        Assert.Equal("https://example.org/x", newinstance.addressof_input(" https://example.org/x "))
        Assert.Equal("http://example.org", newinstance.addressof_input("example.org"))
        Assert.Equal("http://intranet.com", newinstance.addressof_input("intranet"))
        Assert.Equal("http://search.example/?q=two%20words", newinstance.addressof_input("two words"))

        Dim site = ServeHome()
        Dim tab = OpenTab(site, "Page home")
        Go(tab, site.Substring(7) & "typed")
        Assert.True(WindowThread.WaitFor(Function() tab.Text = "Page typed"))
        Assert.Equal(site & "typed", WindowThread.Run(Function() tab.urlTextBox.Text))
        Assert.Equal("Page typed", WindowThread.Run(Function() RENRIVO.My.Forms.mainform.SelectedTab.Caption))
        Assert.Contains(site & "typed", RENRIVO.My.Settings.visitedurls.Cast(Of String))
        Assert.Contains(RENRIVO.My.Settings.historycollection.Cast(Of String), Function(h) h.StartsWith("Page typed²²" & site & "typed²²"))
    End Sub

    <Fact>
    Public Sub BackForwardReloadStopAndHome()
        Dim site = ServeHome()
        Dim tab = OpenTab(site & "one", "Page one")
        Go(tab, site & "two")
        Assert.True(WindowThread.WaitFor(Function() tab.Text = "Page two" AndAlso Not tab.WebControl1.IsLoading))
        WindowThread.Run(Sub() Raise(tab.backButton, "OnClick", EventArgs.Empty))
        Assert.True(WindowThread.WaitFor(Function() tab.Text = "Page one" AndAlso tab.WebControl1.CanGoForward))
        WindowThread.Run(Sub() Raise(tab.forwardButton, "OnClick", EventArgs.Empty))
        Assert.True(WindowThread.WaitFor(Function() tab.Text = "Page two" AndAlso Not tab.WebControl1.IsLoading))

        Dim loads = TabPages.Loads(tab)
        Dim loadunload = Ctl(Of PictureBox)(tab, "loadunload")
        WindowThread.Run(Sub() Raise(loadunload, "OnClick", EventArgs.Empty))
        Assert.True(WindowThread.WaitFor(Function() loads.Count = 1 AndAlso Not tab.WebControl1.IsLoading))
        Assert.Equal(site & "two", loads(0))

        Go(tab, site & "slow")
        Assert.True(WindowThread.Run(Function() tab.WebControl1.IsLoading AndAlso tab.loading.Visible))
        WindowThread.Run(Sub() Raise(loadunload, "OnClick", EventArgs.Empty))
        Assert.False(WindowThread.Run(Function() tab.WebControl1.IsLoading OrElse tab.loading.Visible))
        Threading.Thread.Sleep(2500)
        Assert.Equal("Page two", WindowThread.Run(Function() tab.Text))

        Go(tab, "weblink://home/")
        Dim home = Awesomium.Core.WebCore.Configuration.HomeURL.ToString
        Assert.True(WindowThread.WaitFor(Function() loads.Contains(home) AndAlso Not tab.WebControl1.IsLoading))
    End Sub

    <Fact>
    Public Sub ZoomInOutAndResetShowTheirFigure()
        Dim site = ServeHome()
        Dim tab = OpenTab(site & "zoom", "Page zoom")
        WindowThread.Run(Sub() tab.ToolStripMenuItem16.PerformClick())
        Assert.Equal("ZOOM 120%", WindowThread.Run(Function() tab.zoomshow.Text))
        Assert.True(WindowThread.Run(Function() tab.zoomshow.Visible AndAlso tab.WebControl1.Zoom > 100))
        WindowThread.Run(Sub()
                             tab.ZoomOutToolStripMenuItem.PerformClick()
                             tab.ZoomOutToolStripMenuItem.PerformClick()
                         End Sub)
        Assert.Equal("ZOOM 80%", WindowThread.Run(Function() tab.zoomshow.Text))
        WindowThread.Run(Sub() Raise(tab.zoomshow, "OnClick", EventArgs.Empty))
        Assert.Equal(100, WindowThread.Run(Function() tab.WebControl1.Zoom))
        Assert.False(WindowThread.Run(Function() tab.zoomshow.Visible))
    End Sub

    <Fact>
    Public Sub FindSelectsTheTextOrSaysNothingWasFound()
        Dim site = ServeHome()
        Dim tab = OpenTab(site, "Page home")
        WindowThread.Run(Sub() tab.FindToolStripMenuItem.PerformClick())
        Assert.True(WindowThread.Run(Function() tab.find.Visible))
        WindowThread.Run(Sub()
                             tab.findtext.Text = "kittens"
                             Raise(tab.findtext, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                         End Sub)
        Assert.Equal("kittens", WindowThread.Run(Function() tab.WebControl1.Selection.Text))
        WindowThread.Run(Sub()
                             tab.findtext.Text = "zebra"
                             Raise(tab.findtext, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                         End Sub)
        Assert.True(WindowThread.Run(Function() tab.itemfound.Visible AndAlso tab.itemfound.Text = "No results found!"))
    End Sub

    <Fact>
    Public Sub NewTabPrivateTabAndATargetBlankLinkOpenTabs()
        Dim site = ServeHome()
        Dim tab = OpenTab(site, "Page home")
        Dim tabs = Function() WindowThread.Run(Function() RENRIVO.My.Forms.mainform.Tabs.Count)
        Dim n = tabs()
        WindowThread.Run(Sub() tab.NewTabToolStripMenuItem.PerformClick())
        Assert.Equal(n + 1, tabs())
        WindowThread.Run(Sub() tab.NewInfinityExperienceTabToolStripMenuItem.PerformClick())
        Assert.Equal(n + 2, tabs())
        Dim priv = WindowThread.Run(Function() CType(RENRIVO.My.Forms.mainform.SelectedTab.Content, newinstance))
        Assert.True(priv.isprivate AndAlso priv.IsChild)

        WindowThread.Run(Sub() RENRIVO.My.Forms.mainform.SelectedTab = RENRIVO.My.Forms.mainform.Tabs.First(Function(t) t.Content Is tab))
        MouseOn(tab, "new window", MouseButtons.Left)
        Assert.Equal(n + 3, tabs())
        Dim opened = WindowThread.Run(Function() CType(RENRIVO.My.Forms.mainform.SelectedTab.Content, newinstance))
        Assert.True(WindowThread.WaitFor(Function() opened.Text = "Page two"))
        Assert.Equal("Page home", WindowThread.Run(Function() tab.Text))
    End Sub

    <Fact>
    Public Sub SavePagePrintToFileAndViewSource()
        Dim site = ServeHome()
        Dim tab = OpenTab(site & "keep", "Page keep")
        Dim dir = Path.Combine(Path.GetTempPath(), "weblink-save-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file = Path.Combine(dir, "kept.html")
        WhenSaveDialog(file)
        WindowThread.Run(Sub() tab.SavePageAsToolStripMenuItem.PerformClick())
        Assert.Contains("text of keep", IO.File.ReadAllText(file))

        WindowThread.Run(Sub() tab.FolderBrowserDialog1.SelectedPath = dir)
        WhenDialogButton("OK")
        WindowThread.Run(Sub() tab.PrintPDFToolStripMenuItem.PerformClick())
        Assert.True(WindowThread.WaitFor(Function() Directory.GetFiles(dir).Length = 2))
        Assert.True(WindowThread.WaitFor(Function() tab.notificationtext.Text.StartsWith("Print complete")))

        WindowThread.Run(Sub() tab.ToolStripMenuItem10.PerformClick())
        Dim src = WindowThread.Run(Function() CType(RENRIVO.My.Forms.mainform.SelectedTab.Content, newinstance))
        Assert.True(WindowThread.WaitFor(Function() Not src.WebControl1.IsLoading AndAlso src.WebControl1.Source.ToString = site & "keep"))
        Assert.True(WindowThread.Run(Function() src.WebControl1.IsSourceView AndAlso src.WebControl1.Controls(0).Text.Contains("<title>Page keep</title>")))
    End Sub

    ''' <summary>Types the file name into the next file dialog and presses Save.</summary>
    Private Shared Sub WhenSaveDialog(file As String)
        WhenShown(Of Form)(Sub(f)
                               Dim box = All(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                               box.Text = file
                               All(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
                           End Sub)
    End Sub

    Private Shared Sub WhenDialogButton(text As String)
        WhenShown(Of Form)(Sub(f) All(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = text).PerformClick())
    End Sub

    Private Shared Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    <Fact>
    Public Sub AnUnknownSchemeAsksThroughDialog4AndWeblinkAddressesOpenTheProgramsWindows()
        Dim site = ServeHome()
        Dim tab = OpenTab(site, "Page home")
        Dim asked As Boolean
        WhenShown(Of Dialog4)(Sub(d)
                                  asked = True
                                  d.Cancel_Button.PerformClick()
                              End Sub)
        Go(tab, "foo://bar/")
        Assert.True(WindowThread.WaitFor(Function() asked AndAlso tab.WebControl1.Source.Scheme = "data" AndAlso Not tab.WebControl1.IsLoading))

        Dim errors As New List(Of Exception)
        WindowThread.Run(Sub() AddHandler Application.ThreadException, Sub(s, e) errors.Add(e.Exception))
        ' An update server on this machine that takes the request and never answers keeps the check busy.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        RENRIVO.My.Settings.updateserver = "http://127.0.0.1:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port & "/"
        Go(tab, "weblink://update/")
        Assert.True(WindowThread.WaitFor(Function() RENRIVO.My.Forms.stp.BackgroundWorker1.IsBusy))
        Go(tab, "weblink://update/")
        Threading.Thread.Sleep(500)
        Assert.Empty(errors)
        silent.Stop()

        Go(tab, "weblink://summary/")
        Assert.True(WindowThread.WaitFor(Function() RENRIVO.My.Forms.summary.Visible))
        WindowThread.Run(Sub() RENRIVO.My.Forms.summary.Close())
    End Sub

    <Fact>
    Public Sub CompressModesTakeTheImagesOrTheScriptsOutOfTheNextLoadedPage()
        Dim site = LocalSite.Serve(Function(ctx) "<html><head><title>Pictures</title><script>var x = 1;</script></head><body><p>Two <img src=""/a.png"" alt=""a""> pictures <img src=""/b.png""></p></body></html>")
        Dim tab = OpenTab(site, "Pictures")
        Dim view = tab.WebControl1.Controls(0)
        Assert.Equal("Two [image: a] pictures [image]", WindowThread.Run(Function() view.Text))
        Dim compress = Sub(images As Boolean)
                           WhenShown(Of compressopt)(Sub(f)
                                                         If images Then f.RadioButton3.Checked = True Else f.RadioButton2.Checked = True
                                                         f.OK_Button.PerformClick()
                                                     End Sub)
                           WindowThread.Run(Sub() tab.CompressThisPageToolStripMenuItem.PerformClick())
                           WindowThread.Run(Sub() tab.WebControl1.Reload(True))
                       End Sub
        compress(True)
        Assert.True(WindowThread.WaitFor(Function() view.Text = "Two pictures"))
        compress(False)
        Assert.True(WindowThread.WaitFor(Function() tab.WebControl1.ExecuteJavascriptWithResult("document.getElementsByTagName('script').length").ToString = "0"))
        Assert.Equal("Two [image: a] pictures [image]", WindowThread.Run(Function() view.Text))
    End Sub

    <Fact>
    Public Sub TheCompressIndicatorShowsWhileAModeIsOnAndOpensItsOptions()
        RENRIVO.My.Settings.compressmode = 2
        Dim tab = OpenTab(ServeHome(), "Page home")
        Assert.True(WindowThread.Run(Function() tab.compressionnotifier.Visible))
        WhenShown(Of compressopt)(Sub(f)
                                      f.RadioButton1.Checked = True
                                      f.OK_Button.PerformClick()
                                  End Sub)
        WindowThread.Run(Sub() Raise(tab.compressionnotifier, "OnClick", EventArgs.Empty))
        WindowThread.Run(Sub() tab.WebControl1.Reload(True))
        Assert.True(WindowThread.WaitFor(Function() Not tab.compressionnotifier.Visible))
    End Sub

    <Fact>
    Public Sub ANotificationShowsAndClosesByTimeOrByItsButton()
        Dim site = ServeHome()
        Dim tab = OpenTab(site, "Page home")
        WindowThread.Run(Sub() NotificationManager.Show(tab.WebControl1, "Hello there", Drawing.Color.Blue, 300))
        Assert.True(WindowThread.Run(Function() tab.notificationbox.Visible AndAlso tab.notificationtext.Text = "Hello there"))
        Assert.True(WindowThread.WaitFor(Function() Not tab.notificationbox.Visible, 5))
        WindowThread.Run(Sub() NotificationManager.Show(tab.WebControl1, "Again", Drawing.Color.Blue, 60000))
        WindowThread.Run(Sub() Raise(tab.closenotificationbox, "OnClick", EventArgs.Empty))
        Assert.False(WindowThread.Run(Function() tab.notificationbox.Visible))
    End Sub
End Class
