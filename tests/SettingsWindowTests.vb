<Collection("windows")>
Public Class SettingsWindowTests
    Private Shared ReadOnly Property Settings As RENRIVO.My.MySettings
        Get
            Return RENRIVO.My.MySettings.Default
        End Get
    End Property

    <Fact>
    Public Sub ChoosingASearchEngineChangesTheSearchString()
        Dim name = "Engine " & Guid.NewGuid().ToString("N")
        Settings.searchprovidordb.Add(name)
        Settings.searchenginestringcollection.Add("http://127.0.0.1:1/search?q=")
        Try
            WindowThread.FreshDataFolder()
            Dim f = WindowThread.Run(Function()
                                         Dim w As New RENRIVO.settings
                                         w.Show()
                                         Return w
                                     End Function)
            WindowThread.Run(Sub()
                                 f.searchengine.SelectedItem = name
                                 f.Button4.PerformClick()
                             End Sub)
            Assert.Equal("http://127.0.0.1:1/search?q=", Settings.currentsearchstring)
            Assert.Equal(name, Settings.currentsearchengine)

            ' A name that is not in the list keeps the engine and search string in use.
            WindowThread.Run(Sub()
                                 f.searchengine.Items.Add("Unknown")
                                 f.searchengine.SelectedItem = "Unknown"
                                 f.Button4.PerformClick()
                                 f.Close()
                             End Sub)
            Assert.Equal("http://127.0.0.1:1/search?q=", Settings.currentsearchstring)
            Assert.Equal(name, Settings.currentsearchengine)
        Finally
            Settings.searchenginestringcollection.RemoveAt(Settings.searchprovidordb.IndexOf(name))
            Settings.searchprovidordb.Remove(name)
        End Try
    End Sub

    <Fact>
    Public Sub AHomepageNeedsAKnownDomainAndMayHaveAPath()
        Assert.True(RENRIVO.settings.isvalidurl("example.com"))
        Assert.True(RENRIVO.settings.isvalidurl("http://example.com/page"))
        Assert.False(RENRIVO.settings.isvalidurl("example.invalid"))
        Assert.False(RENRIVO.settings.isvalidurl("exa mple.com"))

        ' Set takes an address with a path after the domain
        WindowThread.Run(Sub()
                             Dim f As New RENRIVO.settings
                             f.Show()
                             f.homepage.Text = "http://example.com/page"
                             f.Button1.PerformClick()
                             f.Close()
                         End Sub)
        Assert.Equal("http://example.com/page", Settings.homepage)

        ' "Use current page" takes the page of the tab that opened the window by weblink://settings/
        Dim site = TabPages.ServeHome()
        Dim tab = LocalSite.OpenTab(site & "one", "Page one")
        TabPages.Go(tab, "weblink://settings/")
        Dim shown As RENRIVO.settings = Nothing
        Assert.True(WindowThread.WaitFor(Function()
                                             shown = Application.OpenForms.OfType(Of RENRIVO.settings).FirstOrDefault()
                                             Return shown IsNot Nothing
                                         End Function))
        WindowThread.Run(Sub() shown.Button2.PerformClick())
        Assert.Equal(site & "one", Settings.homepage)
    End Sub
End Class
