Imports RENRIVO

<Collection("windows")>
Public Class AutofillTests
    Private Const LoginPage As String = "<html><head><title>Sign in</title></head><body><form action=""/search""><input type=""text"" id=""q"" name=""q""></form><form method=""post"" action=""/done"">" &
        "<input type=""email"" id=""email"" name=""email""><input type=""password"" id=""pwd"" name=""pwd""><input type=""submit"" value=""Sign in""></form></body></html>"

    ''' <summary>Serves the login page (or page, with #port made the server's port); a post to /done is kept in posted.</summary>
    Private Shared Function LoginSite(posted As List(Of String), Optional page As String = LoginPage) As String
        Return LocalSite.Serve(Function(ctx)
                                   If ctx.Request.HttpMethod = "POST" Then
                                       Using r As New StreamReader(ctx.Request.InputStream)
                                           SyncLock posted
                                               posted.Add(ctx.Request.Url.AbsolutePath & " " & r.ReadToEnd())
                                           End SyncLock
                                       End Using
                                       Return "<html><head><title>Welcome</title></head><body>signed in</body></html>"
                                   End If
                                   Return page.Replace("#port", CStr(ctx.Request.Url.Port))
                               End Function)
    End Function

    Private Shared Function Field(tab As newinstance, id As String) As String
        Return WindowThread.Run(Function() tab.WebControl1.ExecuteJavascriptWithResult("document.getElementById('" & id & "').value").ToString)
    End Function

    ''' <summary>Types into the page's field shown as "[name: ", as a user does: keys into the text view.</summary>
    Private Shared Sub Type(tab As newinstance, name As String, text As String)
        WindowThread.Run(Sub()
                             Dim view = CType(tab.WebControl1.Controls(0), TextBoxBase)
                             view.Select(view.Text.IndexOf("[" & name & ": ") + name.Length + 3, 0)
                             For Each c In text
                                 Raise(view, "OnKeyPress", New KeyPressEventArgs(c))
                             Next
                         End Sub)
    End Sub

    <Fact>
    Public Sub ALoginSubmittedInThePageIsSavedEncryptedAndFilledOnTheNextVisit()
        Dim s = RENRIVO.My.Settings
        s.af.Rows.Clear()
        s.autofillhosts.Clear()
        s.afenabled = True
        Dim posted As New List(Of String)
        Dim site = LoginSite(posted)
        Dim tab = SignInAndRemember(site, {"email", "me@example.org", "pwd", "it's s3cret"})
        Assert.Equal({"/done email=me%40example.org&pwd=it%27s%20s3cret"}, posted)

        Dim row = s.af.Rows.Cast(Of DataRow).Single()
        Assert.Equal({"127.0.0.1", "me@example.org", "email", "pwd"}, {row(0), row(1), row(3), row(4)})
        Assert.DoesNotContain("s3cret", row(2).ToString)
        Assert.Contains("127.0.0.1", s.autofillhosts.Cast(Of String))

        VisitLogin(tab, site)
        Assert.Equal({"me@example.org", "it's s3cret"}, {Field(tab, "email"), Field(tab, "pwd")})

        ' Page info tells of the saved login; its list shows the password decrypted, masked.
        Dim autofill As String = Nothing, saved As String() = Nothing
        WhenShown(Of pageinfo)(Sub(info)
                                   autofill = info.autofill.Text
                                   info.BeginInvoke(Sub()
                                                        LocalSite.ClickLink(info.LinkLabel2)
                                                        info.Close()
                                                    End Sub)
                               End Sub)
        WhenShown(Of autofillinformation)(Sub(f)
                                              saved = f.DataGridView1.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) {CStr(r.Cells(0).Value), CStr(r.Cells(1).Value)}).ToArray
                                              f.Close()
                                          End Sub)
        WindowThread.Run(Sub() tab.WebControl1.RequestPageInfo())
        Assert.True(WindowThread.WaitFor(Function() saved IsNot Nothing))
        Assert.Equal("Autofill information is present for this page", autofill)
        Assert.Equal({"me@example.org", "***********"}, saved)
    End Sub

    ''' <summary>Loads the page at site/login in the tab and waits until it has loaded.</summary>
    Private Shared Sub VisitLogin(tab As newinstance, site As String)
        WindowThread.Run(Sub() tab.WebControl1.Source = New Uri(site & "login"))
        Assert.True(WindowThread.WaitFor(Function() tab.Text = "Sign in" AndAlso Not tab.WebControl1.IsLoading))
    End Sub

    ''' <summary>Types the fields of the page at site/login, submits it and presses Remember on the bar.</summary>
    Private Shared Function SignInAndRemember(site As String, fields As String(), Optional tab As newinstance = Nothing) As newinstance
        If tab Is Nothing Then tab = LocalSite.OpenTab(site & "login", "Sign in") Else VisitLogin(tab, site)
        For i = 0 To fields.Length - 1 Step 2
            Type(tab, fields(i), fields(i + 1))
        Next
        WindowThread.Run(Sub() Raise(tab.WebControl1.Controls(0), "OnKeyDown", New KeyEventArgs(Keys.Enter)))
        Assert.True(WindowThread.WaitFor(Function() tab.Text = "Welcome" AndAlso tab.passremember.Visible))
        WindowThread.Run(Sub() LocalSite.ClickLink(tab.LinkLabel3))
        Return tab
    End Function

    <Fact>
    Public Sub EachRememberPromptNamesTheHostOfItsOwnLogin()
        RENRIVO.My.Settings.afenabled = True
        Dim site = LoginSite(New List(Of String))
        Dim tab = SignInAndRemember(site, {"email", "me@example.org", "pwd", "s3cret"})
        Assert.Contains("for 127.0.0.1?", tab.Label1.Text)
        SignInAndRemember(site.Replace("127.0.0.1", "localhost"), {"email", "me@example.org", "pwd", "s3cret"}, tab)
        Assert.Contains("for localhost?", tab.Label1.Text)
    End Sub

    <Fact>
    Public Sub ALoginIsRememberedForTheHostItWasSentFromNotForThePageLoadedAfterIt()
        RENRIVO.My.Settings.afenabled = True
        Dim site = LoginSite(New List(Of String), LoginPage.Replace("action=""/done""", "action=""http://127.0.0.1:#port/done"""))
        Dim local = site.Replace("127.0.0.1", "localhost")
        Dim tab = SignInAndRemember(local, {"email", "me@example.org", "pwd", "s3cret"})
        Assert.Contains("for localhost?", tab.Label1.Text)
        Assert.Equal("localhost", RENRIVO.My.Settings.af.Rows.Cast(Of DataRow).Single()(0))
        For Each visit In {(site, ""), (local, "me@example.org")}
            VisitLogin(tab, visit.Item1)
            Assert.Equal(visit.Item2, Field(tab, "email"))
        Next
    End Sub

    <Fact>
    Public Sub AnEmptyPasswordRememberedSavesNothing()
        RENRIVO.My.Settings.afenabled = True
        SignInAndRemember(LoginSite(New List(Of String)), {"email", "me@example.org"})
        Assert.Empty(RENRIVO.My.Settings.af.Rows)
    End Sub

    <Fact>
    Public Sub ALoginFormWithoutIdsIsNotFilledWithThePassword()
        RENRIVO.My.Settings.afenabled = True
        Dim site = LoginSite(New List(Of String), "<html><head><title>Sign in</title></head><body><form method=""post"" action=""/done""><input type=""text"" name=""user""><input type=""password"" name=""pass""><input type=""submit""></form></body></html>")
        Dim tab = SignInAndRemember(site, {"user", "me", "pass", "s3cret"})
        Assert.Equal(1, RENRIVO.My.Settings.af.Rows.Count)
        VisitLogin(tab, site)
        Assert.DoesNotContain("s3cret", WindowThread.Run(Function() tab.WebControl1.Controls(0).Text))
    End Sub

    <Fact>
    Public Sub AHostRemovedInTheExceptionListIsNoLongerFilled()
        WindowThread.FreshDataFolder()
        Dim s = RENRIVO.My.Settings
        s.af = New DataTable("Autofill")
        For Each c In {"URL", "Email", "Password", "emailtag", "pwdtag"}
            s.af.Columns.Add(c, GetType(String))
        Next
        s.af.Rows.Add("127.0.0.1", "me@example.org", "x", "email", "pwd")
        s.af.Rows.Add("example.org", "you@example.org", "y", "email", "pwd")
        s.af.Rows.Add("127.0.0.1", "other@example.org", "z", "email", "pwd")
        s.autofillhosts.Clear()
        s.autofillhosts.AddRange({"127.0.0.1", "example.org", "127.0.0.1"})
        s.afenabled = True

        Dim f = WindowThread.Run(Function()
                                     Dim x As New autofillexception
                                     x.Show()
                                     Return x
                                 End Function)
        Assert.Equal({"127.0.0.1", "example.org"}, WindowThread.Run(Function() f.ListBox1.Items.Cast(Of String)().ToArray()))
        WindowThread.Run(Sub()
                             f.ListBox1.SelectedItem = "127.0.0.1"
                             f.Button1.PerformClick()
                         End Sub)

        Assert.False(s.autofillhosts.Contains("127.0.0.1"))
        Assert.Equal({"example.org"}, s.af.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString).ToArray())
        Assert.Equal({"example.org"}, WindowThread.Run(Function() f.ListBox1.Items.Cast(Of String)().ToArray()))
        WindowThread.Run(Sub() f.Close())

        Dim tab = LocalSite.OpenTab(LoginSite(New List(Of String)) & "login")
        Assert.True(WindowThread.WaitFor(Function() tab.Text = "Sign in"))
        Assert.Equal("", Field(tab, "email"))
    End Sub
End Class
