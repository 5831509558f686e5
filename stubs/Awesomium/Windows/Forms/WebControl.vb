' Stand-in for the Awesomium web engine (a renderer, not rebuilt): the view control. It loads
' pages on a worker thread, raises the engine's events on the UI thread and shows a page as its
' readable text in a read-only, selectable text box (links blue: a click follows them). Input
' fields take typed keys; Enter in a field or a click on a submit button submits its form.
Namespace Windows.Forms

    Public Class WebSelection
        Friend Sub New(text As String)
            Me.Text = text
        End Sub
        Public ReadOnly Property Text As String
    End Class

    Public Class WebControl
        Inherits System.Windows.Forms.Control
        Implements IWebView

        Public Event LoadingFrame As EventHandler(Of LoadingFrameEventArgs)
        Public Event AddressChanged As EventHandler(Of UrlEventArgs)
        Public Event TitleChanged As EventHandler(Of TitleChangedEventArgs)
        Public Event LoadingFrameComplete As EventHandler(Of FrameEventArgs)
        Public Event LoadingFrameFailed As EventHandler(Of LoadingFrameFailedEventArgs)
        Public Event ShowCreatedWebView As EventHandler(Of ShowCreatedWebViewEventArgs)
        Public Event ShowContextMenu As EventHandler(Of ContextMenuEventArgs)
        Public Event ShowPopupMenu As EventHandler(Of PopupMenuEventArgs)
        Public Event ShowJavascriptDialog As EventHandler(Of JavascriptDialogEventArgs)
        Public Event ShowPageInfo As EventHandler(Of PageInfoEventArgs)
        Public Event WindowClose As EventHandler(Of WindowCloseEventArgs)
        Public Event PrintRequest As EventHandler(Of PrintRequestEventArgs)
        Public Event Printing As EventHandler(Of PrintOperationEventArgs)
        Public Event PrintComplete As EventHandler(Of PrintCompleteEventArgs)
        Public Event PrintFailed As EventHandler(Of PrintOperationEventArgs)

        Private WithEvents view As New RichTextBox With {.ReadOnly = True, .Dock = DockStyle.Fill, .DetectUrls = False, .HideSelection = False, .BackColor = Color.White}
        Private ReadOnly ui As SynchronizationContext
        Friend session As WebSessionProvider
        ' Back/forward list: the address, and the markup of a LoadHTML page.
        Private ReadOnly history As New List(Of KeyValuePair(Of Uri, String))
        Private historyIndex As Integer = -1
        Private loading As Fetcher
        Private doc As PageDocument
        Private scripts As ScriptHost
        ''' <summary>Set by a script that hid or removed elements; ScriptHost lays the page out again after it.</summary>
        Friend PageChanged As Boolean
        Private sourceView As Boolean
        Private zoomLevel As Integer = 100
        Private printCount As Integer
        Private menuNode As HtmlAgilityPack.HtmlNode
        ' Edits of input fields: field, value before, value after.
        Private ReadOnly undoList As New Stack(Of Tuple(Of HtmlAgilityPack.HtmlNode, String, String))
        Private ReadOnly redoList As New Stack(Of Tuple(Of HtmlAgilityPack.HtmlNode, String, String))

        Public Sub New()
            ui = SynchronizationContext.Current
            If TypeOf ui IsNot WindowsFormsSynchronizationContext Then
                ui = New WindowsFormsSynchronizationContext
                SynchronizationContext.SetSynchronizationContext(ui)
            End If
            Controls.Add(view)
            WebCore.AddView(Me)
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        ''' <summary>A view shown with no address set opens the configured home page.</summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _Source Is Nothing AndAlso loading Is Nothing AndAlso doc Is Nothing Then GoToHome()
        End Sub

        Private ReadOnly Property DataPath As String
            Get
                Return session?.DataPath
            End Get
        End Property

        Private ReadOnly Property Preferences As WebPreferences
            Get
                Return If(session?.Preferences, New WebPreferences)
            End Get
        End Property

        Friend ReadOnly Property Page As PageDocument
            Get
                Return doc
            End Get
        End Property

        ''' <summary>The address shown; setting it loads that address.</summary>
        Public Property Source As Uri Implements IWebView.Source
            Get
                Return _Source
            End Get
            Set(value As Uri)
                If value IsNot Nothing Then Load(value, -1, False, Nothing, Nothing)
            End Set
        End Property
        Private _Source As Uri

        ''' <summary>No native view is made: a control made for ShowCreatedWebView loads its Source.</summary>
        Public Property NativeView As IntPtr
        Public ReadOnly Property IsLoading As Boolean
        Public ReadOnly Property IsDocumentReady As Boolean
        Public ReadOnly Property HasCertificateError As Boolean

        Public ReadOnly Property Title As String
            Get
                If doc Is Nothing Then Return ""
                If doc.Title <> "" OrElse {"data", "about"}.Contains(doc.Url.Scheme) Then Return doc.Title
                Return doc.Url.ToString
            End Get
        End Property

        Public ReadOnly Property IsJavascriptEnabled As Boolean
            Get
                Return Preferences.Javascript
            End Get
        End Property

        ''' <summary>True shows the page's markup instead of its text.</summary>
        Public Property IsSourceView As Boolean
            Get
                Return sourceView
            End Get
            Set(value As Boolean)
                sourceView = value
                ShowPage()
            End Set
        End Property

        ''' <summary>Percent.</summary>
        Public ReadOnly Property Zoom As Integer
            Get
                Return zoomLevel
            End Get
        End Property

        Public ReadOnly Property Selection As WebSelection
            Get
                Return New WebSelection(view.SelectedText)
            End Get
        End Property

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return historyIndex > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return historyIndex < history.Count - 1
            End Get
        End Property

        ''' <summary>Starts a load. entry: the history entry it goes to, or -1 for a new one.</summary>
        ''' post: the body of a form sent with method post, else Nothing.
        Private Sub Load(url As Uri, entry As Integer, useCache As Boolean, html As String, post As String)
            loading?.Abort()
            Dim f As New Fetcher
            loading = f
            _Source = url
            _IsLoading = True
            _IsDocumentReady = False
            RaiseEvent LoadingFrame(Me, New LoadingFrameEventArgs(url))
            If html IsNot Nothing Then
                Dim r As New Response With {.Url = url, .Body = Encoding.UTF8.GetBytes(html), .Charset = "UTF-8"}
                ui.Post(Sub(s) Finish(f, r, entry, html), Nothing)
                Return
            End If
            ' The fetch starts once the caller's code has run: a view whose Source is set before its
            ' session's DataPath and Preferences loads with them, as the engine creates its view later.
            ui.Post(Sub(s0)
                        If f IsNot loading Then Return
                        Dim store = SessionStore.For(DataPath)
                        Dim prefs = Preferences
                        Task.Run(Sub()
                                     Dim r As Response
                                     Try
                                         r = f.Fetch(url, store, prefs, useCache, AddressOf StartDownload, post)
                                     Catch ex As Exception
                                         r = Response.Fail(url, NetError.Failed)
                                     End Try
                                     ui.Post(Sub(s) Finish(f, r, entry, Nothing), Nothing)
                                 End Sub)
                    End Sub, Nothing)
        End Sub

        Private Function StartDownload(item As DownloadItem) As Boolean
            ui.Send(Sub(s) WebCore.BeginDownload(Me, item), Nothing)
            Return True
        End Function

        Private Sub Finish(f As Fetcher, r As Response, entry As Integer, html As String)
            If f IsNot loading Then Return
            loading = Nothing
            _IsLoading = False
            If r.ErrorCode <> NetError.None Then
                If r.ErrorCode = NetError.Aborted AndAlso doc IsNot Nothing Then _Source = doc.Url
                _IsDocumentReady = doc IsNot Nothing
                RaiseEvent LoadingFrameFailed(Me, New LoadingFrameFailedEventArgs(r.Url, r.ErrorCode))
                Return
            End If
            If entry < 0 Then
                history.RemoveRange(historyIndex + 1, history.Count - historyIndex - 1)
                history.Add(Nothing)
                entry = history.Count - 1
            End If
            history(entry) = New KeyValuePair(Of Uri, String)(r.Url, html)
            historyIndex = entry
            _Source = r.Url
            doc = New PageDocument(r)
            scripts = Nothing
            undoList.Clear()
            redoList.Clear()
            _HasCertificateError = r.CertError
            ShowPage()
            _IsDocumentReady = True
            RaiseEvent AddressChanged(Me, New UrlEventArgs(r.Url))
            RaiseEvent TitleChanged(Me, New TitleChangedEventArgs(Title))
            RaiseEvent LoadingFrameComplete(Me, New FrameEventArgs(r.Url, True))
        End Sub

        Private Sub ShowPage()
            view.Font = New Font(If(sourceView, FontFamily.GenericMonospace, FontFamily.GenericSansSerif), 10.0F * zoomLevel / 100)
            If doc Is Nothing Then
                view.Clear()
                Return
            End If
            view.Text = If(sourceView, doc.Html, doc.Text)
            If Not sourceView Then
                For Each s In doc.Spans.Where(Function(x) x.Kind <> SpanKind.Input)
                    view.Select(s.Start, s.Length)
                    view.SelectionColor = Color.Blue
                Next
            End If
            view.Select(0, 0)
        End Sub

        ''' <summary>Shows html as a page (a data: address).</summary>
        Public Function LoadHTML(html As String) As Boolean
            Dim data = "data:text/html;charset=utf-8;base64," & Convert.ToBase64String(Encoding.UTF8.GetBytes(html))
            Load(New Uri(If(data.Length < 65000, data, "about:blank")), -1, False, html, Nothing)
            Return True
        End Function

        ''' <summary>Loads the page again from the network (never from the cache).</summary>
        Public Sub Reload(ignoreCache As Boolean)
            If historyIndex >= 0 Then
                LoadEntry(historyIndex, False)
            ElseIf _Source IsNot Nothing Then
                Load(_Source, -1, False, Nothing, Nothing)
            End If
        End Sub

        ''' <summary>Ends a load; it fails as aborted.</summary>
        Public Sub [Stop]()
            If loading Is Nothing Then Return
            loading.Abort()
            loading = Nothing
            _IsLoading = False
            Dim url = _Source
            If doc IsNot Nothing Then _Source = doc.Url
            RaiseEvent LoadingFrameFailed(Me, New LoadingFrameFailedEventArgs(url, NetError.Aborted))
        End Sub

        Public Sub GoToHome()
            If WebCore.Configuration.HomeURL IsNot Nothing Then Source = WebCore.Configuration.HomeURL
        End Sub

        ''' <summary>Back and forward take the page from the cache when it is there.</summary>
        Public Sub GoBack()
            If CanGoBack Then LoadEntry(historyIndex - 1, True)
        End Sub

        Public Sub GoForward()
            If CanGoForward Then LoadEntry(historyIndex + 1, True)
        End Sub

        Private Sub LoadEntry(entry As Integer, useCache As Boolean)
            Load(history(entry).Key, entry, useCache, history(entry).Value, Nothing)
        End Sub

        Public Sub ZoomIn()
            zoomLevel = Math.Min(500, zoomLevel + 10)
            ShowPage()
        End Sub

        Public Sub ZoomOut()
            zoomLevel = Math.Max(10, zoomLevel - 10)
            ShowPage()
        End Sub

        Public Sub ResetZoom()
            zoomLevel = 100
            ShowPage()
        End Sub

        Public Sub SelectAll()
            view.SelectAll()
        End Sub

        Public Sub Copy()
            If view.SelectionLength > 0 Then Clipboard.SetText(view.SelectedText)
        End Sub

        ''' <summary>Copies the markup of the element last right-clicked, else of the page.</summary>
        Public Sub CopyHTML()
            Dim html = If(menuNode?.OuterHtml, doc?.Html)
            If html <> "" Then Clipboard.SetText(html)
        End Sub

        ''' <summary>Copies the image shown at that point of the view.</summary>
        Public Sub CopyImageAt(x As Integer, y As Integer)
            Dim img = SpansAt(New Point(x, y)).FirstOrDefault(Function(s) s.Kind = SpanKind.Image AndAlso s.Href IsNot Nothing)
            If img Is Nothing Then Return
            Dim store = SessionStore.For(DataPath)
            Dim prefs = Preferences
            Task.Run(Sub()
                         Dim r = New Fetcher().Fetch(New Uri(img.Href), store, prefs, True, Nothing)
                         ui.Post(Sub(s)
                                     Try
                                         Using m As New MemoryStream(r.Body), bmp = Image.FromStream(m)
                                             Clipboard.SetImage(bmp)
                                         End Using
                                     Catch ex As ArgumentException
                                     End Try
                                 End Sub, Nothing)
                     End Sub)
        End Sub

        ' Cut, Paste, Undo and Redo edit the input field at the caret; the rest of the page is read-only.
        Private Function FieldAtCaret() As Span
            If doc Is Nothing OrElse sourceView Then Return Nothing
            Return doc.Spans.FirstOrDefault(Function(s) s.Kind = SpanKind.Input AndAlso view.SelectionStart >= s.ValueStart AndAlso view.SelectionStart + view.SelectionLength < s.Start + s.Length)
        End Function

        Private Sub EditField(field As Span, insert As String)
            Dim old = doc.Values(field.Node)
            Dim at = view.SelectionStart - field.ValueStart
            Dim value = old.Remove(at, view.SelectionLength).Insert(at, insert)
            undoList.Push(Tuple.Create(field.Node, old, value))
            redoList.Clear()
            SetInputValue(field.Node, value)
            view.Select(field.ValueStart + at + insert.Length, 0)
        End Sub

        Public Sub Cut()
            Dim field = FieldAtCaret()
            Copy()
            If field IsNot Nothing AndAlso view.SelectionLength > 0 Then EditField(field, "")
        End Sub

        Public Sub Paste()
            Dim field = FieldAtCaret()
            If field IsNot Nothing AndAlso Clipboard.ContainsText Then EditField(field, Clipboard.GetText.Replace(vbCr, "").Replace(vbLf, " "))
        End Sub

        Public Sub PasteAndMatchStyle()
            Paste()
        End Sub

        Public Sub Undo()
            If undoList.Count = 0 Then Return
            Dim u = undoList.Pop
            redoList.Push(u)
            SetInputValue(u.Item1, u.Item2)
        End Sub

        Public Sub Redo()
            If redoList.Count = 0 Then Return
            Dim u = redoList.Pop
            undoList.Push(u)
            SetInputValue(u.Item1, u.Item3)
        End Sub

        Friend Sub SetInputValue(node As HtmlAgilityPack.HtmlNode, value As String)
            doc.Values(node) = If(value, "")
            Relayout()
        End Sub

        ''' <summary>Lays the page out and shows it again after a field or a script changed it; the caret stays.</summary>
        Friend Sub Relayout()
            Dim caret = view.SelectionStart
            doc.Render()
            ShowPage()
            view.Select(Math.Min(caret, view.TextLength), 0)
        End Sub

        ''' <summary>Runs a script (when JavaScript is on in the preferences).</summary>
        Public Sub ExecuteJavascript(script As String)
            ExecuteJavascriptWithResult(script)
        End Sub

        Public Function ExecuteJavascriptWithResult(script As String) As JSValue
            If Not IsJavascriptEnabled Then Return JSValue.Undefined
            If scripts Is Nothing Then scripts = New ScriptHost(Me)
            Return scripts.Run(script)
        End Function

        Friend Function CookieHeader() As String
            If doc Is Nothing OrElse Not {"http", "https"}.Contains(doc.Url.Scheme) Then Return ""
            Return SessionStore.For(DataPath).Cookies.GetCookieHeader(doc.Url)
        End Function

        Friend Sub ScriptAlert(message As String)
            RaiseEvent ShowJavascriptDialog(Me, New JavascriptDialogEventArgs(message))
        End Sub

        ''' <summary>window.find: selects the next (or previous) hit after the selection.</summary>
        Friend Function ScriptFind(text As String, caseSensitive As Boolean, backwards As Boolean) As Boolean
            If String.IsNullOrEmpty(text) Then Return False
            Dim cmp = If(caseSensitive, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            Dim i As Integer
            If backwards Then
                i = If(view.SelectionStart = 0, -1, view.Text.LastIndexOf(text, view.SelectionStart - 1, cmp))
            Else
                i = view.Text.IndexOf(text, view.SelectionStart + view.SelectionLength, cmp)
            End If
            If i < 0 Then Return False
            view.Select(i, text.Length)
            view.ScrollToCaret()
            Return True
        End Function

        Friend Sub ScriptOpen(url As String, name As String, features As String)
            Dim target As Uri = Nothing
            If Uri.TryCreate(If(doc?.Url, _Source), If(url, ""), target) Then OpenView(target, If(features, ""), True)
        End Sub

        Friend Sub ScriptClose()
            RaiseEvent WindowClose(Me, New WindowCloseEventArgs)
        End Sub

        Friend Sub ScriptPrint()
            RaiseEvent PrintRequest(Me, New PrintRequestEventArgs)
        End Sub

        ''' <summary>A new window for a link with a target or for window.open (features: "width=..,height=..").</summary>
        Private Sub OpenView(url As Uri, features As String, isWindowOpen As Boolean)
            Dim form = FindForm()
            Dim specs As New WindowSpecs With {.InitialPosition = If(form Is Nothing, Rectangle.Empty, form.Bounds)}
            If features <> "" Then
                Dim f = features.Split(","c).Select(Function(p) p.Split("="c)).Where(Function(p) p.Length = 2).ToDictionary(Function(p) p(0).Trim.ToLowerInvariant, Function(p) p(1).Trim.ToLowerInvariant)
                Dim number = Function(key As String) As Integer
                                 Dim n As Integer
                                 Return If(f.ContainsKey(key) AndAlso Integer.TryParse(f(key), n), n, 0)
                             End Function
                specs.InitialPosition = New Rectangle(number("left"), number("top"), number("width"), number("height"))
                specs.Resizable = Not f.ContainsKey("resizable") OrElse {"yes", "1"}.Contains(f("resizable"))
            End If
            RaiseEvent ShowCreatedWebView(Me, New ShowCreatedWebViewEventArgs(url, specs, features <> "", isWindowOpen))
        End Sub

        Private Function SpansAt(p As Point) As List(Of Span)
            If doc Is Nothing OrElse sourceView OrElse view.TextLength = 0 Then Return New List(Of Span)
            Dim i = view.GetCharIndexFromPosition(p)
            Dim c = view.GetPositionFromCharIndex(i)
            If p.Y < c.Y OrElse p.Y > c.Y + view.Font.Height OrElse Math.Abs(p.X - c.X) > view.Font.Height Then Return New List(Of Span)
            Return doc.SpansAt(i).ToList
        End Function

        Private Sub view_MouseUp(sender As Object, e As MouseEventArgs) Handles view.MouseUp
            Dim spans = SpansAt(e.Location)
            Dim link = spans.FirstOrDefault(Function(s) s.Kind = SpanKind.Link AndAlso s.Href IsNot Nothing)
            Dim img = spans.FirstOrDefault(Function(s) s.Kind = SpanKind.Image)
            Dim field = spans.FirstOrDefault(Function(s) s.Kind = SpanKind.Input)
            Dim submitButton = spans.FirstOrDefault(Function(s) s.Kind = SpanKind.Submit)
            If e.Button = MouseButtons.Left AndAlso view.SelectionLength = 0 AndAlso submitButton IsNot Nothing Then
                Submit(submitButton.Node.Ancestors("form").FirstOrDefault)
            ElseIf e.Button = MouseButtons.Left AndAlso view.SelectionLength = 0 AndAlso field IsNot Nothing AndAlso view.SelectionStart < field.ValueStart Then
                view.Select(field.Start + field.Length - 1, 0)
            ElseIf e.Button = MouseButtons.Left AndAlso view.SelectionLength = 0 AndAlso link IsNot Nothing Then
                If link.Href.StartsWith("javascript:", StringComparison.OrdinalIgnoreCase) Then
                    ExecuteJavascript(Uri.UnescapeDataString(link.Href.Substring(11)))
                ElseIf Not {"", "_self", "_top", "_parent"}.Contains(link.Node.GetAttributeValue("target", "").ToLowerInvariant) Then
                    OpenView(New Uri(link.Href), "", False)
                Else
                    Source = New Uri(link.Href)
                End If
            ElseIf e.Button = MouseButtons.Right Then
                Dim info As New WebContextMenuInfo With {.MouseX = e.X + view.Left, .MouseY = e.Y + view.Top, .SelectionText = view.SelectedText, .IsEditable = field IsNot Nothing}
                If link IsNot Nothing AndAlso Not link.Href.StartsWith("javascript:", StringComparison.OrdinalIgnoreCase) Then info.LinkURL = New Uri(link.Href)
                If img IsNot Nothing Then
                    info.MediaType = MediaType.Image
                    If img.Href IsNot Nothing Then info.SourceURL = New Uri(img.Href)
                End If
                If field IsNot Nothing AndAlso view.SelectionLength = 0 Then view.Select(Math.Max(field.ValueStart, view.GetCharIndexFromPosition(e.Location)), 0)
                menuNode = spans.Select(Function(s) s.Node).LastOrDefault
                RaiseEvent ShowContextMenu(Me, New ContextMenuEventArgs(info))
            End If
        End Sub

        ''' <summary>Runs document.onsubmit, then sends the form's fields to its action.</summary>
        Private Sub Submit(form As HtmlAgilityPack.HtmlNode)
            If form Is Nothing Then Return
            If scripts IsNot Nothing AndAlso IsJavascriptEnabled Then scripts.Run("if(typeof document.onsubmit=='function')document.onsubmit();")
            Dim body As String = Nothing
            Dim target = doc.Submission(form, body)
            Load(target, -1, False, Nothing, body)
        End Sub

        Private Sub view_KeyDown(sender As Object, e As KeyEventArgs) Handles view.KeyDown
            Dim field = FieldAtCaret()
            If field Is Nothing Then Return
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                Submit(field.Node.Ancestors("form").FirstOrDefault)
            ElseIf e.KeyCode = Keys.Back AndAlso (view.SelectionLength > 0 OrElse view.SelectionStart > field.ValueStart) Then
                e.SuppressKeyPress = True
                If view.SelectionLength = 0 Then view.Select(view.SelectionStart - 1, 1)
                EditField(field, "")
            End If
        End Sub

        Private Sub view_KeyPress(sender As Object, e As KeyPressEventArgs) Handles view.KeyPress
            Dim field = FieldAtCaret()
            If field Is Nothing OrElse Char.IsControl(e.KeyChar) Then Return
            e.Handled = True
            EditField(field, e.KeyChar)
        End Sub

        Private Sub view_MouseClick(sender As Object, e As MouseEventArgs) Handles view.MouseClick
            OnMouseClick(e)
        End Sub

        Private Sub view_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles view.PreviewKeyDown
            OnPreviewKeyDown(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            view.Focus()
        End Sub

        Public Sub RequestPageInfo()
            Dim info As New PageInfo With {.PageURL = _Source}
            If doc IsNot Nothing Then
                info.CertSubject = doc.Response.CertSubject
                info.CertIssuer = doc.Response.CertIssuer
            End If
            info.ContentStatus = If(HasCertificateError, ContentStatus.CertificateError, If(_Source?.Scheme = "https", ContentStatus.Secure, ContentStatus.Normal))
            ui.Post(Sub(s) RaiseEvent ShowPageInfo(Me, New PageInfoEventArgs(info)), Nothing)
        End Sub

        ''' <summary>Writes the page's text to "title.txt" in the folder; returns the request id of the print events.</summary>
        Public Function PrintToFile(outputDirectory As String, config As PrintConfig) As Integer
            printCount += 1
            Dim id = printCount
            Dim text = If(doc Is Nothing, "", If(sourceView, doc.Html, doc.Text))
            Dim name = If(Title = "", "page", Title)
            For Each c In Path.GetInvalidFileNameChars
                name = name.Replace(c, "_"c)
            Next
            ui.Post(Sub(s)
                        RaiseEvent Printing(Me, New PrintOperationEventArgs(id))
                        Try
                            Dim file = Path.Combine(outputDirectory, name & ".txt")
                            IO.File.WriteAllText(file, text)
                            RaiseEvent PrintComplete(Me, New PrintCompleteEventArgs(id, {file}))
                        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is ArgumentException
                            RaiseEvent PrintFailed(Me, New PrintOperationEventArgs(id))
                        End Try
                    End Sub, Nothing)
            Return id
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                loading?.Abort()
                WebCore.RemoveView(Me)
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Hosts the views of one session: where its data (cookies, cache) lives and its preferences.</summary>
    Public Class WebSessionProvider
        Inherits System.ComponentModel.Component

        Public Sub New()
            Views = New ViewList(Me)
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        ''' <summary>The session's folder (cookie jar, cache); made when it is set, as the engine does.</summary>
        Public Property DataPath As String
            Get
                Return _DataPath
            End Get
            Set(value As String)
                _DataPath = value
                If value <> "" Then IO.Directory.CreateDirectory(value)
            End Set
        End Property
        Private _DataPath As String = ""
        Public Property Preferences As New WebPreferences(True)
        ''' <summary>A view added here uses this session.</summary>
        Public ReadOnly Property Views As ObjectModel.Collection(Of WebControl)

        Private Class ViewList
            Inherits ObjectModel.Collection(Of WebControl)
            Private ReadOnly owner As WebSessionProvider
            Public Sub New(owner As WebSessionProvider)
                Me.owner = owner
            End Sub
            Protected Overrides Sub InsertItem(index As Integer, item As WebControl)
                item.session = owner
                MyBase.InsertItem(index, item)
            End Sub
        End Class
    End Class

    ''' <summary>A menu bound to a view.</summary>
    Public Class WebControlContextMenu
        Inherits System.Windows.Forms.ContextMenuStrip

        Public Sub New(container As System.ComponentModel.IContainer)
            MyBase.New(container)
        End Sub

        Public Property View As WebControl
    End Class

End Namespace
