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
        ''' <summary>Off: no script the browser sends runs.</summary>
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

    ''' <summary>A file being saved; its figures are updated by the worker that saves it.</summary>
    Public Class DownloadItem
        Friend received, speed As Long
        Friend complete, canceled As Boolean

        Friend Sub New(url As Uri, fileName As String, savePath As String, totalBytes As Long)
            Me.Url = url
            Me.FileName = fileName
            Me.SavePath = savePath
            Me.TotalBytes = totalBytes
        End Sub
        Public ReadOnly Property Url As Uri
        Public ReadOnly Property FileName As String
        ''' <summary>Full path the file is saved to; a DownloadBegin handler may change it.</summary>
        Public Property SavePath As String
        ''' <summary>-1 when the server gave no length.</summary>
        Public ReadOnly Property TotalBytes As Long
        Public ReadOnly Property ReceivedBytes As Long
            Get
                Return received
            End Get
        End Property
        ''' <summary>Bytes per second over the last half second or so.</summary>
        Public ReadOnly Property CurrentSpeed As Long
            Get
                Return speed
            End Get
        End Property
        Public ReadOnly Property IsComplete As Boolean
            Get
                Return complete
            End Get
        End Property
        Public ReadOnly Property IsCanceled As Boolean
            Get
                Return canceled
            End Get
        End Property
        Public ReadOnly Property Progress As Integer
            Get
                If TotalBytes <= 0 Then Return If(complete, 100, 0)
                Return CInt(Math.Min(100, received * 100 \ TotalBytes))
            End Get
        End Property
        Public ReadOnly Property CanCancel As Boolean
            Get
                Return Not complete AndAlso Not canceled
            End Get
        End Property
        Public Sub Cancel()
            If CanCancel Then canceled = True
        End Sub
    End Class

    Public NotInheritable Class WebCore
        Private Sub New()
        End Sub

        Private Shared ReadOnly viewList As New List(Of IWebView)
        Private Shared ReadOnly downloadList As New List(Of DownloadItem)

        Public Shared Event Download As EventHandler(Of DownloadEventArgs)
        Public Shared Event DownloadBegin As EventHandler(Of DownloadBeginEventArgs)

        ''' <summary>UserAgent is sent with every request; HomeURL is where GoToHome goes.</summary>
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
                SyncLock downloadList
                    Return downloadList.ToArray
                End SyncLock
            End Get
        End Property

        ''' <summary>Raises Download and DownloadBegin (on the UI thread) for a new download.</summary>
        Friend Shared Sub BeginDownload(sender As Object, item As DownloadItem)
            RaiseEvent Download(sender, New DownloadEventArgs)
            SyncLock downloadList
                downloadList.Add(item)
            End SyncLock
            RaiseEvent DownloadBegin(sender, New DownloadBeginEventArgs(item))
        End Sub

        ''' <summary>Writes the body to the item's SavePath (worker thread); a cancel deletes what was saved.</summary>
        Friend Shared Sub Save(item As DownloadItem, body As Stream, owner As IDisposable)
            Dim buffer(65535) As Byte
            Dim clock = Stopwatch.StartNew
            Dim mark As Long
            Try
                Directory.CreateDirectory(Path.GetDirectoryName(item.SavePath))
                Using owner
                    Using file = IO.File.Create(item.SavePath)
                        Do
                            Dim n = body.Read(buffer, 0, buffer.Length)
                            If n = 0 OrElse item.canceled Then Exit Do
                            file.Write(buffer, 0, n)
                            item.received += n
                            If clock.ElapsedMilliseconds >= 500 Then
                                item.speed = (item.received - mark) * 1000 \ clock.ElapsedMilliseconds
                                mark = item.received
                                clock.Restart()
                            End If
                        Loop
                    End Using
                End Using
                item.complete = Not item.canceled
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is WebException OrElse TypeOf ex Is UnauthorizedAccessException
                item.canceled = True
            End Try
            item.speed = 0
            If item.canceled AndAlso IO.File.Exists(item.SavePath) Then IO.File.Delete(item.SavePath)
        End Sub

        Friend Shared Sub AddView(view As IWebView)
            viewList.Add(view)
        End Sub

        Friend Shared Sub RemoveView(view As IWebView)
            viewList.Remove(view)
        End Sub

    End Class

End Namespace
