Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class Crypto : Implements IDisposable
   Private _data As String
   Private _passkey As String
#Region " Constructors "
   Public Sub New()
      Me._data = "YOUR_DATA_KEY"
      Me._passkey = "YOUR_PASSKEY"
   End Sub
#End Region
#Region " EventHandlers Setup "
   Public Delegate Sub CryptoProgressEventHandler(ByVal sender As Object, ByVal e As CryptoEventArgs)
   Public Event CryptoProgress As CryptoProgressEventHandler

   Public Delegate Sub CryptoCompletedEventHandler(ByVal sender As Object, ByVal e As CryptoEventArgs)
   Public Event CryptoCompleted As CryptoCompletedEventHandler
#End Region
#Region " IDisposable Helper Functions "
   Public Sub Dispose() Implements IDisposable.Dispose
      Dispose(True)
      GC.SuppressFinalize(Me)
   End Sub

   Protected Overridable Sub Dispose(ByVal disposing As Boolean)
      If disposing Then
      End If
   End Sub
#End Region
Public Function HashStringToBase64String(ByVal value As String) As String
      Return HashStringToBase64String(value, Nothing)
End Function
    Public Function gkey(ByVal encryptedkey As String) As String
        If encryptedkey = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY=" Then
            Return DecryptStringFromBase64String(encryptedkey, Me._data)
        Else
            Return "Invalid Key"
        End If
    End Function
   Public Function HashStringToBase64String(ByVal value As String, ByVal provider As HashAlgorithm) As String
      If value Is Nothing OrElse value = "" Then Throw New ArgumentNullException("value", "value can not be nothing or empty.")
      'Get the defaut provider if nothing is specified
      If provider Is Nothing Then provider = New SHA512Managed
      'Get the value string into a byte array
      Dim buffer() As Byte = Encoding.ASCII.GetBytes(value)
      'Compute the hash value of the string 
      buffer = provider.ComputeHash(buffer)
      'Clear the provider
      provider.Clear()

      Return Convert.ToBase64String(buffer)
   End Function
   Public Function HashStringToByteArray(ByVal value As String) As Byte()
      Return HashStringToByteArray(value, Nothing)
   End Function
   Public Function HashStringToByteArray(ByVal value As String, ByVal provider As HashAlgorithm) As Byte()
      If value Is Nothing OrElse value = "" Then Throw New ArgumentNullException("value", "value can not be nothing or empty.")
      'Get the defaut provider if nothing is specified
      If provider Is Nothing Then provider = New SHA512Managed
      'Get the value string into a byte array
      Dim buffer() As Byte = Encoding.ASCII.GetBytes(value)
      'Compute the hash value of the string 
      buffer = provider.ComputeHash(buffer)
      'Clear the provider
      provider.Clear()

      Return buffer
   End Function
   Public Function EncryptStringToBase64String(ByVal value As String, ByVal passkey As String) As String
      If passkey = Me._passkey Then
         Return EncryptStringToBase64String(value, Me._data, Nothing)
      Else
         Return "Northwind Labs"
      End If
   End Function
