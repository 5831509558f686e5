' Stand-in for the Awesomium web engine (a renderer, not rebuilt): runs the scripts the browser
' sends to a view in Jint, against a small document: document.cookie, document.charset,
' document.getElementById(id) over the page's input fields (type, id, value),
' document.getElementsByTagName(name) and document.images over its elements (also style.display
' and parentNode.removeChild, after which the view lays the page out once the script has run), document.onsubmit
' (run when the user submits a form), and window.find, alert, open, close and print. The page's
' own scripts are not run.
Namespace Core

    Friend Class ScriptHost
        Private ReadOnly engine As Jint.Engine
        Private ReadOnly view As Windows.Forms.WebControl

        Public Sub New(view As Windows.Forms.WebControl)
            Me.view = view
            engine = New Jint.Engine(Sub(o As Jint.Options) Jint.ConstraintsOptionsExtensions.TimeoutInterval(o, TimeSpan.FromSeconds(5)))
            engine.Execute("var window = this;")
            engine.SetValue("document", New ScriptDocument(view))
            engine.SetValue("alert", New Action(Of Object)(Sub(m) view.ScriptAlert(Convert.ToString(m, Globalization.CultureInfo.InvariantCulture))))
            engine.SetValue("find", New Func(Of String, Boolean, Boolean, Boolean)(AddressOf view.ScriptFind))
            engine.SetValue("open", New Action(Of String, String, String)(AddressOf view.ScriptOpen))
            engine.SetValue("close", New Action(AddressOf view.ScriptClose))
            engine.SetValue("print", New Action(AddressOf view.ScriptPrint))
        End Sub

        ''' <summary>The script's completion value; Undefined when the script fails.</summary>
        Public Function Run(script As String) As JSValue
            Try
                Dim v = engine.Evaluate(script)
                If Jint.JsValueExtensions.IsUndefined(v) OrElse Jint.JsValueExtensions.IsNull(v) Then Return JSValue.Undefined
                Return New JSValue(v.ToObject)
            Catch ex As Exception
                ' A failing script ends silently (script errors, a time-out, a host call that throws).
                Return JSValue.Undefined
            Finally
                ' Elements the script hid or removed are laid out once, after it.
                If view.PageChanged Then
                    view.PageChanged = False
                    view.Relayout()
                End If
            End Try
        End Function
    End Class

    ' Names below are the script-side names (lower camel case).
    Friend Class ScriptDocument
        Private ReadOnly view As Windows.Forms.WebControl

        Friend Sub New(view As Windows.Forms.WebControl)
            Me.view = view
        End Sub

        Public ReadOnly Property cookie As String
            Get
                Return view.CookieHeader
            End Get
        End Property

        Public ReadOnly Property charset As String
            Get
                Return view.Page?.Charset
            End Get
        End Property

        ''' <summary>Set by a script; the view calls it when a form is submitted.</summary>
        Public Property onsubmit As Jint.Native.JsValue

        Public Function getElementsByTagName(name As String) As ScriptElement()
            If view.Page Is Nothing Then Return {}
            Return view.Page.Dom.DocumentNode.Descendants(If(name, "").ToLowerInvariant).Select(Function(n) New ScriptElement(view, n)).ToArray
        End Function

        Public ReadOnly Property images As ScriptElement()
            Get
                Return getElementsByTagName("img")
            End Get
        End Property

        Public Function getElementById(id As String) As ScriptElement
            Dim n = view.Page?.Input(id)
            Return If(n Is Nothing, Nothing, New ScriptElement(view, n))
        End Function
    End Class

    ''' <summary>An element of the page; value is an input field's.</summary>
    Friend Class ScriptElement
        Private ReadOnly view As Windows.Forms.WebControl
        Private ReadOnly node As HtmlAgilityPack.HtmlNode

        Friend Sub New(view As Windows.Forms.WebControl, node As HtmlAgilityPack.HtmlNode)
            Me.view = view
            Me.node = node
        End Sub

        Public ReadOnly Property id As String
            Get
                Return node.Id
            End Get
        End Property

        Public ReadOnly Property type As String
            Get
                Return If(node.Name = "textarea", "textarea", node.GetAttributeValue("type", "text").ToLowerInvariant)
            End Get
        End Property

        Public Property value As String
            Get
                Return view.Page.Values(node)
            End Get
            Set(v As String)
                view.SetInputValue(node, v)
            End Set
        End Property

        Public ReadOnly Property style As ScriptStyle
            Get
                Return New ScriptStyle(Me)
            End Get
        End Property

        ''' <summary>Sets display in the element's style attribute.</summary>
        Friend Sub SetDisplay(v As String)
            Dim rest = RegularExpressions.Regex.Replace(node.GetAttributeValue("style", ""), "display\s*:[^;]*;?", "", RegularExpressions.RegexOptions.IgnoreCase).Trim
            node.SetAttributeValue("style", "display:" & v & ";" & rest)
            view.PageChanged = True
        End Sub

        Public ReadOnly Property parentNode As ScriptElement
            Get
                Return If(node.ParentNode Is Nothing, Nothing, New ScriptElement(view, node.ParentNode))
            End Get
        End Property

        Public Sub removeChild(child As ScriptElement)
            child.node.Remove()
            view.PageChanged = True
        End Sub
    End Class

    ''' <summary>An element's inline style; setting display rewrites its style attribute.</summary>
    Friend Class ScriptStyle
        Private ReadOnly element As ScriptElement

        Friend Sub New(element As ScriptElement)
            Me.element = element
        End Sub

        Public WriteOnly Property display As String
            Set(v As String)
                element.SetDisplay(v)
            End Set
        End Property
    End Class

End Namespace
