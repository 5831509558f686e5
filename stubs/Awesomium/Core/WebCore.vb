' Stand-in for the Awesomium web engine (a renderer, not rebuilt): the engine's shared state
' (configuration, open views, downloads) and its settings types.
Namespace Core

    ''' <summary>A view that shows pages; the browser reads its address.</summary>
    Public Interface IWebView
        ReadOnly Property Source As Uri
    End Interface

    Public Structure WebConfig
        Public Property UserAgent As String
        Public Property HomeURL As Uri
        Public Property LogLevel As LogLevel
    End Structure

    Public Class WebPreferences
        Public Sub New()
        End Sub
        Public Sub New(useDefaults As Boolean)
        End Sub
        Public Property Javascript As Boolean = True
        ''' <summary>"none" (direct), "auto" (system proxy) or a proxy address.</summary>
        Public Property ProxyConfig As String = "auto"
        Public Property SmoothScrolling As Boolean
        Public Property CanScriptsAccessClipboard As Boolean
        Public Property WebGL As Boolean
        Public Property WebAudio As Boolean
        Public Property Databases As Boolean
        Public Property AppCache As Boolean
        Public Property CustomCSS As String = ""
        Public Property UniversalAccessFromFileURL As Boolean
        Public Property LoadImagesAutomatically As Boolean = True
        Public Property Plugins As Boolean
        Public Property WebSecurity As Boolean = True
        Public Property EnableGPUAcceleration As Boolean
    End Class

    Public Class DownloadEventArgs
        Inherits EventArgs
    End Class

    Public Class DownloadBeginEventArgs
        Inherits EventArgs
        Public Sub New(info As DownloadItem)
            Me.Info = info
        End Sub
        Public ReadOnly Property Info As DownloadItem
    End Class

    Public Class DownloadItem
        Public Sub New(url As Uri, fileName As String, savePath As String)
            Me.Url = url
            Me.FileName = fileName
            Me.SavePath = savePath
        End Sub
        Public ReadOnly Property Url As Uri
        Public ReadOnly Property FileName As String
        ''' <summary>Full path the file is saved to; a DownloadBegin handler may change it.</summary>
        Public Property SavePath As String
        Public Property TotalBytes As Long
        Public Property ReceivedBytes As Long
        ''' <summary>Bytes per second.</summary>
        Public Property CurrentSpeed As Long
        Public Property IsComplete As Boolean
        Public Property IsCanceled As Boolean
        Public ReadOnly Property Progress As Integer
            Get
                If TotalBytes <= 0 Then Return If(IsComplete, 100, 0)
                Return CInt(Math.Min(100, ReceivedBytes * 100 \ TotalBytes))
            End Get
        End Property
        Public ReadOnly Property CanCancel As Boolean
            Get
                Return Not IsComplete AndAlso Not IsCanceled
            End Get
        End Property
        Public Sub Cancel()
            If CanCancel Then IsCanceled = True
        End Sub
    End Class

    Public NotInheritable Class WebCore
        Private Sub New()
        End Sub

        Private Shared ReadOnly viewList As New List(Of IWebView)
        Private Shared ReadOnly downloadList As New List(Of DownloadItem)

        Public Shared Event Download As EventHandler(Of DownloadEventArgs)
        Public Shared Event DownloadBegin As EventHandler(Of DownloadBeginEventArgs)

        Public Shared ReadOnly Property Configuration As WebConfig
        Public Shared ReadOnly Property IsInitialized As Boolean
        Public Shared ReadOnly Property IsRunning As Boolean
            Get
                Return IsInitialized
            End Get
        End Property

        Public Shared Sub Initialize(config As WebConfig)
            _Configuration = config
            _IsInitialized = True
        End Sub

        Public Shared ReadOnly Property Views As IList(Of IWebView)
            Get
                Return viewList.AsReadOnly
            End Get
        End Property

        Public Shared ReadOnly Property Downloads As IList(Of DownloadItem)
            Get
                Return downloadList.ToArray
            End Get
        End Property

        Friend Shared Sub AddView(view As IWebView)
            viewList.Add(view)
        End Sub

        Friend Shared Sub RemoveView(view As IWebView)
            viewList.Remove(view)
        End Sub

    End Class

End Namespace