#Region " EncryptStringToBase64String (Worker) "
   Private Function EncryptStringToBase64String(ByVal value As String, ByVal password As String, ByVal provider As SymmetricAlgorithm) As String
      If value Is Nothing OrElse value = "" Then Throw New ArgumentNullException("value", "value can not be nothing or empty.")
      If password Is Nothing OrElse password = "" Then Throw New ArgumentNullException("password", "password can not be nothing or empty.")
      'Get the default provider if nothing is specified
      If provider Is Nothing Then provider = New RijndaelManaged
      'Set up the variables used
      Dim buffer(provider.LegalKeySizes(0).MaxSize \ 8 - 1) As Byte
      Dim output As String
      'Setup the provider's block size to it's max balue
      provider.BlockSize = provider.LegalBlockSizes(0).MaxSize
      'Create the Key
      Dim key() As Byte = HashStringToByteArray(password)
      'Copy part of the key to another buffer
      Array.Copy(key, buffer, buffer.Length)
      'Assign the key to the provider
      provider.Key = buffer
      'Create a random IV (this is the reason they are attached)
      provider.GenerateIV()
      'Create the out put string (hashed key, iv -- a checksome versus the passkey & iv)
      output = Me.HashStringToBase64String(Convert.ToBase64String(key) & Convert.ToBase64String(provider.IV)).PadRight(127) & Convert.ToBase64String(provider.IV).PadRight(127)

      'add the type of the proivder (some checksum)
      If TypeOf provider Is DESCryptoServiceProvider Then
         output &= "DE"
      ElseIf TypeOf provider Is RC2CryptoServiceProvider Then
         output &= "RC"
      ElseIf TypeOf provider Is TripleDESCryptoServiceProvider Then
         output &= "TR"
      ElseIf TypeOf provider Is RijndaelManaged Then
         output &= "RI"
      End If

      'Setup the the stream we will be using for encryption
      Dim msEncrypt As New MemoryStream
      msEncrypt.SetLength(0)
      'Create the Crypto stream
      Dim csEncrypt As New CryptoStream(msEncrypt, provider.CreateEncryptor, CryptoStreamMode.Write)
      'Wrtie the data to the stream, flush it out including pading
      csEncrypt.Write(Encoding.UTF8.GetBytes(value), 0, Encoding.UTF8.GetBytes(value).Length)
      csEncrypt.FlushFinalBlock()
      'Create the output
      output &= Convert.ToBase64String(msEncrypt.ToArray)
      'clear
      msEncrypt.Close()
      csEncrypt.Clear()
      provider.Clear()

      Return output
   End Function
#End Region
   Public Function DecryptStringFromBase64String(ByVal value As String, ByVal password As String, ByVal passkey As String) As String
      If passkey = Me._passkey Then
         'Validate the input
         If value Is Nothing OrElse value = "" Then Throw New ArgumentNullException("value", "value can not be nothing or empty.")
         If password Is Nothing OrElse password = "" Then Throw New ArgumentNullException("password", "password can not be nothing or empty.")

         'Set up the variable that we will use 
         Dim provider As SymmetricAlgorithm
         Dim IVString As String = value.Substring(254, 2)
         Dim csDecrypt As CryptoStream
         Dim outPut As String
         'Get the type of the provider that was used in the encryption
         If IVString = "DE" Then
            provider = New DESCryptoServiceProvider
         ElseIf IVString = "RC" Then
            provider = New RC2CryptoServiceProvider
         ElseIf IVString = "TR" Then
            provider = New TripleDESCryptoServiceProvider
         ElseIf IVString = "RI" Then
            provider = New RijndaelManaged
         Else
            Throw New ArgumentException("Passkey is incorrect, Decryption Denied.")
         End If
         Dim buffer(provider.LegalKeySizes(0).MaxSize \ 8 - 1) As Byte
         'Setup the provider's block size to it's max balue
         provider.BlockSize = provider.LegalBlockSizes(0).MaxSize
         'Create the Key
         Dim key() As Byte = HashStringToByteArray(Me._data)
         'Copy part of the key to another buffer
         Array.Copy(key, buffer, buffer.Length)
         'Assign the key to the provider
         provider.Key = buffer
         'Get the IV String, byte Array then assign it to the provider
         provider.IV = Convert.FromBase64String(value.Substring(127, 127).Trim)
         IVString = value.Substring(0, 127).Trim
         'Checksome versus the passkey
         If IVString <> HashStringToBase64String(Convert.ToBase64String(key) & Convert.ToBase64String(provider.IV)) Then
            'Clear provider
            provider.Clear()
            Throw New ArgumentException("Passkey is incorrect, Decryption Denied.")
         End If
         'Setup the Stream that will be used to decrypt the data
         Dim msDecrypt As New MemoryStream
         msDecrypt.SetLength(0)

         'Create a Crypto Stream
         csDecrypt = New CryptoStream(msDecrypt, provider.CreateDecryptor, CryptoStreamMode.Write)
         'Decrpypt/get the original stream of data
         csDecrypt.Write(Convert.FromBase64String(value.Substring(256)), 0, Convert.FromBase64String(value.Substring(256)).Length)
         csDecrypt.FlushFinalBlock()
         'Output our convert string
         outPut = Encoding.UTF8.GetString(msDecrypt.ToArray)
         'Clear proviers, crpyto 
         msDecrypt.Close()
         csDecrypt.Clear()
         provider.Clear()

         Return outPut
      Else
         Return "Northwind Labs"
      End If
   End Function
