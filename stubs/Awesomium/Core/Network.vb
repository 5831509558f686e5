' Stand-in for the Awesomium web engine (a renderer, not rebuilt): fetching pages (http, https,
' file:, data:, about:), and the cookie jar and cache of a session.
' Files under a session's DataPath (WebSessionProvider.DataPath):
'   DataPath\Cookies       the cookie jar: one lasting cookie a line, tab-separated:
'                          domain, path, name, value, expiry (UTC ticks), secure
'   DataPath\Cache\<hash>  a fetched page (hash: SHA-1 of its address): its content type on the
'                          first line, then the body as received
' Deleting them empties the jar and the cache.
Namespace Core

    Friend Class Response
        Public Url As Uri
        Public MediaType As String = "text/html"
        Public Charset As String
        Public Body As Byte() = {}
        Public ErrorCode As NetError
        Public CertSubject As String = ""
        Public CertIssuer As String = ""
        Public CertError As Boolean

        Public Shared Function Fail(url As Uri, code As NetError) As Response
            Return New Response With {.Url = url, .ErrorCode = code}
        End Function
    End Class

    ''' <summary>Cookie jar and cache of one data folder.</summary>
    Friend Class SessionStore
        Private Shared ReadOnly stores As New Dictionary(Of String, SessionStore)
        Public ReadOnly Cookies As New CookieContainer
        Private ReadOnly lasting As New List(Of Cookie)
        Private ReadOnly folder As String

        Public Shared Function [For](dataPath As String) As SessionStore
            Dim key = If(dataPath, "").Replace("\"c, Path.DirectorySeparatorChar)
            SyncLock stores
                Dim s As SessionStore = Nothing
                If Not stores.TryGetValue(key, s) Then
                    s = New SessionStore(key)
                    stores.Add(key, s)
                End If
                Return s
            End SyncLock
        End Function

        Private Sub New(folder As String)
            Me.folder = folder
            If folder = "" OrElse Not File.Exists(CookieFile) Then Return
            For Each line In File.ReadAllLines(CookieFile)
                Dim f = line.Split(ControlChars.Tab)
                If f.Length < 6 Then Continue For
                Try
                    Dim c As New Cookie(f(2), f(3), f(1), f(0)) With {.Expires = New Date(CLng(f(4)), DateTimeKind.Utc).ToLocalTime, .Secure = CBool(f(5))}
                    If c.Expires > Date.Now Then
                        Cookies.Add(c)
                        lasting.Add(c)
                    End If
                Catch ex As CookieException
                End Try
            Next
        End Sub

        Private ReadOnly Property CookieFile As String
            Get
                Return Path.Combine(folder, "Cookies")
            End Get
        End Property

        Private Function CacheFile(url As Uri) As String
            Using sha = Security.Cryptography.SHA1.Create
                Dim hash = sha.ComputeHash(Encoding.UTF8.GetBytes(url.AbsoluteUri))
                Return Path.Combine(folder, "Cache", String.Concat(hash.Select(Function(b) b.ToString("x2"))))
            End Using
        End Function

        ''' <summary>Keeps the lasting cookies a response set in the jar file.</summary>
        Public Sub Remember(received As CookieCollection)
            If received.Count = 0 OrElse folder = "" Then Return
            SyncLock lasting
                For Each c As Cookie In received
                    lasting.RemoveAll(Function(o) o.Name = c.Name AndAlso o.Domain = c.Domain AndAlso o.Path = c.Path)
                    If c.Expires <> Date.MinValue AndAlso c.Expires > Date.Now Then lasting.Add(c)
                Next
                Directory.CreateDirectory(folder)
                File.WriteAllLines(CookieFile, lasting.Select(Function(c) String.Join(vbTab, c.Domain, c.Path, c.Name, c.Value, c.Expires.ToUniversalTime.Ticks, c.Secure)))
            End SyncLock
        End Sub

        Public Sub WriteCache(r As Response)
            If folder = "" Then Return
            Dim file = CacheFile(r.Url)
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            Using s = IO.File.Create(file)
                Dim head = Encoding.UTF8.GetBytes(r.MediaType & ";charset=" & r.Charset & vbLf)
                s.Write(head, 0, head.Length)
                s.Write(r.Body, 0, r.Body.Length)
            End Using
        End Sub

        Public Function ReadCache(url As Uri) As Response
            If folder = "" Then Return Nothing
            Dim file = CacheFile(url)
            If Not IO.File.Exists(file) Then Return Nothing
            Dim data = IO.File.ReadAllBytes(file)
            Dim nl = Array.IndexOf(data, CByte(10))
            If nl < 0 Then Return Nothing
            Dim r As New Response With {.Url = url, .Body = data.Skip(nl + 1).ToArray}
            Fetcher.SetContentType(r, Encoding.UTF8.GetString(data, 0, nl))
            Return r
        End Function
    End Class

    ''' <summary>One load of a view: fetches an address on a worker thread; Abort stops it.</summary>
    Friend Class Fetcher
        Friend Const TimeoutMs As Integer = 30000
        Private request As HttpWebRequest
        Public Aborted As Boolean

        Public Sub Abort()
            Aborted = True
            request?.Abort()
        End Sub

        ''' <param name="startDownload">Called on the worker for a response that isn't a page, with the item to save it as;
        ''' False drops it. Without it such a response is read like a page (an image to copy).</param>
        ''' <param name="post">A form's url-encoded body to send with method POST, else Nothing.</param>
        Public Function Fetch(url As Uri, store As SessionStore, prefs As WebPreferences, useCache As Boolean, startDownload As Func(Of DownloadItem, Boolean), Optional post As String = Nothing) As Response
            Select Case url.Scheme
                Case "http", "https"
                    Dim cached = If(useCache, store.ReadCache(url), Nothing)
                    Return If(cached, FetchHttp(url, store, prefs, startDownload, post))
                Case "file"
                    Dim file = url.LocalPath
                    If Not IO.File.Exists(file) Then Return Response.Fail(url, NetError.FileNotFound)
                    Dim ext = Path.GetExtension(file).ToLowerInvariant
                    Dim type = If({".htm", ".html", ".xhtml"}.Contains(ext), "text/html", If(ext = ".txt", "text/plain", ""))
                    If type = "" Then
                        Dim fs = IO.File.OpenRead(file)
                        Return Download(url, Path.GetFileName(file), fs.Length, fs, fs, startDownload)
                    End If
                    Return New Response With {.Url = url, .MediaType = type, .Body = IO.File.ReadAllBytes(file)}
                Case "data"
                    Dim raw = url.OriginalString
                    Dim comma = raw.IndexOf(","c)
                    If comma < 0 Then Return Response.Fail(url, NetError.Failed)
                    Dim head = raw.Substring(5, comma - 5)
                    Dim payload = Uri.UnescapeDataString(raw.Substring(comma + 1))
                    Dim r As New Response With {.Url = url}
                    SetContentType(r, head.Replace(";base64", ""))
                    If r.MediaType = "" Then r.MediaType = "text/plain"
                    r.Body = If(head.EndsWith(";base64"), Convert.FromBase64String(payload), Encoding.UTF8.GetBytes(payload))
                    Return r
                Case "about"
                    Return New Response With {.Url = url}
                Case Else
                    Return Response.Fail(url, NetError.Aborted)
            End Select
        End Function

        Friend Shared Sub SetContentType(r As Response, contentType As String)
            Dim parts = If(contentType, "").Split(";"c)
            r.MediaType = parts(0).Trim.ToLowerInvariant
            For Each p In parts.Skip(1)
                Dim kv = p.Split("="c)
                If kv.Length = 2 AndAlso kv(0).Trim.ToLowerInvariant = "charset" AndAlso kv(1).Trim <> "" Then r.Charset = kv(1).Trim(" "c, """"c)
            Next
        End Sub

        Private Function FetchHttp(url As Uri, store As SessionStore, prefs As WebPreferences, startDownload As Func(Of DownloadItem, Boolean), post As String) As Response
            Dim r As New Response With {.Url = url}
            request = CType(WebRequest.Create(url), HttpWebRequest)
            With request
                If WebCore.Configuration.UserAgent <> "" Then .UserAgent = WebCore.Configuration.UserAgent
                .Timeout = TimeoutMs
                .ReadWriteTimeout = TimeoutMs
                .CookieContainer = store.Cookies
                .AutomaticDecompression = DecompressionMethods.GZip Or DecompressionMethods.Deflate
                .ServerCertificateValidationCallback =
                    Function(sender, cert, chain, errors)
                        r.CertSubject = cert.Subject
                        r.CertIssuer = cert.Issuer
                        r.CertError = errors <> Net.Security.SslPolicyErrors.None
                        Return True
                    End Function
                Select Case If(prefs.ProxyConfig, "auto")
                    Case "auto", ""
                    Case "none" : .Proxy = Nothing
                    Case Else
                        Try
                            .Proxy = New WebProxy(prefs.ProxyConfig)
                        Catch ex As UriFormatException
                        End Try
                End Select
            End With
            Dim resp As HttpWebResponse
            Try
                If post IsNot Nothing Then
                    request.Method = "POST"
                    request.ContentType = "application/x-www-form-urlencoded"
                    Dim data = Encoding.ASCII.GetBytes(post)
                    Using s = request.GetRequestStream
                        s.Write(data, 0, data.Length)
                    End Using
                End If
                resp = CType(request.GetResponse, HttpWebResponse)
            Catch ex As WebException When ex.Response IsNot Nothing
                resp = CType(ex.Response, HttpWebResponse)
            Catch ex As WebException
                Return Response.Fail(url, If(Aborted, NetError.Aborted, ErrorOf(ex.Status)))
            End Try
            r.Url = resp.ResponseUri
            store.Remember(resp.Cookies)
            SetContentType(r, resp.ContentType)
            Dim disposition = If(resp.Headers("Content-Disposition"), "")
            If Not {"text/html", "application/xhtml+xml", "text/plain", ""}.Contains(r.MediaType) OrElse disposition.ToLowerInvariant.StartsWith("attachment") Then
                Dim name = RegularExpressions.Regex.Match(disposition, "filename\s*=\s*""?([^"";]+)").Groups(1).Value
                If name = "" Then name = Uri.UnescapeDataString(r.Url.Segments.Last).Trim("/"c)
                Return Download(r.Url, If(name = "", "download", Path.GetFileName(name)), resp.ContentLength, resp.GetResponseStream, resp, startDownload)
            End If
            Try
                Using s = resp.GetResponseStream, m As New MemoryStream
                    s.CopyTo(m)
                    r.Body = m.ToArray
                End Using
            Catch ex As WebException
                Return Response.Fail(url, If(Aborted, NetError.Aborted, ErrorOf(ex.Status)))
            Catch ex As IOException
                Return Response.Fail(url, If(Aborted, NetError.Aborted, NetError.TimedOut))
            Finally
                resp.Close()
            End Try
            store.WriteCache(r)
            Return r
        End Function

        Private Shared Function ErrorOf(status As WebExceptionStatus) As NetError
            Select Case status
                Case WebExceptionStatus.NameResolutionFailure
                    Return If(Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable, NetError.NameNotResolved, NetError.InternetDisconnected)
                Case WebExceptionStatus.Timeout
                    Return NetError.TimedOut
                Case WebExceptionStatus.ConnectFailure
                    Return If(Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable, NetError.ConnectionRefused, NetError.InternetDisconnected)
                Case WebExceptionStatus.RequestCanceled
                    Return NetError.Aborted
                Case Else
                    Return NetError.Failed
            End Select
        End Function

        ''' <summary>A response that is no page becomes a download; the load itself ends as aborted.</summary>
        Private Function Download(url As Uri, fileName As String, length As Long, body As Stream, owner As IDisposable, startDownload As Func(Of DownloadItem, Boolean)) As Response
            If startDownload Is Nothing Then
                Using owner
                    Dim m As New MemoryStream
                    body.CopyTo(m)
                    Return New Response With {.Url = url, .MediaType = "application/octet-stream", .Body = m.ToArray}
                End Using
            End If
            Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")
            Dim item As New DownloadItem(url, fileName, Path.Combine(folder, fileName), length)
            If startDownload(item) Then
                Task.Run(Sub() WebCore.Save(item, body, owner))
            Else
                owner.Dispose()
            End If
            Return Response.Fail(url, NetError.Aborted)
        End Function
    End Class

End Namespace
