Imports RENRIVO

' The tab's context menus, translation and notes, right-clicking the page
' as a user does.
<Collection("windows")>
Public Class ContextMenuTests

    <Fact>
    Public Sub ALinkGetsTheLinkMenuAnEditFieldTheEditMenuAnAddressTheMailMenu()
        Dim site = ServeHome()
        Dim tab = OpenTab(site, "Page home")

        MouseOn(tab, "second page", MouseButtons.Right)
        Assert.True(WindowThread.Run(Function() tab.linkmenu.Visible AndAlso Not tab.editmenu.Visible))
        Dim n = WindowThread.Run(Function() RENRIVO.My.Forms.mainform.Tabs.Count)
        WindowThread.Run(Sub() tab.ToolStripMenuItem28.PerformClick())
        Assert.Equal(n + 1, WindowThread.Run(Function() RENRIVO.My.Forms.mainform.Tabs.Count))
        Assert.Equal(site & "two", WindowThread.Run(Function() CType(RENRIVO.My.Forms.mainform.SelectedTab.Content, newinstance).WebControl1.Source.ToString))
        WindowThread.Run(Sub() RENRIVO.My.Forms.mainform.SelectedTab = RENRIVO.My.Forms.mainform.Tabs.First(Function(t) t.Content Is tab))

        MouseOn(tab, "abc", MouseButtons.Right)
        Assert.True(WindowThread.Run(Function() tab.editmenu.Visible AndAlso Not tab.linkmenu.Visible))
        WindowThread.Run(Sub()
                             tab.editmenu.Close()
                             Clipboard.SetText("XY")
                             tab.ToolStripMenuItem22.PerformClick()
                         End Sub)
        Assert.Contains("XY", WindowThread.Run(Function() tab.WebControl1.Controls(0).Text))
        WindowThread.Run(Sub() tab.ToolStripMenuItem23.PerformClick())
        Assert.DoesNotContain("XY", WindowThread.Run(Function() tab.WebControl1.Controls(0).Text))

        MouseOn(tab, "a@example.org", MouseButtons.Right, True)
        Assert.Equal("Mailt to a@example.org", WindowThread.Run(Function() tab.MailtToemailToolStripMenuItem.Text))
        WindowThread.Run(Sub() tab.emailinkmenu.Close())
        MouseOn(tab, "b@example.net", MouseButtons.Right, True)
        Assert.Equal("Mailt to b@example.net", WindowThread.Run(Function() tab.MailtToemailToolStripMenuItem.Text))
        WindowThread.Run(Sub() tab.emailinkmenu.Close())

        ' A selected address keeps its case.
        MouseOn(tab, "http://example.com/Abc", MouseButtons.Right, True)
        Assert.Equal("Open http://example.com/Abc", WindowThread.Run(Function() tab.OpenlinkToolStripMenuItem.Text))
        WindowThread.Run(Sub() tab.contentmenu.Close())
    End Sub

    <Fact>
    Public Sub ASelectionBecomesANoteThatTheSummaryLists()
        Dim site = ServeHome()
        Dim tab = OpenTab(site, "Page home")
        RENRIVO.My.Settings.notes.Clear()
        MouseOn(tab, "kittens", MouseButtons.Right, True)
        Assert.True(WindowThread.Run(Function() tab.contentmenu.Visible AndAlso Not tab.OpenlinkToolStripMenuItem.Enabled))
        WhenShown(Of addnote)(Sub(f) f.Button1.PerformClick())
        WindowThread.Run(Sub()
                             tab.contentmenu.Close()
                             tab.MakeANoteToolStripMenuItem.PerformClick()
                         End Sub)
        Assert.Equal({"Page home²²kittens"}, RENRIVO.My.Settings.notes.Cast(Of String).ToArray)

        Dim s = WindowThread.Run(Function()
                                     Dim f As New summary
                                     f.Show()
                                     Return f
                                 End Function)
        Assert.True(WindowThread.WaitFor(Function() s.DataGridView4.Rows.Count = 1))
        Assert.Equal("kittens", WindowThread.Run(Function() s.DataGridView4.Rows(0).Cells(1).Value))
        WindowThread.Run(Sub() s.Close())
    End Sub

    <Fact>
    Public Sub AChosenLanguageTranslatesThePageThroughItsCode()
        Dim site = ServeHome()
        Dim tab = OpenTab(site, "Page home")
        Dim loads = TabPages.Loads(tab)
        ' The page address that the translation request carries in its u parameter.
        Dim translated = Function(load As String) Uri.UnescapeDataString(New Uri(load).Query.Split("&"c).First(Function(p) p.StartsWith("u=")).Substring(2))
        WhenShown(Of translationprompt)(Sub(f)
                                            f.ComboBox2.SelectedItem = "German"
                                            f.Button1.PerformClick()
                                        End Sub)
        WindowThread.Run(Sub() tab.ChooseToolStripMenuItem.PerformClick())
        Assert.StartsWith("http://translate.google.com/translate?sl=auto&tl=de&u=", loads(0))
        Assert.Equal(site, translated(loads(0)))
        Assert.True(WindowThread.Run(Function() tab.notificationbox.Visible AndAlso tab.notificationtext.Text.StartsWith("The website has been translated!")))

        ' An address with its own query and fragment goes whole, as the one u parameter.
        Go(tab, site & "?a=1&b=2#top")
        Assert.True(WindowThread.WaitFor(Function() tab.Text = "Page home" AndAlso Not tab.WebControl1.IsLoading))
        WindowThread.Run(Sub() tab.UrduToolStripMenuItem.PerformClick())
        Assert.StartsWith("http://translate.google.com/translate?sl=auto&tl=ur&u=", loads.Last)
        Assert.Equal(site & "?a=1&b=2#top", translated(loads.Last))
    End Sub
End Class