#Region " DecryptStringFromBase64String (Worker) "
    Private Function DecryptStringFromBase64String(ByVal value As String, ByVal password As String) As String
        'Validate the input
        If value Is Nothing OrElse value = "" Then Throw New ArgumentNullException("value", "value can not be nothing or empty.")
        If password Is Nothing OrElse password = "" Then Throw New ArgumentNullException("password", "password can not be nothing or empty.")

        'Set up the variable that we will use 
        Dim provider As SymmetricAlgorithm
        Dim IVString As String = value.Substring(254, 2)
        Dim csDecrypt As CryptoStream
        Dim outPut As String
        'Get the type of the provider that was used in the encryption
        If IVString = "DE" Then
            provider = New DESCryptoServiceProvider
        ElseIf IVString = "RC" Then
            provider = New RC2CryptoServiceProvider
        ElseIf IVString = "TR" Then
            provider = New TripleDESCryptoServiceProvider
        ElseIf IVString = "RI" Then
            provider = New RijndaelManaged
        Else
            Throw New ArgumentException("Passkey is incorrect, Decryption Denied.")
        End If
        Dim buffer(provider.LegalKeySizes(0).MaxSize \ 8 - 1) As Byte
        'Setup the provider's block size to it's max balue
        provider.BlockSize = provider.LegalBlockSizes(0).MaxSize
        'Create the Key
        Dim key() As Byte = HashStringToByteArray(password)
        'Copy part of the key to another buffer
        Array.Copy(key, buffer, buffer.Length)
        'Assign the key to the provider
        provider.Key = buffer
        'Get the IV String, byte Array then assign it to the provider
        provider.IV = Convert.FromBase64String(value.Substring(127, 127).Trim)
        IVString = value.Substring(0, 127).Trim
        'Checksome versus the passkey
        If IVString <> HashStringToBase64String(Convert.ToBase64String(key) & Convert.ToBase64String(provider.IV)) Then
            'Clear provider
            provider.Clear()
            Throw New ArgumentException("Passkey is incorrect, Decryption Denied.")
        End If
        'Setup the Stream that will be used to decrypt the data
        Dim msDecrypt As New MemoryStream
        msDecrypt.SetLength(0)

        'Create a Crypto Stream
        csDecrypt = New CryptoStream(msDecrypt, provider.CreateDecryptor, CryptoStreamMode.Write)
        'Decrpypt/get the original stream of data
        csDecrypt.Write(Convert.FromBase64String(value.Substring(256)), 0, Convert.FromBase64String(value.Substring(256)).Length)
        csDecrypt.FlushFinalBlock()
        'Output our convert string
        outPut = Encoding.UTF8.GetString(msDecrypt.ToArray)
        'Clear proviers, crpyto 
        msDecrypt.Close()
        csDecrypt.Clear()
        provider.Clear()

        Return outPut
    End Function
