' Stand-in for the Awesomium web engine (a renderer, not rebuilt): a loaded page, parsed with
' HtmlAgilityPack and laid out as readable text (links, images, input fields and submit buttons as
' marked spans); a form's fields give the address and body of its submission.
Namespace Core

    Friend Enum SpanKind
        Link
        Image
        Input
        Submit
    End Enum

    ''' <summary>A stretch of the page's text that stands for an element.</summary>
    Friend Class Span
        Public Start, Length As Integer
        Public Kind As SpanKind
        Public Node As HtmlAgilityPack.HtmlNode
        ''' <summary>Link target or image source, resolved against the page.</summary>
        Public Href As String
        ''' <summary>Input fields: where the value starts in the text.</summary>
        Public ValueStart As Integer

        Public Function Contains(index As Integer) As Boolean
            Return index >= Start AndAlso index < Start + Length
        End Function
    End Class

    Friend Class PageDocument
        Private Shared ReadOnly Blocks As New HashSet(Of String) From {"p", "div", "h1", "h2", "h3", "h4", "h5", "h6", "ul", "ol", "li", "table", "tr", "section", "article", "header", "footer", "nav", "form", "blockquote", "pre", "hr", "dl", "dt", "dd", "main", "aside", "figure", "address", "fieldset", "body"}
        Private Shared ReadOnly Skipped As New HashSet(Of String) From {"script", "style", "head", "noscript", "template", "iframe", "object", "svg", "select", "#comment"}

        Public ReadOnly Url As Uri
        Public ReadOnly Html As String
        Public ReadOnly Charset As String
        Public ReadOnly Title As String = ""
        Public ReadOnly Dom As New HtmlAgilityPack.HtmlDocument
        Public ReadOnly Values As New Dictionary(Of HtmlAgilityPack.HtmlNode, String)
        Public ReadOnly Response As Response
        Public Text As String = ""
        Public Spans As New List(Of Span)
        Private ReadOnly plain As Boolean
        Private baseUrl As Uri

        Public Sub New(r As Response)
            Response = r
            Url = r.Url
            Charset = r.Charset
            If Charset Is Nothing Then
                Dim head = Encoding.ASCII.GetString(r.Body, 0, Math.Min(r.Body.Length, 2048))
                Charset = RegularExpressions.Regex.Match(head, "charset\s*=\s*[""']?([\w-]+)", RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value
            End If
            Dim enc As Encoding = Encoding.UTF8
            Try
                If Charset <> "" Then enc = Encoding.GetEncoding(Charset)
            Catch ex As ArgumentException
            End Try
            Charset = If(Charset = "", "UTF-8", Charset.ToUpperInvariant)
            Html = enc.GetString(r.Body)
            plain = r.MediaType = "text/plain"
            If plain Then
                Text = Html
                Return
            End If
            Dom.LoadHtml(Html)
            Dim t = Dom.DocumentNode.SelectSingleNode("//title")
            If t IsNot Nothing Then Title = Collapse(HtmlAgilityPack.HtmlEntity.DeEntitize(t.InnerText)).Trim
            baseUrl = Url
            Dim b = Dom.DocumentNode.SelectSingleNode("//base[@href]")
            If b IsNot Nothing Then baseUrl = Resolve(b.GetAttributeValue("href", ""))
            For Each n In Dom.DocumentNode.Descendants.Where(Function(x) x.Name = "input" OrElse x.Name = "textarea")
                Values(n) = If(n.Name = "textarea", HtmlAgilityPack.HtmlEntity.DeEntitize(n.InnerText), HtmlAgilityPack.HtmlEntity.DeEntitize(n.GetAttributeValue("value", "")))
            Next
            Render()
        End Sub

        Private Function Resolve(href As String) As Uri
            Dim u As Uri = Nothing
            Uri.TryCreate(baseUrl, href.Trim, u)
            Return u
        End Function

        Private Shared Function Collapse(s As String) As String
            Return RegularExpressions.Regex.Replace(s, "\s+", " ")
        End Function

        ''' <summary>An input element of the page by id, or Nothing (also for an empty id).</summary>
        Public Function Input(id As String) As HtmlAgilityPack.HtmlNode
            Return Values.Keys.FirstOrDefault(Function(n) id <> "" AndAlso n.Id = id)
        End Function

        ''' <summary>The address a form is sent to and, for method post, its body (else Nothing):
        ''' its named fields (checked boxes only) url-encoded.</summary>
        Public Function Submission(form As HtmlAgilityPack.HtmlNode, ByRef body As String) As Uri
            Dim fields = Values.Keys.Where(Function(n) n.Ancestors("form").FirstOrDefault Is form AndAlso n.GetAttributeValue("name", "") <> "" AndAlso Not n.Attributes.Contains("disabled"))
            fields = fields.Where(Function(n) Not {"submit", "image", "button", "reset", "file"}.Contains(n.GetAttributeValue("type", "").ToLowerInvariant))
            fields = fields.Where(Function(n) Not {"checkbox", "radio"}.Contains(n.GetAttributeValue("type", "").ToLowerInvariant) OrElse n.Attributes.Contains("checked"))
            Dim query = String.Join("&", fields.Select(Function(n) Uri.EscapeDataString(n.GetAttributeValue("name", "")) & "=" & Uri.EscapeDataString(Values(n))))
            Dim action = Resolve(form.GetAttributeValue("action", ""))
            If action Is Nothing Then action = Url
            body = Nothing
            If form.GetAttributeValue("method", "get").ToLowerInvariant = "post" Then
                body = query
                Return action
            End If
            Return New Uri(action.GetLeftPart(UriPartial.Path) & "?" & query)
        End Function

        Public Function SpansAt(index As Integer) As IEnumerable(Of Span)
            Return Spans.Where(Function(s) s.Contains(index))
        End Function

        ''' <summary>Lays the page out again as text (after a field's value changed).</summary>
        Public Sub Render()
            If plain Then Return
            Dim sb As New StringBuilder
            Spans = New List(Of Span)
            Walk(Dom.DocumentNode, sb, False)
            Text = sb.ToString.TrimEnd
        End Sub

        Private Sub Walk(node As HtmlAgilityPack.HtmlNode, sb As StringBuilder, pre As Boolean)
            Dim name = node.Name.ToLowerInvariant
            If Skipped.Contains(name) OrElse RegularExpressions.Regex.IsMatch(node.GetAttributeValue("style", ""), "display\s*:\s*none", RegularExpressions.RegexOptions.IgnoreCase) Then Return
            Select Case name
                Case "#text"
                    Dim s = HtmlAgilityPack.HtmlEntity.DeEntitize(node.InnerText)
                    If Not pre Then
                        s = Collapse(s)
                        If sb.Length = 0 OrElse sb(sb.Length - 1) = vbLf OrElse sb(sb.Length - 1) = " " Then s = s.TrimStart
                    End If
                    sb.Append(s)
                    Return
                Case "br"
                    sb.Append(vbLf)
                    Return
                Case "img"
                    Dim alt = node.GetAttributeValue("alt", "").Trim
                    AddSpan(sb, SpanKind.Image, node, If(alt = "", "[image]", "[image: " & alt & "]"), Resolve(node.GetAttributeValue("src", ""))?.AbsoluteUri, 0)
                    Return
                Case "input", "textarea"
                    Dim type = node.GetAttributeValue("type", "text").ToLowerInvariant
                    Select Case type
                        Case "hidden"
                        Case "submit", "image"
                            AddSpan(sb, SpanKind.Submit, node, "[" & node.GetAttributeValue("value", type) & "]", Nothing, 0)
                            sb.Append(" ")
                        Case "button", "reset"
                            sb.Append("[" & node.GetAttributeValue("value", type) & "] ")
                        Case "checkbox", "radio"
                            sb.Append(If(node.Attributes.Contains("checked"), "[x] ", "[ ] "))
                        Case Else
                            NewLine(sb, 1)
                            Dim label = "[" & If(node.GetAttributeValue("name", If(node.Id, "")), type) & ": "
                            If label = "[: " Then label = "[" & type & ": "
                            Dim value = Values(node)
                            If type = "password" Then value = New String(ChrW(&H2022), value.Length)
                            AddSpan(sb, SpanKind.Input, node, label & value & "]", Nothing, label.Length)
                            NewLine(sb, 1)
                    End Select
                    Return
            End Select
            Dim block = Blocks.Contains(name)
            ' Paragraphs and headings stand apart by an empty line, other blocks on lines of their own.
            Dim lines = If(name = "p" OrElse name.StartsWith("h") AndAlso name.Length = 2, 2, 1)
            If block Then NewLine(sb, lines)
            If name = "li" Then sb.Append(ChrW(&H2022) & " ")
            If name = "td" OrElse name = "th" Then sb.Append(vbTab)
            Dim start = sb.Length
            For Each child In node.ChildNodes
                Walk(child, sb, pre OrElse name = "pre")
            Next
            If name = "button" AndAlso node.GetAttributeValue("type", "submit").ToLowerInvariant = "submit" AndAlso sb.Length > start Then
                Spans.Add(New Span With {.Start = start, .Length = sb.Length - start, .Kind = SpanKind.Submit, .Node = node})
            End If
            If name = "a" AndAlso node.Attributes.Contains("href") AndAlso sb.Length > start Then
                Dim href = node.GetAttributeValue("href", "").Trim
                Dim target = If(href.StartsWith("javascript:", StringComparison.OrdinalIgnoreCase), href, Resolve(href)?.AbsoluteUri)
                Spans.Add(New Span With {.Start = start, .Length = sb.Length - start, .Kind = SpanKind.Link, .Node = node, .Href = target})
            End If
            If block Then NewLine(sb, lines)
        End Sub

        Private Sub AddSpan(sb As StringBuilder, kind As SpanKind, node As HtmlAgilityPack.HtmlNode, text As String, href As String, valueOffset As Integer)
            Spans.Add(New Span With {.Start = sb.Length, .Length = text.Length, .Kind = kind, .Node = node, .Href = href, .ValueStart = sb.Length + valueOffset})
            sb.Append(text)
        End Sub

        Private Shared Sub NewLine(sb As StringBuilder, count As Integer)
            While sb.Length > 0 AndAlso sb(sb.Length - 1) = " "
                sb.Length -= 1
            End While
            If sb.Length = 0 Then Return
            Dim have = 0
            While have < sb.Length AndAlso sb(sb.Length - 1 - have) = vbLf
                have += 1
            End While
            If have < count Then sb.Append(ControlChars.Lf, count - have)
        End Sub
    End Class

End Namespace
