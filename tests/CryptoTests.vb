Imports TELNONEX
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class CryptoTests
   ' The key every form of the browser holds as its paskey.
   Friend Const Paskey As String = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY="

   Private Shared Function TempFile(bytes As Byte()) As String
      Dim f = Path.GetTempFileName()
      File.WriteAllBytes(f, bytes)
      Return f
   End Function

   <Fact>
   Public Sub HashesAString()
      Using c As New Crypto
         Dim h = c.HashStringToBase64String("abc")
         Assert.Equal(Convert.ToBase64String(Security.Cryptography.SHA512.Create().ComputeHash(Text.Encoding.ASCII.GetBytes("abc"))), h)
         Assert.Equal(Convert.FromBase64String(h), c.HashStringToByteArray("abc"))
      End Using
   End Sub

   <Fact>
   Public Sub EncryptsAndDecryptsAStringThroughTheFormsKey()
      Using c As New Crypto
         Dim passkey = c.gkey(Paskey)
         Dim enc = c.EncryptStringToBase64String("user@example.org", passkey)
         Assert.NotEqual("Northwind Labs", enc)
         Assert.Equal("user@example.org", c.DecryptStringFromBase64String(enc, "YRCG", passkey))
         Assert.Equal("Café Zürich", c.DecryptStringFromBase64String(c.EncryptStringToBase64String("Café Zürich", passkey), "YRCG", passkey))
         Assert.Equal("Northwind Labs", c.DecryptStringFromBase64String(enc, "YRCG", "wrong"))
         Assert.Equal("Northwind Labs", c.EncryptStringToBase64String("x", "wrong"))
         Assert.Equal("Invalid Key", c.gkey("wrong"))
      End Using
   End Sub

   <Fact>
   Public Sub EncryptsAndDecryptsAFileWithProgress()
      Dim data(300000) As Byte
      Dim rnd As New Random(1)
      rnd.NextBytes(data)
      Dim plain = TempFile(data), enc = plain & ".enc", dec = plain & ".dec"
      Using c As New Crypto
         Dim last As CryptoEventArgs = Nothing
         Dim sofar As Long, total As Long
         AddHandler c.CryptoProgress, Sub(s, e)
                                         sofar = e.BytesSoFar
                                         total = e.TotalBytes
                                      End Sub
         c.EncryptFile(plain, enc, "x")
         Assert.Equal(total, sofar)
         Assert.Equal(CLng(data.Length), total)
         ' Another password, or a file that Crypto did not write, is denied, and both files are let go.
         Assert.Throws(Of ArgumentException)(Sub() c.DecryptFile(enc, dec, "y"))
         Assert.Throws(Of ArgumentException)(Sub() c.DecryptFile(plain, dec, "x"))
         File.Open(plain, FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
         c.DecryptFile(enc, dec, "x")
         Assert.Equal(data, File.ReadAllBytes(dec))
         Assert.Equal(c.HashFileToBase64String(plain), Convert.ToBase64String(Security.Cryptography.SHA512.Create().ComputeHash(data)))
      End Using
      File.Delete(plain) : File.Delete(enc) : File.Delete(dec)
   End Sub

   <Fact>
   Public Sub CancelFromTheProgressEventStopsEncryption()
      Dim data(3000000) As Byte
      Dim plain = TempFile(data), enc = plain & ".enc"
      Using c As New Crypto
         Dim calls = 0
         AddHandler c.CryptoProgress, Sub(s, e)
                                         calls += 1
                                         e.Cancel = True
                                      End Sub
         c.EncryptFile(plain, enc, "x")
         Assert.Equal(1, calls)
         Assert.True(New FileInfo(enc).Length < data.Length)
      End Using
      File.Delete(plain) : File.Delete(enc)
   End Sub

   <Fact>
   Public Sub OverwritesAndDeletesAFile()
      Dim data(5000) As Byte
      Dim kept = TempFile(data), gone = TempFile(data)
      Using c As New Crypto
         c.OverwriteFile(kept, False)
         Assert.NotEqual(data, File.ReadAllBytes(kept))
         Assert.Equal(data.Length, File.ReadAllBytes(kept).Length)
         c.OverwriteFile(gone, True)
         Assert.False(File.Exists(gone))
      End Using
      File.Delete(kept)
   End Sub
End Class