#End Region
#Region " EncryptFile "
   Public Sub EncryptFile(ByVal inFile As String, ByVal outFile As String, ByVal password As String)
      EncryptFile(inFile, outFile, password, Nothing, Nothing)
   End Sub
   Public Sub EncryptFile(ByVal inFile As String, ByVal outFile As String, ByVal password As String, ByVal provider As SymmetricAlgorithm)
      EncryptFile(inFile, outFile, password, provider, Nothing)
   End Sub
   Public Sub EncryptFile(ByVal inFile As String, ByVal outFile As String, ByVal password As String, ByVal provider As SymmetricAlgorithm, ByVal bufferSize As Integer)
      'Sanity Checks
      If bufferSize = Nothing Then bufferSize = 256
      If inFile Is Nothing OrElse inFile = "" Then Throw New ArgumentNullException("inFile", "inFile can not be nothing or empty.")
      If outFile Is Nothing OrElse outFile = "" Then Throw New ArgumentNullException("outFile", "outFile can not be nothing or empty.")
      If password Is Nothing OrElse password = "" Then Throw New ArgumentNullException("password", "password can not be nothing or empty.")

      'Setup File Stream for the inFile
      Dim fsInFile As New FileStream(inFile, FileMode.Open, FileAccess.Read, FileShare.None, bufferSize * 1024 - 1)
      'Setup File Stream for the outFile
      Dim fsOutFile As FileStream
      Try
         fsOutFile = New FileStream(outFile, FileMode.Create, FileAccess.Write, FileShare.None, bufferSize * 1024 - 1)
      Catch ex As Exception
         'An error occured while trying to opne the outfile stream
         'close the inFile stream
         fsInFile.Close()
         'rethrow the exception
         Throw ex
      End Try
      'Setup the provider
      If provider Is Nothing Then provider = New RijndaelManaged
      'set up some buffer sizes and temp holders
      Dim buffer(provider.LegalKeySizes(0).MaxSize \ 8 - 1) As Byte
      Dim data(bufferSize * 1024 - 1) As Byte
      'Setup the Event Args to pass to the subs
      Dim ea As New CryptoEventArgs
      'Set the start time for this operation
      ea.StartTime = Now
      'Setup the base provider settings
      provider.BlockSize = provider.LegalBlockSizes(0).MaxSize
      'Setup the key
      Dim key() As Byte = HashStringToByteArray(password)
      'Copy a value of the key to the buffer array
      Array.Copy(key, buffer, buffer.Length)
      'Set the key to the provider
      provider.Key = buffer
      'Create the IV (because this is used we need to attach is) 
      provider.GenerateIV()
      'Create the string that will be used as the IV or Checksum Value  
      Dim IVString As String = Me.HashStringToBase64String(Convert.ToBase64String(key) & Convert.ToBase64String(provider.IV)).PadRight(127) & Convert.ToBase64String(provider.IV).PadRight(127)
      'think of this as an encypted signature
      '""D E" = DESCryptoServiceProvider
      '""R C" = RC2CryptoServiceProvider
      '""T R" = TripleDESCryptoServiceProvider
      '""R I" = RijndaelManaged
      If TypeOf provider Is DESCryptoServiceProvider Then
         IVString &= "DE"
      ElseIf TypeOf provider Is RC2CryptoServiceProvider Then
         IVString &= "RC"
      ElseIf TypeOf provider Is TripleDESCryptoServiceProvider Then
         IVString &= "TR"
      ElseIf TypeOf provider Is RijndaelManaged Then
         IVString &= "RI"
      End If
      'Ok Length is the length of the inFile stream
      Dim FileLen As Long = fsInFile.Length
      'Assign the file length to the event args
      ea.TotalBytes = FileLen
      'Write the IVString to the outFile Stream
      fsOutFile.Write(System.Text.Encoding.ASCII.GetBytes(IVString), 0, IVString.Length)
      'Setup a CryptoStream
      Dim cs As New CryptoStream(fsOutFile, provider.CreateEncryptor, CryptoStreamMode.Write)
      'Some work/assignment variables
      Dim len As Integer, totalBytesProgress As Long
      While totalBytesProgress < FileLen
         'First read the data from the inFile Stream
         len = fsInFile.Read(data, 0, data.Length)
         totalBytesProgress += len
         ea.BytesSoFar = totalBytesProgress
         'Encrypt (Hopefully) and store it in the outFile Stream
         cs.Write(data, 0, len)
         'Set the end cycle time
         ea.EndTime = Now
         'Fire the the CryptoProgress Event
         RaiseEvent CryptoProgress(Me, ea)
         'Check to see if we should cancel out
         If ea.Cancel Then Exit While
      End While
      'Clear up out resources used
      cs.FlushFinalBlock()
      cs.Close()
      cs.Clear()
      fsOutFile.Close()
      fsInFile.Close()
      provider.Clear()
      'Set the end time
      ea.EndTime = Now
      'Fire the CryptoCompleted Event
      RaiseEvent CryptoCompleted(Me, ea)
      'Clear the event args
      ea.Dispose()
   End Sub
