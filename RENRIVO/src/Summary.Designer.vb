<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class summary
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents hismenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VisitPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' A grid of read-only text columns, whole rows selected one at a time, with its menu.
    Private Shared Sub setupgrid(grid As System.Windows.Forms.DataGridView, menu As System.Windows.Forms.ContextMenuStrip, ParamArray headers() As String)
        For Each h As String In headers
            grid.Columns.Add(h.Replace(" ", ""), h)
        Next
        grid.AllowUserToAddRows = False
        grid.AllowUserToDeleteRows = False
        grid.ReadOnly = True
        grid.RowHeadersVisible = False
        grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        grid.MultiSelect = False
        grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grid.BackgroundColor = System.Drawing.Color.White
        grid.ContextMenuStrip = menu
        grid.Dock = System.Windows.Forms.DockStyle.Fill
        ' The page's top padding keeps the search row above the grid.
        grid.Parent.Padding = New System.Windows.Forms.Padding(8, 40, 8, 8)
    End Sub

    ' A search box with its placeholder text and the picture that runs the search beside it.
    Private Shared Sub setupsearch(box As System.Windows.Forms.TextBox, pic As System.Windows.Forms.PictureBox, placeholder As String)
        box.Location = New System.Drawing.Point(8, 10)
        box.Size = New System.Drawing.Size(300, 22)
        box.Font = New System.Drawing.Font(box.Font, System.Drawing.FontStyle.Italic)
        box.ForeColor = System.Drawing.Color.DarkGray
        box.Text = placeholder
        box.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        box.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        pic.Location = New System.Drawing.Point(314, 10)
        pic.Size = New System.Drawing.Size(22, 22)
        pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        pic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        pic.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.urlTextBox = New System.Windows.Forms.TextBox()
        Me.options = New System.Windows.Forms.PictureBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.hiscache = New System.Windows.Forms.ListBox()
        Me.downcache = New System.Windows.Forms.ListBox()
        Me.hismenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VisitPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveFromHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewFullHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataSyncToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bkmmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.downmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearDownloadsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.notesmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.historyloader = New System.ComponentModel.BackgroundWorker()
        Me.bookmarksloader = New System.ComponentModel.BackgroundWorker()
        Me.downloadsloader = New System.ComponentModel.BackgroundWorker()
        Me.notesloader = New System.ComponentModel.BackgroundWorker()
        Me.fullhisloader = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'menus
        '
        Me.VisitPageToolStripMenuItem.Text = "Visit page"
        Me.ViewSourceToolStripMenuItem.Text = "View source"
        Me.RemoveFromHistoryToolStripMenuItem.Text = "Remove from history"
        Me.ClearHistoryToolStripMenuItem.Text = "Clear history"
        Me.ViewFullHistoryToolStripMenuItem.Text = "View full history"
        Me.BackupManagerToolStripMenuItem.Text = "Backup manager"
        Me.DataSyncToolStripMenuItem.Text = "Data sync"
        Me.hismenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisitPageToolStripMenuItem, Me.ViewSourceToolStripMenuItem, Me.ToolStripSeparator1, Me.RemoveFromHistoryToolStripMenuItem, Me.ClearHistoryToolStripMenuItem, Me.ViewFullHistoryToolStripMenuItem, Me.BackupManagerToolStripMenuItem, Me.DataSyncToolStripMenuItem})
        Me.hismenu.Name = "hismenu"
        Me.ToolStripMenuItem1.Text = "Visit page"
        Me.ToolStripMenuItem2.Text = "View source"
        Me.CopyURLToolStripMenuItem.Text = "Copy URL"
        Me.ToolStripMenuItem3.Text = "Remove bookmark"
        Me.ClearBookmarksToolStripMenuItem.Text = "Clear bookmarks"
        Me.ToolStripMenuItem4.Text = "Backup manager"
        Me.bkmmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.CopyURLToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem3, Me.ClearBookmarksToolStripMenuItem, Me.ToolStripMenuItem4})
        Me.bkmmenu.Name = "bkmmenu"
        Me.ToolStripMenuItem5.Text = "Visit page"
        Me.ToolStripMenuItem6.Text = "Copy URL"
        Me.ToolStripMenuItem7.Text = "Remove download"
        Me.ClearDownloadsToolStripMenuItem.Text = "Clear downloads"
        Me.ToolStripMenuItem8.Text = "Backup manager"
        Me.downmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripSeparator3, Me.ToolStripMenuItem7, Me.ClearDownloadsToolStripMenuItem, Me.ToolStripMenuItem8})
        Me.downmenu.Name = "downmenu"
        Me.ToolStripMenuItem9.Text = "Open note"
        Me.ToolStripMenuItem10.Text = "Export note"
        Me.ToolStripMenuItem11.Text = "Remove note"
        Me.ToolStripMenuItem13.Text = "Data sync"
        Me.notesmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripSeparator4, Me.ToolStripMenuItem11, Me.ToolStripMenuItem13})
        Me.notesmenu.Name = "notesmenu"
        '
        'History
        '
        setupsearch(Me.urlTextBox, Me.options, " Search History")
        Me.urlTextBox.Name = "urlTextBox"
        Me.options.Name = "options"
        Me.TabPage1.Controls.Add(Me.urlTextBox)
        Me.TabPage1.Controls.Add(Me.options)
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        setupgrid(Me.DataGridView1, Me.hismenu, "Title", "Address", "Visited")
        Me.DataGridView1.Name = "DataGridView1"
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "History"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Bookmarks
        '
        setupsearch(Me.TextBox1, Me.PictureBox1, " Search Bookmarks")
        Me.TextBox1.Name = "TextBox1"
        Me.PictureBox1.Name = "PictureBox1"
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(350, 13)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Text = "Import bookmarks"
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(470, 13)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Text = "Export bookmarks"
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(590, 13)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Text = "Backup manager"
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.LinkLabel1)
        Me.TabPage2.Controls.Add(Me.LinkLabel2)
        Me.TabPage2.Controls.Add(Me.LinkLabel3)
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        setupgrid(Me.DataGridView2, Me.bkmmenu, "Title", "Address")
        Me.DataGridView2.Name = "DataGridView2"
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Bookmarks"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Downloads
        '
        setupsearch(Me.TextBox2, Me.PictureBox2, " Search Downloads")
        Me.TextBox2.Name = "TextBox2"
        Me.PictureBox2.Name = "PictureBox2"
        Me.ProgressBar1.Location = New System.Drawing.Point(350, 10)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 22)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(560, 13)
        Me.Label2.Name = "Label2"
        Me.TabPage3.Controls.Add(Me.TextBox2)
        Me.TabPage3.Controls.Add(Me.PictureBox2)
        Me.TabPage3.Controls.Add(Me.ProgressBar1)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.DataGridView3)
        setupgrid(Me.DataGridView3, Me.downmenu, "File", "Address", "Downloaded")
        Me.DataGridView3.Name = "DataGridView3"
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Downloads"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Notes
        '
        setupsearch(Me.TextBox3, Me.PictureBox3, " Search Notes")
        Me.TextBox3.Name = "TextBox3"
        Me.PictureBox3.Name = "PictureBox3"
        Me.TabPage4.Controls.Add(Me.TextBox3)
        Me.TabPage4.Controls.Add(Me.PictureBox3)
        Me.TabPage4.Controls.Add(Me.DataGridView4)
        setupgrid(Me.DataGridView4, Me.notesmenu, "Title", "Note")
        Me.DataGridView4.Name = "DataGridView4"
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Notes"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'hiscache, downcache: the catalogs read from disk, not shown
        '
        Me.hiscache.Name = "hiscache"
        Me.hiscache.Visible = False
        Me.downcache.Name = "downcache"
        Me.downcache.Visible = False
        '
        'summary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 440)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.hiscache)
        Me.Controls.Add(Me.downcache)
        Me.MinimumSize = New System.Drawing.Size(500, 300)
        Me.Name = "summary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Summary"
        Me.ResumeLayout(False)
    End Sub
End Class
