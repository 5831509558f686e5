Imports System.IO

''' <summary>
''' Opens a file for overwriting in place, so that Crypto.OverwriteFile can write random
''' bytes over its whole length before it is deleted.
''' </summary>
Public Class SecureFileDeleter : Implements IDisposable
   Private _stream As FileStream

   Public Function SecureDelete(ByVal file As String) As FileStream
      IO.File.SetAttributes(file, FileAttributes.Normal)
      _stream = New FileStream(file, FileMode.Open, FileAccess.Write, FileShare.None)
      Return _stream
   End Function

   Public Sub Dispose() Implements IDisposable.Dispose
      If _stream IsNot Nothing Then _stream.Dispose()
      _stream = Nothing
      GC.SuppressFinalize(Me)
   End Sub
End Class