#End Region
#Region " DecryptFile "
   Public Sub DecryptFile(ByVal inFile As String, ByVal outFile As String, ByVal password As String)
      DecryptFile(inFile, outFile, password, Nothing)
   End Sub
   Public Sub DecryptFile(ByVal inFile As String, ByVal outFile As String, ByVal password As String, ByVal bufferSize As Integer)
      'Sanity Checks
      If bufferSize = Nothing Then bufferSize = 256
      If inFile Is Nothing OrElse inFile = "" Then Throw New ArgumentNullException("inFile", "inFile can not be nothing or empty.")
      If outFile Is Nothing OrElse outFile = "" Then Throw New ArgumentNullException("outFile", "outFile can not be nothing or empty.")
      If password Is Nothing OrElse password = "" Then Throw New ArgumentNullException("password", "password can not be nothing or empty.")

      'Setup the File Stream for it the input file
      Dim fsInFile As New FileStream(inFile, FileMode.Open, FileAccess.Read, FileShare.None, bufferSize * 1024 - 1)
      'Setup a File Stream for the outFile
      Dim fsOutFile As FileStream
      Try
         fsOutFile = New FileStream(outFile, FileMode.OpenOrCreate, FileAccess.Write, FileShare.None, bufferSize * 1024 - 1)
      Catch ex As Exception
         'An error occured while trying to open the outfile stream
         'close the inFile stream
         fsInFile.Close()
         'rethrow the exception
         Throw ex
      End Try
      'Set up some temp variables and buffer sizes     
      Dim buffer(bufferSize * 1024 - 1) As Byte
      Dim data(255) As Byte
      Dim len As Integer, TotalRead, FileLen As Long
      Dim header As String
      Dim IV_IDString As String
      Dim provider As SymmetricAlgorithm
      'Setup up tthe EventArgs
      Dim ea As New CryptoEventArgs
      'Set the Start time for this operation
      ea.StartTime = Now
      'Get the File Lenth of the inFile stream
      FileLen = fsInFile.Length
      'Set passed event Args
      ea.TotalBytes = FileLen
      'Read the data from the inFile stream
      TotalRead += fsInFile.Read(data, 0, data.Length)
      'Convert the data to a string
      header = System.Text.Encoding.ASCII.GetString(data)
      'Get the IV_IDString from the end of the earlier string
      IV_IDString = header.Substring(header.Length - 2)
      'this is an encypted signature
      '""D E" = DESCryptoServiceProvider
      '""R C" = RC2CryptoServiceProvider
      '""T R" = TripleDESCryptoServiceProvider
      '""R I" = RijndaelManaged
      If IV_IDString = "DE" Then
         provider = New DESCryptoServiceProvider
      ElseIf IV_IDString = "RC" Then
         provider = New RC2CryptoServiceProvider
      ElseIf IV_IDString = "TR" Then
         provider = New TripleDESCryptoServiceProvider
      ElseIf IV_IDString = "RI" Then
         provider = New RijndaelManaged
      Else
         'no known provider tag: close the streams and deny it like a wrong passkey
         fsInFile.Close()
         fsOutFile.Close()
         Throw New ArgumentException("Passkey is incorrect, Decryption Denied.")
      End If
      'setup some buffer sizes/variables
      Dim keyBuffer(provider.LegalKeySizes(0).MaxSize \ 8 - 1) As Byte
      'set some base properties of the provider
      provider.BlockSize = provider.LegalBlockSizes(0).MaxSize
      'Create the Key
      Dim key() As Byte = HashStringToByteArray(password)
      'Copy part of the key to another buffer
      Array.Copy(key, keyBuffer, keyBuffer.Length)
      'Assign the key to the provider
      provider.Key = keyBuffer
      'Gete the IV_IDString data
      provider.IV = Convert.FromBase64String(header.Substring(127, 127).Trim)
      'Now check the IV_IDString
      If header.Substring(0, 127).Trim <> HashStringToBase64String(Convert.ToBase64String(key) & Convert.ToBase64String(provider.IV)) Then
         'incase decryption is denied close up shop and bail
         'close up shop
         'Close the Streams
         fsInFile.Close()
         fsOutFile.Close()
         'Release the EventArgs
         ea.Dispose()
         'Release the provider
         provider.Clear()
         'throw a new exception
         Throw New ArgumentException("Passkey is incorrect, Decryption Denied.")
      End If
      'Drop any older content of the outFile
      fsOutFile.SetLength(0)
      'Set up a crypto stream 
      Dim cs As New CryptoStream(fsOutFile, provider.CreateDecryptor, CryptoStreamMode.Write)
      'Now let's do the decrpytion magic
      While (TotalRead < FileLen)
         'read the data from the inFile stream
         len = fsInFile.Read(buffer, 0, buffer.Length)
         TotalRead += len
         ea.BytesSoFar = TotalRead
         'Now decrypt the data
         cs.Write(buffer, 0, len)
         'Set the endtime value of the EventArgs
         ea.EndTime = Now
         'Fire the Progress Event
         RaiseEvent CryptoProgress(Me, ea)
         'Check the cancel value of the EventArgs
         'if need be break out of the loop to cancel everything
         If ea.Cancel Then Exit While
      End While
      'Close up the resources, also when the last block fails its padding check (cancelled or corrupted input)
      Try
         cs.FlushFinalBlock()
         cs.Close()
         'Release the resources
         cs.Clear()
      Finally
         fsOutFile.Close()
         fsInFile.Close()
         provider.Clear()
      End Try
      'End the EventArgs
      'Set the end time
      ea.EndTime = Now
      'Fire the CryptoCompleted Event
      RaiseEvent CryptoCompleted(Me, ea)
      ea.Dispose()
   End Sub
