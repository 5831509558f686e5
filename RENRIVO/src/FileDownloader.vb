Imports System.Net
Imports System.Threading

Namespace Bn.Classes
    ''' <summary>
    ''' Downloads the addresses in Files one after another into LocalDirectory on a background
    ''' thread. Events are raised on the thread that called Start (the UI thread for a form).
    ''' </summary>
    Public Class FileDownloader
        Public Class FileInfo
            Public Path As String
            Public Name As String
            Public Sub New(path As String)
                Me.Path = path
                Name = IO.Path.GetFileName(New Uri(path).LocalPath)
            End Sub
        End Class

        Public Event Canceled(sender As Object, e As EventArgs)
        Public Event FileDownloadAttempting(sender As Object, e As EventArgs)
        Public Event FileDownloadFailed(sender As Object, e As Exception)
        Public Event FileDownloadStarted(sender As Object, e As EventArgs)
        Public Event FileDownloadSucceeded(sender As Object, e As EventArgs)
        Public Event ProgressChanged(sender As Object, e As EventArgs)

        Public Property Files As New List(Of FileInfo)
        Public Property LocalDirectory As String
        Public Property DeleteCompletedFilesAfterCancel As Boolean
        Public ReadOnly Property CurrentFile As FileInfo
        Public ReadOnly Property CurrentFileProgress As Long
        Public ReadOnly Property CurrentFileSize As Long
        ''' <summary>Bytes per second of the current file.</summary>
        Public ReadOnly Property DownloadSpeed As Long

        Private context As SynchronizationContext
        Private canceling As Boolean
        Private request As WebRequest

        Public Sub New(deleteCompletedFilesAfterCancel As Boolean)
            Me.DeleteCompletedFilesAfterCancel = deleteCompletedFilesAfterCancel
        End Sub

        Public Function CurrentFilePercentage(decimals As Integer) As Double
            If CurrentFileSize <= 0 Then Return 0
            Return Math.Round(CurrentFileProgress * 100 / CurrentFileSize, decimals)
        End Function

        Public Sub Start()
            context = SynchronizationContext.Current
            canceling = False
            Dim worker As New Thread(AddressOf Work)
            worker.IsBackground = True
            worker.Start()
        End Sub

        Public Sub [Stop]()
            canceling = True
            Dim r As WebRequest = request
            If r IsNot Nothing Then r.Abort()
        End Sub

        Private Sub Work()
            Dim written As New List(Of String)
            For Each f As FileInfo In Files.ToList()
                _CurrentFile = f
                _CurrentFileProgress = 0
                _CurrentFileSize = 0
                _DownloadSpeed = 0
                Raise(Sub() RaiseEvent FileDownloadAttempting(Me, EventArgs.Empty))
                Try
                    request = WebRequest.Create(f.Path)
                    Using response As WebResponse = request.GetResponse(), input As IO.Stream = response.GetResponseStream()
                        Dim name As String = IO.Path.GetFileName(response.ResponseUri.LocalPath)
                        If name <> "" Then f.Name = name
                        _CurrentFileSize = response.ContentLength
                        Dim target As String = IO.Path.Combine(LocalDirectory, f.Name)
                        written.Add(target)
                        Using output As IO.FileStream = IO.File.Create(target)
                            Raise(Sub() RaiseEvent FileDownloadStarted(Me, EventArgs.Empty))
                            Dim buffer(8191) As Byte
                            Dim watch As Stopwatch = Stopwatch.StartNew()
                            Dim reported As Long = 0
                            Do Until canceling
                                Dim n As Integer = input.Read(buffer, 0, buffer.Length)
                                If n = 0 Then Exit Do
                                output.Write(buffer, 0, n)
                                _CurrentFileProgress += n
                                _DownloadSpeed = CLng(_CurrentFileProgress * 1000 / Math.Max(1, watch.ElapsedMilliseconds))
                                ' At most ten progress reports a second, so the UI thread is not flooded.
                                If watch.ElapsedMilliseconds - reported >= 100 Then
                                    reported = watch.ElapsedMilliseconds
                                    Raise(Sub() RaiseEvent ProgressChanged(Me, EventArgs.Empty))
                                End If
                            Loop
                        End Using
                    End Using
                    If canceling Then Exit For
                    Raise(Sub() RaiseEvent ProgressChanged(Me, EventArgs.Empty))
                    Raise(Sub() RaiseEvent FileDownloadSucceeded(Me, EventArgs.Empty))
                Catch ex As Exception
                    If canceling Then Exit For
                    Raise(Sub() RaiseEvent FileDownloadFailed(Me, ex))
                End Try
            Next
            request = Nothing
            If canceling Then
                ' Checked when the event is raised, so a caller may set the flag right after Stop.
                Raise(Sub()
                          If DeleteCompletedFilesAfterCancel Then
                              For Each path As String In written
                                  If IO.File.Exists(path) Then IO.File.Delete(path)
                              Next
                          End If
                          RaiseEvent Canceled(Me, EventArgs.Empty)
                      End Sub)
            End If
        End Sub

        Private Sub Raise(handler As Action)
            If context Is Nothing Then
                handler()
            Else
                context.Post(Sub(state) handler(), Nothing)
            End If
        End Sub
    End Class
End Namespace
