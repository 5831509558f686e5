Imports System.Reflection

''' <summary>Pages served on this machine for the tests, and clicks on the forms' link labels.</summary>
Friend Module LocalSite
    ''' <summary>Serves each request with the html that respond returns; gives the site's address.</summary>
    Friend Function Serve(respond As Func(Of Net.HttpListenerContext, String)) As String
        Dim prefix = LocalServer.FreePrefix()
        Dim listener As New Net.HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Prefixes.Add(prefix.Replace("127.0.0.1", "localhost"))
        listener.Start()
        Dim th As New Threading.Thread(
            Sub()
                While listener.IsListening
                    Dim ctx = listener.GetContext()
                    Threading.ThreadPool.QueueUserWorkItem(
                        Sub(o)
                            Dim body = Text.Encoding.UTF8.GetBytes(respond(ctx))
                            ctx.Response.ContentType = "text/html; charset=utf-8"
                            Try
                                ctx.Response.OutputStream.Write(body, 0, body.Length)
                                ctx.Response.Close()
                            Catch ex As Exception
                            End Try
                        End Sub)
                End While
            End Sub)
        th.IsBackground = True
        th.Start()
        Return prefix
    End Function

    Friend Sub ClickLink(l As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(l, {New LinkLabelLinkClickedEventArgs(l.Links(0))})
    End Sub

    ''' <summary>Runs a on the window thread once the current call has returned (for code that shows a modal dialog).</summary>
    Friend Function OpenTab(url As String) As RENRIVO.newinstance
        Return WindowThread.Run(Function()
                                    RENRIVO.My.MyProject.Forms.stp.start(url)
                                    Return CType(RENRIVO.My.MyProject.Forms.mainform.SelectedTab.Content, RENRIVO.newinstance)
                                End Function)
    End Function

    ''' <summary>A tab opened by stp.start(url) in a fresh data folder, once the page has loaded.</summary>
    Friend Function OpenTab(url As String, title As String) As RENRIVO.newinstance
        WindowThread.FreshDataFolder()
        RENRIVO.My.Settings.tabbing = True
        Dim tab = OpenTab(url)
        Assert.True(WindowThread.WaitFor(Function() tab.Text = title AndAlso Not tab.WebControl1.IsLoading))
        Return tab
    End Function
End Module

<Collection("windows")>
Public Class PageInfoTests

    <Fact>
    Public Sub PageInfoOfAPageServedHereCountsItsCookies()
        WindowThread.FreshDataFolder()
        Dim site = LocalSite.Serve(Function(ctx)
                                       ctx.Response.Headers.Add("Set-Cookie", "session=abc; Path=/")
                                       ctx.Response.Headers.Add("Set-Cookie", "theme=dark; Path=/")
                                       Return "<html><head><title>Cookie page</title></head><body>text</body></html>"
                                   End Function)
        Dim tab = LocalSite.OpenTab(site & "info")
        Assert.True(WindowThread.WaitFor(Function() tab.Text.Contains("Cookie page")))

        ' Page info and the cookie list are modal: they are read and closed while they show.
        Dim shown As String() = Nothing, rows As String() = Nothing
        WhenShown(Of RENRIVO.pageinfo)(Sub(info)
                                           shown = {info.address.Text, info.host.Text, info.encoding.Text, info.cookies.Text, info.certificatepresent.Text, info.autofill.Text}
                                           info.BeginInvoke(Sub()
                                                                LocalSite.ClickLink(info.LinkLabel1)
                                                                info.Close()
                                                            End Sub)
                                       End Sub)
        WhenShown(Of RENRIVO.showcookie)(Sub(cookies)
                                             rows = cookies.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) (CStr(r.Cells(0).Value) & "=" & CStr(r.Cells(1).Value)).Trim).ToArray
                                             cookies.Close()
                                         End Sub)
        WindowThread.Run(Sub() tab.WebControl1.RequestPageInfo())
        Assert.True(WindowThread.WaitFor(Function() rows IsNot Nothing))
        Assert.Equal({site & "info", "127.0.0.1", "UTF-8", "There are 2 cookies associated on this page", "No security certificate is present", "No autofill information present"}, shown)
        Assert.Equal({"session=abc", "theme=dark"}, rows)
    End Sub

    <Fact>
    Public Sub PageInfoOpensWithJavaScriptOff()
        Dim tab = LocalSite.OpenTab(LocalSite.Serve(Function(ctx) "<html><head><title>Plain page</title></head><body>text</body></html>"), "Plain page")
        ' As the JavaScript setting off gives the tab at start.
        WindowThread.Run(Sub() tab.MainWebSessionProvider.Preferences = New Awesomium.Core.WebPreferences With {.Javascript = False})
        Assert.False(tab.WebControl1.IsJavascriptEnabled)
        Dim cookies As String = Nothing
        WhenShown(Of RENRIVO.pageinfo)(Sub(info)
                                           cookies = info.cookies.Text
                                           info.BeginInvoke(Sub() info.Close())
                                       End Sub)
        WindowThread.Run(Sub() tab.WebControl1.RequestPageInfo())
        Assert.True(WindowThread.WaitFor(Function() cookies IsNot Nothing))
        Assert.Equal("No cookies are associated with this page", cookies)
    End Sub
End Class
