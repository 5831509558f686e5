' Event handlers for the summary form's notes and history tabs. A note is shown in a read-only
' addnote window, or deleted by matching its title²²body string in My.Settings.notes and then
' dropping its grid row. Switching tabs puts the current grid's row count in the window caption. A
' full history load clears DataGridView1 and starts fullhisloader, whose background work splits
' each hiscache entry and hands the rows to the UI thread.
Imports System.Windows.Forms
Imports System.ComponentModel

Partial Public Class summary
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    Private Sub ToolStripMenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        ' The note editor is reused as a viewer: both text boxes become read-only, Button1 is
        ' relabelled and the other buttons are hidden. With no row selected, SelectedRows(0)
        ' throws.
        Dim noteWindow As New addnote
        noteWindow.titleTextBox.ReadOnly = True
        noteWindow.RichTextBox1.ReadOnly = True
        noteWindow.titleTextBox.Text = DataGridView4.SelectedRows(0).Cells(0).Value
        noteWindow.RichTextBox1.Text = DataGridView4.SelectedRows(0).Cells(1).Value
        noteWindow.MaximizeBox = True
        noteWindow.Text = "Note on " & DataGridView4.SelectedRows(0).Cells(0).Value
        noteWindow.Button1.Text = "Close"
        noteWindow.Button2.Hide()
        noteWindow.clear.Hide()
        noteWindow.Show()
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        ' Only an exact title²²body match is removed, and the settings are saved before the grid
        ' row goes. If there is no match, nothing changes and no message is shown.
        If My.Settings.notes.Contains(DataGridView4.SelectedRows(0).Cells(0).Value & "²²" & DataGridView4.SelectedRows(0).Cells(1).Value) Then
            My.Settings.notes.Remove(DataGridView4.SelectedRows(0).Cells(0).Value & "²²" & DataGridView4.SelectedRows(0).Cells(1).Value)
            My.Settings.Save()
            DataGridView4.Rows.Remove(DataGridView4.SelectedRows(0))
            MsgBox("Note has been removed!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Index 0 to 3 maps to history, bookmarks, downloads and notes. Any other index leaves the
        ' caption unchanged.
        If TabControl1.SelectedIndex = 0 Then
            Me.Text = "Summary - " & DataGridView1.Rows.Count.ToString & " history items available!"
        ElseIf TabControl1.SelectedIndex = 1 Then
            Me.Text = "Summary - " & DataGridView2.Rows.Count.ToString & " bookmarks items available!"
        ElseIf TabControl1.SelectedIndex = 2 Then
            Me.Text = "Summary - " & DataGridView3.Rows.Count.ToString & " download items available!"
        ElseIf TabControl1.SelectedIndex = 3 Then
            Me.Text = "Summary - " & DataGridView4.Rows.Count.ToString & " notes available!"
        End If
    End Sub

    Private Sub ViewFullHistoryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewFullHistoryToolStripMenuItem.Click
        ' Clearing first stops a reload from duplicating rows. While a load is still running the
        ' choice is ignored, as RunWorkerAsync would throw and that load's rows are still to come.
        If fullhisloader.IsBusy Then Exit Sub
        DataGridView1.Rows.Clear()
        fullhisloader.RunWorkerAsync()
    End Sub

    Private Sub fullhisloader_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles fullhisloader.DoWork
        Try
            If Not hiscache.Items.Count = 0 Then
                ' Walking backwards makes the last cache item the first grid row.
                For i = hiscache.Items.Count - 1 To 0 Step -1
                    Dim dt As String
                    Dim title As String
                    Dim address As String
                    ' Each entry is title²²address²²date. For "a²²b²²c", firstIndex is 1 and lastIndex
                    ' is 6, giving title "a", date "c" and address "b". An entry without ²² makes
                    ' Substring throw.
                    Dim firstIndex As Integer = hiscache.Items(i).IndexOf("²²")
                    Dim lastIndex As Integer = hiscache.Items(i).LastIndexOf("²²") + 2
                    Dim secIndex As Integer = hiscache.Items(i).IndexOf("²²", hiscache.Items(i).IndexOf("²²", 3)) + 2
                    title = hiscache.Items(i).Substring(0, firstIndex)
                    dt = hiscache.Items(i).Substring(lastIndex)
                    ' Dropping everything through the first separator and cutting at the last one
                    ' keeps any inner ²² in the address. For "a²²b²²x²²c" the address is "b²²x".
                    address = hiscache.Items(i).Remove(0, firstIndex + 2)
                    address = address.Remove(address.LastIndexOf("²²"))
                    ' DoWork runs off the UI thread, so the grid and text box are updated through
                    ' BeginInvoke.
                    DataGridView1.BeginInvoke(Sub() DataGridView1.Rows.Add(title, address, dt))
                    urlTextBox.BeginInvoke(Sub() urlTextBox.AutoCompleteCustomSource.Add(title))
                Next
            End If
        Catch ex As Exception
            ' One bad entry ends the loop there. Rows already queued stay in the grid.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
