' Stand-in for the Awesomium web engine (a renderer, not rebuilt): the event arguments and small
' value types that the browser's handlers read.
Namespace Core

    ''' <summary>Network error codes of a failed load.</summary>
    Public Enum NetError
        None = 0
        Failed = -2
        ''' <summary>The load was stopped, turned into a download, or has a scheme the engine doesn't load.</summary>
        Aborted = -3
        FileNotFound = -6
        ConnectionRefused = -102
        NameNotResolved = -105
        InternetDisconnected = -106
        TimedOut = -118
    End Enum

    Public Enum LogLevel
        None
        Normal
        Verbose
    End Enum

    Public Enum MediaType
        None
        Image
    End Enum

    ''' <summary>How a shown page was delivered.</summary>
    Public Enum ContentStatus
        Normal
        Secure
        CertificateError
    End Enum

    Public Class FrameEventArgs
        Inherits EventArgs
        Public Sub New(url As Uri, isMainFrame As Boolean)
            Me.Url = url
            Me.IsMainFrame = isMainFrame
        End Sub
        Public ReadOnly Property Url As Uri
        Public ReadOnly Property IsMainFrame As Boolean
    End Class

    Public Class LoadingFrameEventArgs
        Inherits FrameEventArgs
        Public Sub New(url As Uri)
            MyBase.New(url, True)
        End Sub
    End Class

    Public Class LoadingFrameFailedEventArgs
        Inherits FrameEventArgs
        Public Sub New(url As Uri, errorCode As NetError)
            MyBase.New(url, True)
            Me.ErrorCode = errorCode
        End Sub
        Public ReadOnly Property ErrorCode As NetError
    End Class

    Public Class UrlEventArgs
        Inherits EventArgs
        Public Sub New(url As Uri)
            Me.Url = url
        End Sub
        Public ReadOnly Property Url As Uri
    End Class

    Public Class TitleChangedEventArgs
        Inherits EventArgs
        Public Sub New(title As String)
            Me.Title = title
        End Sub
        Public ReadOnly Property Title As String
    End Class

    Public Class WindowCloseEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>A page's own drop-down list (select element) asks to open; not raised by the text view.</summary>
    Public Class PopupMenuEventArgs
        Inherits EventArgs
    End Class

    Public Class JavascriptDialogEventArgs
        Inherits EventArgs
        Public Sub New(message As String)
            Me.Message = message
        End Sub
        Public ReadOnly Property Message As String
        Public Property Handled As Boolean
    End Class

    ''' <summary>What lies under the mouse when the context menu is asked for.</summary>
    Public Class WebContextMenuInfo
        Public Property MouseX As Integer
        Public Property MouseY As Integer
        Public Property LinkURL As Uri
        Public ReadOnly Property HasLinkURL As Boolean
            Get
                Return LinkURL IsNot Nothing
            End Get
        End Property
        Public Property SourceURL As Uri
        Public Property MediaType As MediaType
        Public Property SelectionText As String = ""
        Public ReadOnly Property HasSelection As Boolean
            Get
                Return SelectionText.Length > 0
            End Get
        End Property
        Public Property IsEditable As Boolean
    End Class

    Public Class ContextMenuEventArgs
        Inherits EventArgs
        Public Sub New(info As WebContextMenuInfo)
            Me.Info = info
        End Sub
        Public ReadOnly Property Info As WebContextMenuInfo
        Public Property Handled As Boolean
    End Class

    Public Class PageInfo
        Public Property PageURL As Uri
        Public Property ContentStatus As ContentStatus
        Public Property CertSubject As String = ""
        Public Property CertIssuer As String = ""
    End Class

    Public Class PageInfoEventArgs
        Inherits EventArgs
        Public Sub New(info As PageInfo)
            Me.Info = info
        End Sub
        Public ReadOnly Property Info As PageInfo
    End Class

    ''' <summary>Size and place a script asked for when it opened a window.</summary>
    Public Class WindowSpecs
        Public Property InitialPosition As Rectangle
        Public Property Resizable As Boolean = True
    End Class

    Public Class ShowCreatedWebViewEventArgs
        Inherits EventArgs
        Public Sub New(targetUrl As Uri, specs As WindowSpecs, isPopup As Boolean, isWindowOpen As Boolean)
            Me.TargetURL = targetUrl
            Me.Specs = specs
            Me.IsPopup = isPopup
            Me.IsWindowOpen = isWindowOpen
        End Sub
        Public ReadOnly Property TargetURL As Uri
        Public ReadOnly Property Specs As WindowSpecs
        Public ReadOnly Property IsPopup As Boolean
        Public ReadOnly Property IsWindowOpen As Boolean
        Public ReadOnly Property IsPost As Boolean
        Public ReadOnly Property IsUserSpecsOnly As Boolean
        ''' <summary>No native view is made here: a new control simply loads TargetURL.</summary>
        Public ReadOnly Property NewViewInstance As IntPtr = IntPtr.Zero
        Public Property Cancel As Boolean
    End Class

    Public Class PrintConfig
        Public Shared ReadOnly Property [Default] As New PrintConfig
    End Class

    Public Class PrintRequestEventArgs
        Inherits EventArgs
    End Class

    Public Class PrintOperationEventArgs
        Inherits EventArgs
        Public Sub New(requestId As Integer)
            Me.RequestId = requestId
        End Sub
        Public ReadOnly Property RequestId As Integer
    End Class

    Public Class PrintCompleteEventArgs
        Inherits PrintOperationEventArgs
        Public Sub New(requestId As Integer, files As String())
            MyBase.New(requestId)
            Me.Files = files
        End Sub
        Public ReadOnly Property Files As String()
    End Class

    ''' <summary>A result of a script: Undefined, or a string, number or boolean.</summary>
    Public Structure JSValue
        Private ReadOnly value As Object
        Public Sub New(value As Object)
            Me.value = value
        End Sub
        Public Shared ReadOnly Property Undefined As New JSValue(Nothing)
        Public ReadOnly Property IsUndefined As Boolean
            Get
                Return value Is Nothing
            End Get
        End Property
        Public Overrides Function ToString() As String
            If value Is Nothing Then Return "undefined"
            Return Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
        End Function
        Public Shared Widening Operator CType(v As JSValue) As String
            Return v.ToString
        End Operator
    End Structure

End Namespace
