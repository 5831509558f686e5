' Imports encrypted bookmark lists into the application's saved bookmark collection. Button1
' resets all state, lets the user pick a file and calls readbkm, which decrypts the file one line
' at a time and turns each "??" back into the "²²" separator. Lines from a package go straight
' into ListBox1. Lines from a backup go into readarrays, and detect copies the lines between the
' Bookmarks tags into sycnedbookmarks and sets hasbkm. Either list fills the grid with URL and
' title, and Button3 later copies the list that hasbkm selects into My.Settings.bkmcollection.
Imports System.IO

Public Class impbkm
    Private WithEvents _crypto As TELNONEX.Crypto
    ''' <summary>
    ''' Passed through _crypto.gkey to build the key for every line that readbkm decrypts.
    ''' </summary>
    Dim paskey As String = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY="
    Dim bkmtaglocation As Integer = 0
    Dim closebkmtagloc As Integer = 0
    ''' <summary>
    ''' Set by detect only when a backup holds both tags; Button3 reads it to pick sycnedbookmarks
    ''' over ListBox1, and Button1 resets it.
    ''' </summary>
    Dim hasbkm As Boolean = False
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Keeps the entries in their raw "url²²title" form so Button3 can store them unchanged.
    ''' </summary>
    Dim sycnedbookmarks As New ListBox
    Private Sub detect()

        ' Both tags must appear as whole lines; if either is missing, nothing is imported and the
        ' message below is shown.
        Dim hastags As Boolean = readarrays.Items.Contains("<Bookmarks>") And readarrays.Items.Contains("</Bookmarks>")
        If hastags = True Then
            hasbkm = True
            Dim bkmcount As Integer = 0
            ' The scan keeps the last match of each tag. With tags at indexes 3 and 7, the entries
            ' at 4, 5 and 6 are copied; if the closing tag comes first, the copy loop runs zero
            ' times.
            For i As Integer = 0 To readarrays.Items.Count() - 1
                If readarrays.Items.Item(i) = "<Bookmarks>" Then
                    bkmtaglocation = i
                End If
                If readarrays.Items.Item(i) = "</Bookmarks>" Then
                    closebkmtagloc = i
                End If
            Next
            For h As Integer = (bkmtaglocation + 1) To (closebkmtagloc - 1)
                bkmcount = (bkmcount + 1)
            Next h

            If hasbkm = True Then
                For s As Integer = (bkmtaglocation + 1) To (closebkmtagloc - 1)
                    sycnedbookmarks.Items.Add(readarrays.Items.Item(s))
                Next s
            End If
            For Each item As Object In sycnedbookmarks.Items
                Dim separatorloc As Integer
                ' The URL is the text before the first "²²" and the title is the text after the
                ' last one, so "a²²b²²c" gives "a" and "c". A line with no separator makes
                ' Substring throw, and Button1's Catch reports it.
                separatorloc = item.IndexOf("²²")
                Dim startingloc As Integer = item.LastIndexOf("²²") + 2
                Dim bkmurl As String = item.Substring(0, separatorloc)
                Dim bkmtitle As String = item.Substring(startingloc)
                DataGridView1.Rows.Add(bkmurl, bkmtitle)

            Next


        Else
            MsgBox("No Bookmarks available in this Backup!", MsgBoxStyle.Exclamation)
        End If



    End Sub
    Friend Sub readbkm()

        ' If the dialog was cancelled, the path is empty and the reader throws before any line is
        ' read. Button1's Catch shows that error.
        Using reader As New StreamReader(TextBox1.Text)

            ' Only a .yrcbck backup goes through tag detection. Any other file is read as a
            ' package in which every line is a bookmark.
            If TextBox1.Text.EndsWith("yrcbck") = True Then
                While reader.Peek > -1
                    _crypto = New TELNONEX.Crypto()
                    Dim line = reader.ReadLine()
                    Dim decrypted As String = _crypto.DecryptStringFromBase64String(line, "YRCG", _crypto.gkey(paskey))
                    ' The separator is restored here so the split code and the saved entries use
                    ' "²²".
                    decrypted = decrypted.Replace("??", "²²")
                    readarrays.Items.Add(decrypted)

                End While
                detect()
            Else

                While reader.Peek > -1
                    _crypto = New TELNONEX.Crypto()
                    Dim line = reader.ReadLine()
                    Dim decrypted As String = _crypto.DecryptStringFromBase64String(line, "YRCG", _crypto.gkey(paskey))
                    decrypted = decrypted.Replace("??", "²²")
                    ListBox1.Items.Add(decrypted)
                End While
                For Each item As Object In ListBox1.Items
                    Dim separatorloc As Integer
                    separatorloc = item.IndexOf("²²")
                    Dim startingloc As Integer = item.LastIndexOf("²²") + 2
                    Dim bkmurl As String = item.Substring(0, separatorloc)
                    Dim bkmtitle As String = item.Substring(startingloc)
                    DataGridView1.Rows.Add(bkmurl, bkmtitle)
                Next
            End If
        End Using

    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Every list, the grid and the flag are cleared first, so entries from a file loaded
        ' earlier cannot mix with the new one.
        ListBox1.Items.Clear()
        sycnedbookmarks.Items.Clear()
        readarrays.Items.Clear()
        DataGridView1.Rows.Clear()
        hasbkm = False
        Me.OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        Me.OpenFileDialog1.Filter = "DORRODEX Bookmark Package (Encrypted) (*.yrcbkm)|*.yrcbkm|DORRODEX Backup Archive (Encrypted) (*.yrcbck)|*.yrcbck" 'the file types to open
        Me.OpenFileDialog1.FileName = "" 'clear any filename.
        Me.OpenFileDialog1.Title = "Select a package or backup" 'any title, just to make it look good.
        Me.OpenFileDialog1.ShowDialog()
        Try
            ' The file name is copied before the read, because readbkm takes its path from
            ' TextBox1.
            Me.TextBox1.Text = Me.OpenFileDialog1.FileName
            readbkm()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "DORRODEX Weblink")
        End Try
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim response As DialogResult
        response = MessageBox.Show("This will add the external bookmarks to the database!" & vbNewLine & "Are you sure you want to add?", "DORRODEX Weblink", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If response = DialogResult.Yes Then

            ' The same flag that detect set chooses the source, so a package is saved from
            ' ListBox1.
            If hasbkm = True Then
                For Each item As Object In sycnedbookmarks.Items
                    ' Settings are saved after every add; a bookmark already kept is skipped.
                    If Not My.Settings.bkmcollection.Contains(item) Then My.Settings.bkmcollection.Add(item)
                    My.Settings.Save()
                Next

            Else
                For Each item As Object In ListBox1.Items
                    If Not My.Settings.bkmcollection.Contains(item) Then My.Settings.bkmcollection.Add(item)
                    My.Settings.Save()
                Next
            End If
            ' A final save covers the case where the chosen list is empty and the loop saved
            ' nothing.
            My.Settings.Save()
            MsgBox("Bookmarks has been successfully synced!", MsgBoxStyle.Information, "DORRODEX Bookmarks Importer")
            Me.Close()
        Else

        End If
    End Sub
End Class
