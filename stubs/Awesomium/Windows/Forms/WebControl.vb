' Stand-in for the Awesomium web engine (a renderer, not rebuilt): the view control that loads
' pages and shows their text.
Imports Awesomium.Core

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

        Public Sub New()
            WebCore.AddView(Me)
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public Property Source As Uri Implements IWebView.Source
            Get
                Return Nothing
            End Get
            Set(value As Uri)
            End Set
        End Property

        Public Property NativeView As IntPtr
        Public Property IsSourceView As Boolean
        Public ReadOnly Property Title As String = ""
        Public ReadOnly Property IsLoading As Boolean
        Public ReadOnly Property IsDocumentReady As Boolean
        Public ReadOnly Property IsJavascriptEnabled As Boolean
        Public ReadOnly Property HasCertificateError As Boolean
        Public ReadOnly Property Zoom As Integer = 100
        Public ReadOnly Property Selection As WebSelection
            Get
                Return New WebSelection("")
            End Get
        End Property
        Public ReadOnly Property CanGoBack As Boolean
        Public ReadOnly Property CanGoForward As Boolean

        Public Function LoadHTML(html As String) As Boolean
            Return True
        End Function
        Public Sub Reload(ignoreCache As Boolean)
        End Sub
        Public Sub [Stop]()
        End Sub
        Public Sub GoToHome()
        End Sub
        Public Sub GoBack()
        End Sub
        Public Sub GoForward()
        End Sub
        Public Sub ZoomIn()
        End Sub
        Public Sub ZoomOut()
        End Sub
        Public Sub ResetZoom()
        End Sub
        Public Sub Copy()
        End Sub
        Public Sub CopyHTML()
        End Sub
        Public Sub CopyImageAt(x As Integer, y As Integer)
        End Sub
        Public Sub Cut()
        End Sub
        Public Sub Paste()
        End Sub
        Public Sub PasteAndMatchStyle()
        End Sub
        Public Sub SelectAll()
        End Sub
        Public Sub Undo()
        End Sub
        Public Sub Redo()
        End Sub
        Public Sub ExecuteJavascript(script As String)
        End Sub
        Public Function ExecuteJavascriptWithResult(script As String) As JSValue
            Return JSValue.Undefined
        End Function
        Public Sub RequestPageInfo()
        End Sub
        Public Function PrintToFile(outputDirectory As String, config As PrintConfig) As Integer
            Return 0
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then WebCore.RemoveView(Me)
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Hosts the views of one session: where its data lives and its preferences.</summary>
    Public Class WebSessionProvider
        Inherits System.ComponentModel.Component

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            container?.Add(Me)
        End Sub

        Public Property DataPath As String = ""
        Public Property Preferences As New WebPreferences(True)
        Public ReadOnly Property Views As New List(Of WebControl)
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
