''' <summary>
''' Carries the progress of a file operation of Crypto: when it started and ended, how many
''' bytes there are and how many are done; a handler sets Cancel to stop the operation.
''' </summary>
Public Class CryptoEventArgs : Inherits EventArgs : Implements IDisposable
   Public Property StartTime As Date
   Public Property EndTime As Date
   Public Property TotalBytes As Long
   Public Property BytesSoFar As Long
   Public Property Cancel As Boolean

   Public Sub Dispose() Implements IDisposable.Dispose
      GC.SuppressFinalize(Me)
   End Sub
End Class
