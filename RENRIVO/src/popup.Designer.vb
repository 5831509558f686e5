<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class popup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(popup))
        Me.toolbarBackground = New System.Windows.Forms.Panel()
        Me.loadunload = New System.Windows.Forms.PictureBox()
        Me.forwardButton = New System.Windows.Forms.PictureBox()
        Me.backButton = New System.Windows.Forms.PictureBox()
        Me.urlBorder = New System.Windows.Forms.Panel()
        Me.urlBackground = New System.Windows.Forms.Panel()
        Me.urlTextBox = New System.Windows.Forms.TextBox()
        Me.passbookenter = New System.Windows.Forms.PictureBox()
        Me.syncing = New System.Windows.Forms.PictureBox()
        Me.datasynccompletenotification = New System.Windows.Forms.PictureBox()
        Me.notifs = New System.Windows.Forms.PictureBox()
        Me.bkm = New System.Windows.Forms.PictureBox()
        Me.secure = New System.Windows.Forms.PictureBox()
        Me.loading = New System.Windows.Forms.PictureBox()
        Me.WebControl1 = New Awesomium.Windows.Forms.WebControl(Me.components)
        Me.WebSessionProvider1 = New Awesomium.Windows.Forms.WebSessionProvider(Me.components)
        Me.IWebViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.WebControlContextMenu1 = New Awesomium.Windows.Forms.WebControlContextMenu(Me.components)
        Me.toolbarBackground.SuspendLayout()
        CType(Me.loadunload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.forwardButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.backButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.urlBorder.SuspendLayout()
        Me.urlBackground.SuspendLayout()
        CType(Me.passbookenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.syncing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datasynccompletenotification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.notifs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bkm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.loading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IWebViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'toolbarBackground
        '
        Me.toolbarBackground.BackgroundImage = My.Resources.Resources.ToolbarBackground
        Me.toolbarBackground.Controls.Add(Me.loadunload)
        Me.toolbarBackground.Controls.Add(Me.forwardButton)
        Me.toolbarBackground.Controls.Add(Me.backButton)
        Me.toolbarBackground.Controls.Add(Me.urlBorder)
        Me.toolbarBackground.Dock = System.Windows.Forms.DockStyle.Top
        Me.toolbarBackground.Location = New System.Drawing.Point(0, 0)
        Me.toolbarBackground.Name = "toolbarBackground"
        Me.toolbarBackground.Size = New System.Drawing.Size(518, 36)
        Me.toolbarBackground.TabIndex = 6
        '
        'loadunload
        '
        Me.loadunload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.loadunload.BackColor = System.Drawing.Color.Transparent
        Me.loadunload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.loadunload.Image = My.Resources.Resources.reload
        Me.loadunload.Location = New System.Drawing.Point(479, 5)
        Me.loadunload.Margin = New System.Windows.Forms.Padding(4, 4, 3, 3)
        Me.loadunload.Name = "loadunload"
        Me.loadunload.Size = New System.Drawing.Size(27, 27)
        Me.loadunload.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.loadunload.TabIndex = 4
        Me.loadunload.TabStop = False
        '
        'forwardButton
        '
        Me.forwardButton.BackColor = System.Drawing.Color.Transparent
        Me.forwardButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.forwardButton.Image = My.Resources.Resources.forward_unactive
        Me.forwardButton.Location = New System.Drawing.Point(37, 5)
        Me.forwardButton.Margin = New System.Windows.Forms.Padding(4, 4, 3, 3)
        Me.forwardButton.Name = "forwardButton"
        Me.forwardButton.Size = New System.Drawing.Size(27, 27)
        Me.forwardButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.forwardButton.TabIndex = 3
        Me.forwardButton.TabStop = False
        '
        'backButton
        '
        Me.backButton.BackColor = System.Drawing.Color.Transparent
        Me.backButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.backButton.Image = My.Resources.Resources.back_unactive
        Me.backButton.Location = New System.Drawing.Point(6, 5)
        Me.backButton.Margin = New System.Windows.Forms.Padding(4, 4, 3, 3)
        Me.backButton.Name = "backButton"
        Me.backButton.Size = New System.Drawing.Size(27, 27)
        Me.backButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.backButton.TabIndex = 2
        Me.backButton.TabStop = False
        '
        'urlBorder
        '
        Me.urlBorder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.urlBorder.BackColor = System.Drawing.Color.Silver
        Me.urlBorder.Controls.Add(Me.urlBackground)
        Me.urlBorder.ForeColor = System.Drawing.Color.Silver
        Me.urlBorder.Location = New System.Drawing.Point(69, 5)
        Me.urlBorder.Name = "urlBorder"
        Me.urlBorder.Size = New System.Drawing.Size(403, 26)
        Me.urlBorder.TabIndex = 1
        '
        'urlBackground
        '
        Me.urlBackground.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.urlBackground.BackColor = System.Drawing.Color.White
        Me.urlBackground.Controls.Add(Me.urlTextBox)
        Me.urlBackground.Controls.Add(Me.passbookenter)
        Me.urlBackground.Controls.Add(Me.syncing)
        Me.urlBackground.Controls.Add(Me.datasynccompletenotification)
        Me.urlBackground.Controls.Add(Me.notifs)
        Me.urlBackground.Controls.Add(Me.bkm)
        Me.urlBackground.Controls.Add(Me.secure)
        Me.urlBackground.Controls.Add(Me.loading)
        Me.urlBackground.ForeColor = System.Drawing.Color.Silver
        Me.urlBackground.Location = New System.Drawing.Point(1, 1)
        Me.urlBackground.Name = "urlBackground"
        Me.urlBackground.Size = New System.Drawing.Size(401, 24)
        Me.urlBackground.TabIndex = 2
        '
        'urlTextBox
        '
        Me.urlTextBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.urlTextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.urlTextBox.BackColor = System.Drawing.Color.White
        Me.urlTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.urlTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.urlTextBox.Font = New System.Drawing.Font("Segoe UI", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.urlTextBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.urlTextBox.Location = New System.Drawing.Point(27, 0)
        Me.urlTextBox.Margin = New System.Windows.Forms.Padding(9)
        Me.urlTextBox.Name = "urlTextBox"
        Me.urlTextBox.ReadOnly = True
        Me.urlTextBox.Size = New System.Drawing.Size(212, 23)
        Me.urlTextBox.TabIndex = 0
        Me.urlTextBox.Text = "about:blank"
        Me.urlTextBox.WordWrap = False
        '
        'passbookenter
        '
        Me.passbookenter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.passbookenter.Dock = System.Windows.Forms.DockStyle.Right
        Me.passbookenter.Image = My.Resources.Resources.passbookinsert
        Me.passbookenter.Location = New System.Drawing.Point(239, 0)
        Me.passbookenter.Name = "passbookenter"
        Me.passbookenter.Size = New System.Drawing.Size(27, 24)
        Me.passbookenter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.passbookenter.TabIndex = 7
        Me.passbookenter.TabStop = False
        Me.passbookenter.Visible = False
        Me.passbookenter.WaitOnLoad = True
        '
        'syncing
        '
        Me.syncing.Dock = System.Windows.Forms.DockStyle.Right
        Me.syncing.Image = My.Resources.Resources.syncing
        Me.syncing.Location = New System.Drawing.Point(266, 0)
        Me.syncing.Name = "syncing"
        Me.syncing.Size = New System.Drawing.Size(27, 24)
        Me.syncing.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.syncing.TabIndex = 5
        Me.syncing.TabStop = False
        Me.syncing.Visible = False
        Me.syncing.WaitOnLoad = True
        '
        'datasynccompletenotification
        '
        Me.datasynccompletenotification.Cursor = System.Windows.Forms.Cursors.Hand
        Me.datasynccompletenotification.Dock = System.Windows.Forms.DockStyle.Right
        Me.datasynccompletenotification.Image = My.Resources.Resources.sync_success
        Me.datasynccompletenotification.Location = New System.Drawing.Point(293, 0)
        Me.datasynccompletenotification.Name = "datasynccompletenotification"
        Me.datasynccompletenotification.Size = New System.Drawing.Size(27, 24)
        Me.datasynccompletenotification.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.datasynccompletenotification.TabIndex = 5
        Me.datasynccompletenotification.TabStop = False
        Me.datasynccompletenotification.Visible = False
        Me.datasynccompletenotification.WaitOnLoad = True
        '
        'notifs
        '
        Me.notifs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.notifs.Dock = System.Windows.Forms.DockStyle.Right
        Me.notifs.Image = My.Resources.Resources.info_icon
        Me.notifs.Location = New System.Drawing.Point(320, 0)
        Me.notifs.Name = "notifs"
        Me.notifs.Size = New System.Drawing.Size(27, 24)
        Me.notifs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.notifs.TabIndex = 5
        Me.notifs.TabStop = False
        Me.notifs.Visible = False
        Me.notifs.WaitOnLoad = True
        '
        'bkm
        '
        Me.bkm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bkm.Dock = System.Windows.Forms.DockStyle.Right
        Me.bkm.Image = My.Resources.Resources.bkm_unactive
        Me.bkm.Location = New System.Drawing.Point(347, 0)
        Me.bkm.Name = "bkm"
        Me.bkm.Size = New System.Drawing.Size(27, 24)
        Me.bkm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.bkm.TabIndex = 5
        Me.bkm.TabStop = False
        '
        'secure
        '
        Me.secure.Cursor = System.Windows.Forms.Cursors.Default
        Me.secure.Dock = System.Windows.Forms.DockStyle.Left
        Me.secure.Image = My.Resources.Resources.page_normal
        Me.secure.Location = New System.Drawing.Point(0, 0)
        Me.secure.Name = "secure"
        Me.secure.Size = New System.Drawing.Size(27, 24)
        Me.secure.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.secure.TabIndex = 6
        Me.secure.TabStop = False
        '
        'loading
        '
        Me.loading.Dock = System.Windows.Forms.DockStyle.Right
        Me.loading.Image = My.Resources.Resources.pageloading
        Me.loading.Location = New System.Drawing.Point(374, 0)
        Me.loading.Name = "loading"
        Me.loading.Size = New System.Drawing.Size(27, 24)
        Me.loading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.loading.TabIndex = 5
        Me.loading.TabStop = False
        Me.loading.Visible = False
        Me.loading.WaitOnLoad = True
        '
        'WebControl1
        '
        Me.WebControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebControl1.Location = New System.Drawing.Point(0, 36)
        Me.WebControl1.Size = New System.Drawing.Size(518, 339)
        Me.WebControl1.TabIndex = 7
        '
        'WebSessionProvider1
        '
        Me.WebSessionProvider1.Views.Add(Me.WebControl1)
        '
        'IWebViewBindingSource
        '
        Me.IWebViewBindingSource.DataSource = GetType(Awesomium.Core.IWebView)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'WebControlContextMenu1
        '
        Me.WebControlContextMenu1.BackColor = System.Drawing.Color.White
        Me.WebControlContextMenu1.Name = "WebControlContextMenu1"
        Me.WebControlContextMenu1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.WebControlContextMenu1.Size = New System.Drawing.Size(204, 126)
        Me.WebControlContextMenu1.View = Me.WebControl1
        '
        'popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 375)
        Me.Controls.Add(Me.WebControl1)
        Me.Controls.Add(Me.toolbarBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "popup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Weblink"
        Me.toolbarBackground.ResumeLayout(False)
        CType(Me.loadunload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.forwardButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.backButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.urlBorder.ResumeLayout(False)
        Me.urlBackground.ResumeLayout(False)
        Me.urlBackground.PerformLayout()
        CType(Me.passbookenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.syncing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datasynccompletenotification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.notifs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bkm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.loading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IWebViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents toolbarBackground As System.Windows.Forms.Panel
    Private WithEvents loadunload As System.Windows.Forms.PictureBox
    Private WithEvents forwardButton As System.Windows.Forms.PictureBox
    Private WithEvents backButton As System.Windows.Forms.PictureBox
    Private WithEvents urlBorder As System.Windows.Forms.Panel
    Private WithEvents urlBackground As System.Windows.Forms.Panel
    Friend WithEvents urlTextBox As System.Windows.Forms.TextBox
    Friend WithEvents passbookenter As System.Windows.Forms.PictureBox
    Friend WithEvents syncing As System.Windows.Forms.PictureBox
    Friend WithEvents datasynccompletenotification As System.Windows.Forms.PictureBox
    Friend WithEvents notifs As System.Windows.Forms.PictureBox
    Friend WithEvents bkm As System.Windows.Forms.PictureBox
    Friend WithEvents secure As System.Windows.Forms.PictureBox
    Friend WithEvents loading As System.Windows.Forms.PictureBox
    Friend WithEvents WebSessionProvider1 As Awesomium.Windows.Forms.WebSessionProvider
    Friend WithEvents IWebViewBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WebControl1 As Awesomium.Windows.Forms.WebControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents WebControlContextMenu1 As Awesomium.Windows.Forms.WebControlContextMenu
End Class
