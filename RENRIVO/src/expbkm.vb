Public Class expbkm
    Private _crypto As TELNONEX.Crypto
    Dim paskey As String = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY="

    Private Sub expbkm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = My.Settings.bkmcollection.Count.ToString & " bookmarks will be exported."
        Button3.Enabled = My.Settings.bkmcollection.Count > 0
    End Sub

    ' One encrypted line per bookmark, as impbkm.readbkm reads a .yrcbkm package.
    Friend Sub writebkm()
        Dim sw As IO.StreamWriter = IO.File.CreateText(TextBox1.Text)
        For Each item As String In My.Settings.bkmcollection
            _crypto = New TELNONEX.Crypto()
            sw.WriteLine(_crypto.EncryptStringToBase64String(item, _crypto.gkey(paskey)))
        Next
        sw.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        Me.SaveFileDialog1.Filter = "DORRODEX Bookmark Package (Encrypted) (*.yrcbkm)|*.yrcbkm"
        Me.SaveFileDialog1.FileName = "bookmarks"
        Me.SaveFileDialog1.Title = "Export bookmarks as"
        If Me.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = Me.SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If TextBox1.Text = "" Then Button1.PerformClick()
        If TextBox1.Text = "" Then Return
        Try
            writebkm()
            MsgBox("Bookmarks have been exported to:" & vbNewLine & TextBox1.Text, MsgBoxStyle.Information, "DORRODEX Bookmarks Exporter")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "DORRODEX Weblink")
        End Try
    End Sub
End Class