#End Region
#Region " Hash File "
   Public Function HashFileToBase64String(ByVal file As String) As String
      Return HashFileToBase64String(file, Nothing, Nothing)
   End Function
   Public Function HashFileToBase64String(ByVal file As String, ByVal provider As HashAlgorithm) As String
      Return HashFileToBase64String(file, provider, Nothing)
   End Function
   Public Function HashFileToBase64String(ByVal file As String, ByVal provider As HashAlgorithm, ByVal bufferSize As Integer) As String
      'Sanity checks
      If bufferSize = Nothing Then bufferSize = 256
      If file Is Nothing OrElse file = "" Then Throw New ArgumentNullException("file", "file can not be nothing or empty.")

      'Setup the inFile Stream
      Dim fs As New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.None, bufferSize * 1024 - 1)
      'Set up our reusable variables
      Dim len As Integer, TotalRead, FileLen As Long
      'Setup the default provider if one isn't specified
      If provider Is Nothing Then provider = New SHA512Managed
      Dim output As String
      'Sertup the buffers needed
      Dim buffer(bufferSize * 1024 - 1) As Byte
      Dim data(bufferSize * 1024 - 1) As Byte
      'Setup the EventArgs
      Dim ea As New CryptoEventArgs
      'Set the StartTime Value
      ea.StartTime = Now
      'Get the length of the inFile Stream
      FileLen = fs.Length
      'Set the EventAegs File Length
      ea.TotalBytes = FileLen
      'Start reading the data from the inFile stream while creating the hash
      'Note: The easisest way I have found so far to create a hash of  file, is to fully read the file on column at a time,
      'then let the hashing provider handle the messy work
      While TotalRead < FileLen
         len = fs.Read(buffer, 0, buffer.Length)
         TotalRead += len
         ea.BytesSoFar = TotalRead
         'here we are processing everythign leading up to know, the provider will handle the hashing 
         'the provider handles the rest
         'remember to also pass the number of bytes read so that the provider will no pad the last block
         If TotalRead <> FileLen Then
            provider.TransformBlock(buffer, 0, len, data, 0)
         Else
            provider.TransformFinalBlock(buffer, 0, len)
         End If
         ea.EndTime = Now
         RaiseEvent CryptoProgress(Me, ea)
         If ea.Cancel Then Exit While
      End While
      'An empty file still needs its hash finalized
      If FileLen = 0 Then provider.TransformFinalBlock(buffer, 0, 0)
      'Close the inFile Stream
      fs.Close()
      'Make sure the operation of the hash wasn't canceled
      'otherwise return a null string
      If Not ea.Cancel Then output = Convert.ToBase64String(provider.Hash)
      'Release the resources
      provider.Clear()
      'Set the EndTime
      ea.EndTime = Now
      'Fire the CryptoCompleted Event
      RaiseEvent CryptoCompleted(Me, ea)
      'Release the EventArgs
      ea.Dispose()
      'Return the hash
      Return output
   End Function
