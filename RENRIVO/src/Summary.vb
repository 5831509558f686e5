' Searches the form's history, bookmark and notes lists by title, filling one grid per list with
' the matching entries. Each search clears its grid first. When the filter box is empty, it starts
' that list's background loader. Otherwise it splits every cached string at its "²²" separators
' and adds a row for each title that contains the filter text. History comes from a list box,
' bookmarks and notes from application settings, and a notes search runs on a picture click or the
' Enter key.
Imports System.ComponentModel
Imports MySql.Data.MySqlClient

Partial Public Class summary
    Inherits System.Windows.Forms.Form

    Friend WithEvents ViewSourceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveFromHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bkmmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataSyncToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents downmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents notesmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents downcache As System.Windows.Forms.ListBox
    Friend WithEvents CopyURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearBookmarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearDownloadsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Source of the history strings that findhistory parses, one formatted entry per item.
    ''' </summary>
    Friend WithEvents hiscache As System.Windows.Forms.ListBox
    Friend WithEvents ViewFullHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fullhisloader As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Lists cached history entries whose title contains the filter text. An empty filter reloads
    ''' the full list in the background instead.
    ''' </summary>
    Private Sub findhistory()
        ' Clearing comes before both branches, so rows from an earlier search never mix with the
        ' new results.
        DataGridView1.Rows.Clear()
        If Me.urlTextBox.Text = "" Then
            ' The IsBusy check stops a second RunWorkerAsync call while a load is still running,
            ' which BackgroundWorker would reject with InvalidOperationException.
            If historyloader.IsBusy <> True Then
                historyloader.RunWorkerAsync()
            End If
        Else

            ' Comparing the Integer count with Nothing compares it with 0, so an empty cache skips
            ' the loop.
            If hiscache.Items.Count <> Nothing Then
                ' Walking from the last index down to 0 adds rows in reverse list order, so the
                ' item at the end of the list lands at the top of the grid.
                For i As Integer = hiscache.Items.Count - 1 To 0 Step -1
                    ' Each entry is read as "title²²address²²date"; for "A²²a.com²²1/1" the
                    ' title ends at 1 and the date starts at 10.
                    Dim titleend As Integer = hiscache.Items.Item(i).IndexOf("²²")
                    ' Despite its name, this is the index just past the last separator, where the
                    ' date text begins.
                    Dim dtend As Integer = hiscache.Items.Item(i).LastIndexOf("²²") + 2
                    Dim dtstart As Integer = hiscache.Items.Item(i).IndexOf("²²", hiscache.Items.Item(i).IndexOf("²²", 3)) + 2

                    Dim title As String = hiscache.Items.Item(i).Substring(0, titleend)
                    Dim dt As String = hiscache.Items.Item(i).Substring(dtend)
                    ' Dropping through the first separator and then cutting at the last one leaves
                    ' only the address, "a.com" in the example.
                    Dim addresssrc As String = hiscache.Items.Item(i).Remove(0, titleend + 2)
                    Dim address As String = addresssrc.Remove(addresssrc.LastIndexOf("²²"))
                    ' Contains is case-sensitive, so the filter must match the title's exact
                    ' case.
                    If title.Contains(Me.urlTextBox.Text) Then
                        ' BeginInvoke posts each add to the grid's thread instead of running it at
                        ' once; posts run in the order queued, so the reverse ordering holds. The
                        ' variables are declared inside the loop, so each posted add keeps its own
                        ' title, address and date.
                        Me.DataGridView1.BeginInvoke(Sub()
                                                         Me.DataGridView1.Rows.Add(title, address, dt)
                                                     End Sub)
                    End If
                Next
            End If
        End If
    End Sub
    Private Sub findbkm()
        Me.DataGridView2.Rows.Clear()
        If Me.TextBox1.Text = "" Then
            If Me.bookmarksloader.IsBusy <> True Then
                bookmarksloader.RunWorkerAsync()
            End If
        Else
            ' As with history, a zero count skips the loop.
            If My.Settings.bkmcollection.Count <> Nothing Then
                For Each bkm As String In My.Settings.bkmcollection
                    ' Bookmarks are read as "title²²address"; only the title is matched.
                    Dim titend As Integer = bkm.IndexOf("²²")
                    ' Using the last separator means that for "Home²²h.org" the address starts at
                    ' 6 and reads "h.org".
                    Dim addressstart As Integer = bkm.LastIndexOf("²²") + 2

                    Dim tit As String = bkm.Substring(0, titend)
                    Dim address As String = bkm.Substring(addressstart)
                    If tit.Contains(Me.TextBox1.Text) Then
                        Me.DataGridView2.BeginInvoke(Sub()
                                                         Me.DataGridView2.Rows.Add(tit, address)
                                                     End Sub)

                    End If
                Next
            End If
        End If
    End Sub
    Private Sub findnotes()
        Me.DataGridView4.Rows.Clear()
        If Me.TextBox3.Text = "" Then
            ' Unlike the other two searches there is no count check, but For Each over an empty
            ' collection simply adds nothing.
            If Me.notesloader.IsBusy <> True Then notesloader.RunWorkerAsync()
        Else
            ' Notes are "title²²text"; the title is matched.
            For Each n As String In My.Settings.notes
                If n.Substring(0, n.IndexOf("²²")).Contains(Me.TextBox3.Text) Then
                    ' Rows are added directly rather than through BeginInvoke, and the text is
                    ' taken after the last separator, so "N²²x²²y" gives the row "N" and "y".
                    Me.DataGridView4.Rows.Add(n.Substring(0, n.IndexOf("²²")), n.Substring(n.LastIndexOf("²²") + 2))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clicking this picture runs the same notes search as pressing Enter in TextBox3.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        findnotes()
    End Sub

    Private Sub TextBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox3.KeyDown
        ' Only Enter triggers the search; other keys are ignored here.
        If e.KeyCode = Keys.Enter Then findnotes()
    End Sub
End Class
