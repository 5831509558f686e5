' Fills the summary form's history, bookmarks, downloads and notes grids from background workers,
' and handles the grids' click and menu actions. The loaders run one after another: each
' RunWorkerCompleted clears the next grid and starts the next worker, and the notes loader's
' completion re-enables the form. Each worker splits "²²"-joined strings into the shared
' TitleSubstring, AddressSubstring and DateSubstring fields. It then Invokes small add subs that
' copy those fields into a grid row and into a search box's autocomplete list. The remove handlers
' rebuild the joined string from a row's cells to find the entry in the cache, the settings or the
' XML data file, then rerun a loader to refresh the grids.
Imports System.Xml
Partial Public Class summary
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents bookmarksloader As System.ComponentModel.BackgroundWorker
    Friend WithEvents notesloader As System.ComponentModel.BackgroundWorker
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents DataGridView4 As DataGridView

    ' The entry the loaders are at; a note's text goes in AddressSubstring. The add...row and
    ' add...suggestion subs below put it into the grids and the search boxes' suggestions.
    Private TitleSubstring, AddressSubstring, DateSubstring As String

    ''' <summary>
    ''' Each add sub runs on the UI thread through Invoke from a worker and reads the shared fields,
    ''' so it adds whatever entry the worker parsed last.
    ''' </summary>
    Private Sub addhistoryrow()
        ' The cell order matters: the menu handlers read cell 1 as the address and rebuild the
        ' history key from cells 0, 1 and 2 in this order.
        DataGridView1.Rows.Add(TitleSubstring, AddressSubstring, DateSubstring)
    End Sub

    Private Sub addhistorysuggestion()
        ' Only the title goes into the autocomplete list; the address and date stay in the grid
        ' alone.
        urlTextBox.AutoCompleteCustomSource.Add(TitleSubstring)
    End Sub

    Private Sub addbookmarkrow()
        DataGridView2.Rows.Add(TitleSubstring, AddressSubstring)
    End Sub

    Private Sub addbookmarksuggestion()
        TextBox1.AutoCompleteCustomSource.Add(TitleSubstring)
    End Sub

    Private Sub addnoterow()
        DataGridView4.Rows.Add(TitleSubstring, AddressSubstring)
    End Sub

    Private Sub addnotesuggestion()
        TextBox3.AutoCompleteCustomSource.Add(TitleSubstring)
    End Sub

    Private Sub historyloader_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles historyloader.DoWork
        Try
            If hiscache.Items.Count <> 0 Then
                Dim spliter1, lastpartindex, startindex As Integer

                ' With more than 100 entries, only the last 100 are shown. For 250 items, i runs
                ' from 249 down to 150, which is 100 passes. The loop runs backwards, so the last
                ' item of hiscache becomes the first row.
                If hiscache.Items.Count > 100 Then
                    For i As Integer = hiscache.Items.Count - 1 To hiscache.Items.Count - 100 Step -1
                        ' An entry is split on "²²". For "a²²b²²c", spliter1 is 1 and the title is
                        ' "a". lastpartindex is 4 + 2 = 6, so DateSubstring is "c". Removing the
                        ' first 3 characters gives "b²²c", and cutting at the last "²²" leaves the
                        ' address "b". An entry without "²²" gives -1 here and Substring throws,
                        ' which ends the loop through the Catch below.
                        spliter1 = hiscache.Items(i).IndexOf("²²")
                        lastpartindex = hiscache.Items(i).LastIndexOf("²²") + 2
                        ' startindex is the position just after the first "²²" found from index 3
                        ' on, which is 6 for "a²²b²²c". If no "²²" starts at index 3 or later, the
                        ' inner IndexOf gives -1, the outer call throws, and the loop ends through
                        ' the Catch.
                        startindex = hiscache.Items(i).IndexOf("²²", hiscache.Items(i).IndexOf("²²", 3)) + 2
                        TitleSubstring = hiscache.Items(i).Substring(0, spliter1)
                        DateSubstring = hiscache.Items(i).Substring(lastpartindex)
                        AddressSubstring = hiscache.Items(i).Remove(0, spliter1 + 2)
                        AddressSubstring = AddressSubstring.Remove(AddressSubstring.LastIndexOf("²²"))
                        ' DoWork runs off the UI thread, so grid and textbox changes run on the UI
                        ' thread with Invoke. Invoke waits for them, so addhistoryrow and
                        ' addhistorysuggestion read this entry's fields before the next entry
                        ' overwrites them.
                        DataGridView1.Invoke(New System.Action(AddressOf addhistoryrow))
                        urlTextBox.Invoke(New System.Action(AddressOf addhistorysuggestion))
                    Next
                Else
                    ' With 100 entries or fewer, every entry is loaded, last item first, using the
                    ' same parsing as above.
                    For i As Integer = hiscache.Items.Count - 1 To 0 Step -1
                        spliter1 = hiscache.Items(i).IndexOf("²²")
                        lastpartindex = hiscache.Items(i).LastIndexOf("²²") + 2
                        startindex = hiscache.Items(i).IndexOf("²²", hiscache.Items(i).IndexOf("²²", 3)) + 2
                        TitleSubstring = hiscache.Items(i).Substring(0, spliter1)
                        DateSubstring = hiscache.Items(i).Substring(lastpartindex)
                        AddressSubstring = hiscache.Items(i).Remove(0, spliter1 + 2)
                        AddressSubstring = AddressSubstring.Remove(AddressSubstring.LastIndexOf("²²"))
                        DataGridView1.Invoke(New System.Action(AddressOf addhistoryrow))
                        urlTextBox.Invoke(New System.Action(AddressOf addhistorysuggestion))
                    Next
                End If
            End If

        Catch ex As Exception
            ' The exception is caught here, so the worker ends normally and RunWorkerCompleted
            ' still starts the bookmarks loader. Entries after the failing one are not added.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub

    ''' <summary>
    ''' The loaders are chained history, bookmarks, downloads, notes. Each starts from the previous
    ''' one's completion, so only one runs at a time and the grids fill in that order. A rerun of
    ''' the history loader reruns the others too, so each grid is cleared before its loader starts.
    ''' </summary>
    Private Sub historyloader_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles historyloader.RunWorkerCompleted
        DataGridView2.Rows.Clear()

        ' RunWorkerAsync throws if bookmarksloader is already busy, so a second history run must
        ' not finish while the first chain is still loading bookmarks.
        bookmarksloader.RunWorkerAsync()
    End Sub

    Private Sub bookmarksloader_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bookmarksloader.DoWork
        Try
            If My.Settings.bkmcollection.Count <> 0 Then

                ' Bookmark entries are "title²²address", as the tab's bookmark menu reads them:
                ' the text before the first "²²" goes to cell 0 and the text after the last "²²"
                ' to cell 1, the address that visiting opens.
                For Each r As String In My.Settings.bkmcollection
                    Dim spliter1, lastpartindex As Integer
                    spliter1 = r.IndexOf("²²")
                    lastpartindex = r.LastIndexOf("²²") + 2
                    TitleSubstring = r.Substring(0, spliter1)
                    AddressSubstring = r.Substring(lastpartindex)
                    DataGridView2.Invoke(New System.Action(AddressOf addbookmarkrow))
                    TextBox1.Invoke(New System.Action(AddressOf addbookmarksuggestion))
                Next

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub

    Private Sub bookmarksloader_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bookmarksloader.RunWorkerCompleted
        ' Grid 3 is cleared before downloadsloader refills it, so a rerun of the chain doesn't
        ' duplicate download rows.
        DataGridView3.Rows.Clear()
        downloadsloader.RunWorkerAsync()

    End Sub


    Private Sub downloadsloader_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles downloadsloader.RunWorkerCompleted
        ' Grid 4 is cleared here because the notes worker only adds rows.
        DataGridView4.Rows.Clear()
        notesloader.RunWorkerAsync()

    End Sub

    Private Sub notesloader_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles notesloader.DoWork
        Try
            If My.Settings.notes.Count <> 0 Then
                For Each n As String In My.Settings.notes

                    Dim spliter1, lastpartindex As Integer
                    spliter1 = n.IndexOf("²²")
                    lastpartindex = n.LastIndexOf("²²") + 2
                    ' For "t²²x²²y", the title is "t" and the note text is "y". Only the text
                    ' after the last separator is kept, so a note body that contains "²²" shows
                    ' just its last part.
                    TitleSubstring = n.Substring(0, spliter1)
                    AddressSubstring = n.Substring(lastpartindex)
                    DataGridView4.Invoke(New System.Action(AddressOf addnoterow))
                    TextBox3.Invoke(New System.Action(AddressOf addnotesuggestion))
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub notesloader_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles notesloader.RunWorkerCompleted
        ' This is the end of the chain: the form is usable again and its title reset once all four
        ' grids have loaded.
        Me.Enabled = True
        Me.Cursor = Cursors.Arrow
        Me.Text = "Summary"

    End Sub

    Private Sub DataGridView3_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView3.CellContentDoubleClick
        ' Starts cell 1 of the clicked download row, then hides this form, unlike the history and
        ' bookmark double-clicks.
        stp.start(DataGridView3.Rows(e.RowIndex).Cells(1).Value)
        Me.Hide()
    End Sub


    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        ' Each menu handler reads SelectedRows(0), so a row must be selected; with none, the
        ' indexer throws.
        stp.start(DataGridView3.SelectedRows(0).Cells(1).Value.ToString)
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Clipboard.SetText(DataGridView3.SelectedRows(0).Cells(1).Value.ToString)
    End Sub

    Private Sub VisitPageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VisitPageToolStripMenuItem.Click
        stp.start(DataGridView1.SelectedRows(0).Cells(1).Value.ToString)
    End Sub

    Private Sub ViewSourceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewSourceToolStripMenuItem.Click
        ' Same as VisitPage, except that 1 is passed as stp.start's second argument.
        stp.start(DataGridView1.SelectedRows(0).Cells(1).Value.ToString, 1)
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        stp.start(DataGridView2.SelectedRows(0).Cells(1).Value.ToString)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        stp.start(DataGridView2.SelectedRows(0).Cells(1).Value.ToString, 1)
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Dim bkm As String = DataGridView2.SelectedRows(0).Cells(0).Value.ToString + "²²" + DataGridView2.SelectedRows(0).Cells(1).Value.ToString
        If My.Settings.bkmcollection.Contains(bkm) Then
            My.Settings.bkmcollection.Remove(bkm)
            ' The settings are saved at once, and the grid row is removed only when the entry was
            ' found.
            My.Settings.Save()
            DataGridView2.Rows.Remove(DataGridView2.SelectedRows(0))
        End If
    End Sub

    Private Sub CopyURLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyURLToolStripMenuItem.Click
        Clipboard.SetText(DataGridView2.SelectedRows(0).Cells(1).Value.ToString)
    End Sub

    Private Sub RemoveFromHistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveFromHistoryToolStripMenuItem.Click
        ' The history key is rebuilt as "title²²address²²date". Because the loader keeps
        ' everything between the first and last separator as the address, a row loaded from
        ' "a²²b²²c" rebuilds exactly "a²²b²²c".
        Dim key As String = DataGridView1.SelectedRows(0).Cells(0).Value.ToString + "²²" + DataGridView1.SelectedRows(0).Cells(1).Value.ToString + "²²" + DataGridView1.SelectedRows(0).Cells(2).Value.ToString
        If hiscache.Items.Contains(key) Then
            Dim xmlhisdoc As New XmlDocument
            xmlhisdoc.Load(stp.WebSessionProvider1.DataPath + "\" + "appdata.YHIST")
            ' FirstOrDefault removes only the first URL element whose text equals the key. The
            ' file is saved and the message shown only when one was found.
            Dim removableitem As XmlNode = xmlhisdoc.SelectNodes("//URL").Cast(Of XmlNode).FirstOrDefault(Function(node) node.InnerText = key)
            If Not removableitem Is Nothing Then
                removableitem.ParentNode.RemoveChild(removableitem)
                xmlhisdoc.Save(stp.WebSessionProvider1.DataPath + "\" + "appdata.YHIST")
                MsgBox("The selected history item has been removed!", MsgBoxStyle.Information)
            End If
            ' The cache and the settings collection lose the entry even when the XML file had no
            ' matching element.
            hiscache.Items.Remove(key)
            My.Settings.historycollection.Remove(key)
            ' A rerun reloads the whole chain: bookmarks, downloads and notes as well. If the
            ' loader is busy, the grid is left unchanged.
            If historyloader.IsBusy = False Then
                DataGridView1.Rows.Clear()
                historyloader.RunWorkerAsync()
            End If
        End If

    End Sub

    ''' <summary>
    ''' This rewrites appdata.YHIST with no entries and empties My.Settings.historycollection.
    ''' The cache, the grid and the message follow after the Try when the write succeeded.
    ''' </summary>
    Private Sub ClearHistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearHistoryToolStripMenuItem.Click

        Try
            Dim settings As New XmlWriterSettings()
            settings.Indent = True
            ' XmlWriter.Create replaces any existing appdata.YHIST, so the old entries are gone as
            ' soon as this succeeds.
            Dim writer As XmlWriter = XmlWriter.Create(stp.WebSessionProvider1.DataPath + "\" + "appdata.YHIST", settings)

            With writer


                .WriteStartDocument()
                .WriteComment("DORRODEX Weblink Software Engine Rapid 9")
                .WriteStartElement("User_History_Backup")
                If My.Settings.historycollection.Count > 0 Then
                    ' The settings collection is emptied inside the writer block. If a later write
                    ' call throws, it stays empty while the cache and the grid keep their rows.
                    My.Settings.historycollection.Clear()

                End If

                ' WriteEndDocument closes the open root element. The file ends up as the
                ' declaration, the comment and an empty User_History_Backup element.
                .WriteEndDocument()
                .Close()
            End With
        Catch ex As Exception
            ' After a write error the cache and the grid are kept and no success is reported.
            MsgBox("There seems to be a file system error, cannot write user data!" + vbNewLine + "Information: " + ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        hiscache.Items.Clear()
        MsgBox("History has been cleared.")
        DataGridView1.Rows.Clear()

    End Sub

    Private Sub ClearBookmarksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearBookmarksToolStripMenuItem.Click
        ' Saved at once; no data file is written for bookmarks here.
        My.Settings.bkmcollection.Clear()
        My.Settings.Save()
        DataGridView2.Rows.Clear()
    End Sub

    Private Sub ClearDownloadsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearDownloadsToolStripMenuItem.Click
        ' Because downcache is emptied here, the Count check below is always 0 and no URL elements
        ' are written, so appdata.YDOWN gets an empty root.
        downcache.Items.Clear()

        Try
            Dim settings As New XmlWriterSettings()
            settings.Indent = True
            Dim writer As XmlWriter = XmlWriter.Create(stp.WebSessionProvider1.DataPath + "\" + "appdata.YDOWN", settings)

            With writer
                .WriteStartDocument()
                .WriteComment("DORRODEX Weblink Software Engine Rapid 9")
                .WriteStartElement("User_Download_Backup")
                If downcache.Items.Count > 0 Then
                    For Each ei As Object In downcache.Items

                        .WriteStartElement("URL")

                        .WriteString(CStr(ei))

                        .WriteEndElement()
                    Next


                End If

                .WriteEndDocument()
                .Close()
            End With
        Catch ex As Exception
            MsgBox("There seems to be a file system error, cannot write user data!" + vbNewLine + "Information: " + ex.Message, MsgBoxStyle.Critical)
        End Try
        ' These lines have no Exit Sub guard, so they also run after a write error: the grid is
        ' cleared and the success message shown anyway.
        downcache.Items.Clear()
        MsgBox("Downloads have been cleared.")
        DataGridView3.Rows.Clear()

    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        ' Same "²²"-joined three-cell key as for history, matched against downcache and the URL
        ' elements of appdata.YDOWN.
        Dim key As String = DataGridView3.SelectedRows(0).Cells(0).Value.ToString + "²²" + DataGridView3.SelectedRows(0).Cells(1).Value.ToString + "²²" + DataGridView3.SelectedRows(0).Cells(2).Value.ToString
        If downcache.Items.Contains(key) Then
            Dim xmldowndoc As New XmlDocument
            xmldowndoc.Load(stp.WebSessionProvider1.DataPath + "\" + "appdata.YDOWN")
            ' "//URL" matches the URL elements under the catalog's root.
            Dim removeitem As XmlNode = xmldowndoc.SelectNodes("//URL").Cast(Of XmlNode).FirstOrDefault(Function(node) node.InnerText = key)
            If Not removeitem Is Nothing Then
                removeitem.ParentNode.RemoveChild(removeitem)
                xmldowndoc.Save(stp.WebSessionProvider1.DataPath + "\" + "appdata.YDOWN")
                MsgBox("The selected download item has been removed!", MsgBoxStyle.Information)
            End If
            downcache.Items.Remove(key)
            ' downloadsloader's completion clears and reloads the notes grid too, so removing a
            ' download also refreshes the notes.
            If downloadsloader.IsBusy = False Then
                DataGridView3.Rows.Clear()
                downloadsloader.RunWorkerAsync()
            End If
        End If

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        finddownloads()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        findbkm()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' ShowDialog is modal: this handler waits until the import dialog closes. The export link
        ' below behaves the same.
        impbkm.ShowDialog()

    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        expbkm.ShowDialog()

    End Sub

    Private Sub DataSyncToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DataSyncToolStripMenuItem.Click
        ' Show is modeless; this menu item and ToolStripMenuItem13 open the same sync form.
        sync.Show()
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        sync.Show()
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        Dim exportsaver As New SaveFileDialog
        ' The dialog chooses only the file name. WriteAllText writes plain text whichever
        ' extension is picked, and False overwrites an existing file.
        exportsaver.InitialDirectory = "Desktop"
        exportsaver.Filter = "Rich Text File |*.rtf|Notepad File|*.txt|Word File |*.doc"
        exportsaver.DefaultExt = "rtf"
        If exportsaver.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The file holds the title, a blank line, then the note text. A Nothing cell value
            ' joins as an empty string with &.
            My.Computer.FileSystem.WriteAllText(exportsaver.FileName, DataGridView4.SelectedRows(0).Cells(0).Value & vbNewLine & vbNewLine & DataGridView4.SelectedRows(0).Cells(1).Value, False)
            MsgBox("Export Successfull", MsgBoxStyle.Information)
        Else
            MsgBox("Export was cancelled by the User itself!", MsgBoxStyle.Information)
        End If


    End Sub

    Private Sub DataGridView4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.CellContentClick

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick

        ' Starts the address in cell 1 but keeps this form open. The bookmark grid's double-click
        ' does the same.
        stp.start(DataGridView1.Rows(e.RowIndex).Cells(1).Value)

    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub

    Private Sub DataGridView2_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentDoubleClick

        stp.start(DataGridView2.Rows(e.RowIndex).Cells(1).Value)

    End Sub

    Private Sub DataGridView4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView4.CellContentDoubleClick
        ' A new addnote window is created on each double-click and shown modelessly, so several
        ' notes can be open at once.
        Dim noteWindow As New addnote
        ' Both boxes are read-only and the other buttons are hidden, so the window only displays
        ' the note; Button1 is relabelled "Close".
        noteWindow.titleTextBox.ReadOnly = True
        noteWindow.RichTextBox1.ReadOnly = True
        noteWindow.titleTextBox.Text = DataGridView4.Rows(e.RowIndex).Cells(0).Value
        noteWindow.RichTextBox1.Text = DataGridView4.Rows(e.RowIndex).Cells(1).Value
        noteWindow.MaximizeBox = True
        noteWindow.Text = "Note on " & DataGridView4.Rows(e.RowIndex).Cells(0).Value
        noteWindow.Button1.Text = "Close"
        noteWindow.Button2.Hide()
        noteWindow.clear.Hide()
        noteWindow.Show()

    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' Four handlers open the same backupmanager form with Show, so it is modeless and this
        ' form stays usable.
        backupmanager.Show()
    End Sub

    Private Sub BackupManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupManagerToolStripMenuItem.Click
        backupmanager.Show()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        backupmanager.Show()
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        backupmanager.Show()
    End Sub

End Class