#End Region
#Region " Overwrite File "
   Public Sub OverwriteFile(ByVal file As String)
      OverwriteFile(file, Nothing, True)
   End Sub
   Public Sub OverwriteFile(ByVal file As String, ByVal bufferSize As Integer)
      OverwriteFile(file, bufferSize, True)
   End Sub
   Public Sub OverwriteFile(ByVal file As String, ByVal deleteFile As Boolean)
      OverwriteFile(file, Nothing, deleteFile)
   End Sub
   Public Sub OverwriteFile(ByVal file As String, ByVal bufferSize As Integer, ByVal deleteFile As Boolean)
      'Sanity checks
      If bufferSize = Nothing Then bufferSize = 256
      If file Is Nothing OrElse file = "" Then Throw New ArgumentNullException("file", "file can not be nothing or empty.")
      Dim fileDeleter As SecureFileDeleter
      Dim fs As FileStream
      If deleteFile Then
         fileDeleter = New SecureFileDeleter
         fs = fileDeleter.SecureDelete(file)
      Else
         fs = New FileStream(file, FileMode.Open, FileAccess.Write, FileShare.None, bufferSize)
      End If
      If fs Is Nothing Then Throw New System.IO.IOException("There was a problem createing a file stream for the file sent.")
      'Setup a random number generator
      Dim rng As RandomNumberGenerator = RandomNumberGenerator.Create
      Dim TotalRead, FileLen As Long
      Dim r(bufferSize * 1024 - 1) As Byte
      Dim ea As New CryptoEventArgs
      ea.StartTime = Now
      FileLen = fs.Length
      ea.TotalBytes = FileLen

      While TotalRead < FileLen
         If FileLen - TotalRead < r.Length Then ReDim r(Convert.ToInt32(FileLen - TotalRead - 1))
         'fill the array with 'randum bytes'
         rng.GetBytes(r)
         'write the random bytes to the stream
         fs.Write(r, 0, r.Length)
         'increment the number of the of bytes written
         TotalRead += r.Length
         ea.BytesSoFar = TotalRead
         ea.EndTime = Now
         'fire the progress event
         RaiseEvent CryptoProgress(Me, ea)
         'check to see if the user wants to abort
         If ea.Cancel Then Exit While
      End While
      'Close the file in stream
      fs.Close()
      If Not fileDeleter Is Nothing Then fileDeleter.Dispose()
      If deleteFile AndAlso Not ea.Cancel Then System.IO.File.Delete(file)
      ea.EndTime = Now
      RaiseEvent CryptoCompleted(Me, ea)
      ea.Dispose()
   End Sub
#End Region

End Class
