Partial Class newinstance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(newinstance))
        Dim WebPreferences1 As Awesomium.Core.WebPreferences = New Awesomium.Core.WebPreferences(True)
        Me.CopyElementHTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.textlinkmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenLinkInNewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyURLToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveSelectedURLAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewsourceOfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.emailinkmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MailtToemailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesktopClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsingAOLMailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsingFastmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsingMailruToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsingOutlookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsingYahooMailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenlinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewSourceOflinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MakeANoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ShowNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewDownloadsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HindiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GermanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpanishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrduToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChooseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenImageLinkInNewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveLinkAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyLinklocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.imagemenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.linkmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveImageAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.datasyncmonitor = New System.Windows.Forms.Timer(Me.components)
        Me.CopyImageAddressToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.editmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteWithStyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.imagelinkmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenImageInNewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.options = New System.Windows.Forms.PictureBox()
        Me.forwardButton = New System.Windows.Forms.PictureBox()
        Me.backButton = New System.Windows.Forms.PictureBox()
        Me.privatemdoe = New System.Windows.Forms.PictureBox()
        Me.zoomshow = New System.Windows.Forms.Label()
        Me.downloadnotification = New System.Windows.Forms.PictureBox()
        Me.syncing = New System.Windows.Forms.PictureBox()
        Me.datasynccompletenotification = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.notifs = New System.Windows.Forms.PictureBox()
        Me.bkm = New System.Windows.Forms.PictureBox()
        Me.secure = New System.Windows.Forms.PictureBox()
        Me.notificationbox = New System.Windows.Forms.Panel()
        Me.notificationtext = New System.Windows.Forms.Label()
        Me.signupyrcgaccountbuttonnotify = New System.Windows.Forms.Panel()
        Me.okaybuttonnotify = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.notifyimg = New System.Windows.Forms.PictureBox()
        Me.closenotificationbox = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.sourceview = New System.Windows.Forms.PictureBox()
        Me.compressionnotifier = New System.Windows.Forms.PictureBox()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeSearchEngineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebControl1 = New Awesomium.Windows.Forms.WebControl(Me.components)
        Me.MainWebSessionProvider = New Awesomium.Windows.Forms.WebSessionProvider(Me.components)
        Me.textmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PasteGoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyURLWithoutProtocolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ViewSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.find = New System.Windows.Forms.Panel()
        Me.itemfound = New System.Windows.Forms.Label()
        Me.casesensirive = New System.Windows.Forms.CheckBox()
        Me.findtext = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.normalmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.passremember = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.notificationout = New System.Windows.Forms.Timer(Me.components)
        Me.toolbarBackground = New System.Windows.Forms.Panel()
        Me.loadunload = New System.Windows.Forms.PictureBox()
        Me.urlBorder = New System.Windows.Forms.Panel()
        Me.urlBackground = New System.Windows.Forms.Panel()
        Me.urlTextBox = New System.Windows.Forms.TextBox()
        Me.loading = New System.Windows.Forms.PictureBox()
        Me.IWebViewBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.linkhover = New System.Windows.Forms.Panel()
        Me.linkhovertext = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.panelmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewInfinityExperienceTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewDownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertPaymentInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowDownloadsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowNotesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataSyncToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartBackupManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.CompressThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePageAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.BrowserSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutWeblinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.compressoractivate = New System.Windows.Forms.Timer(Me.components)
        Me.textlinkmenu.SuspendLayout()
        Me.emailinkmenu.SuspendLayout()
        Me.contentmenu.SuspendLayout()
        Me.imagemenu.SuspendLayout()
        Me.linkmenu.SuspendLayout()
        Me.editmenu.SuspendLayout()
        Me.imagelinkmenu.SuspendLayout()
        CType(Me.options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.forwardButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.backButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.privatemdoe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.downloadnotification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.syncing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datasynccompletenotification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.notifs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bkm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.notificationbox.SuspendLayout()
        Me.signupyrcgaccountbuttonnotify.SuspendLayout()
        Me.okaybuttonnotify.SuspendLayout()
        CType(Me.notifyimg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.closenotificationbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sourceview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.compressionnotifier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textmenu.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.find.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.normalmenu.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.passremember.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.toolbarBackground.SuspendLayout()
        CType(Me.loadunload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.urlBorder.SuspendLayout()
        Me.urlBackground.SuspendLayout()
        CType(Me.loading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IWebViewBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.linkhover.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelmenu.SuspendLayout()
        Me.SuspendLayout()
        'CopyElementHTMLToolStripMenuItem
        Me.CopyElementHTMLToolStripMenuItem.Name = "CopyElementHTMLToolStripMenuItem"
        Me.CopyElementHTMLToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CopyElementHTMLToolStripMenuItem.Text = "Copy &Element HTML"
        'textlinkmenu
        Me.textlinkmenu.BackColor = System.Drawing.Color.White
        Me.textlinkmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenLinkInNewTabToolStripMenuItem, Me.CopyURLToolStripMenuItem1, Me.ToolStripSeparator9, Me.SaveSelectedURLAsToolStripMenuItem, Me.ViewsourceOfToolStripMenuItem})
        Me.textlinkmenu.Name = "textlinkmenu"
        Me.textlinkmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.textlinkmenu.Size = New System.Drawing.Size(184, 98)
        'OpenLinkInNewTabToolStripMenuItem
        Me.OpenLinkInNewTabToolStripMenuItem.Name = "OpenLinkInNewTabToolStripMenuItem"
        Me.OpenLinkInNewTabToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.OpenLinkInNewTabToolStripMenuItem.Text = "Open link in &new tab"
        'CopyURLToolStripMenuItem1
        Me.CopyURLToolStripMenuItem1.Name = "CopyURLToolStripMenuItem1"
        Me.CopyURLToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.CopyURLToolStripMenuItem1.Text = "&Copy URL"
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(180, 6)
        'SaveSelectedURLAsToolStripMenuItem
        Me.SaveSelectedURLAsToolStripMenuItem.Name = "SaveSelectedURLAsToolStripMenuItem"
        Me.SaveSelectedURLAsToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SaveSelectedURLAsToolStripMenuItem.Text = "Save Link &As"
        'ViewsourceOfToolStripMenuItem
        Me.ViewsourceOfToolStripMenuItem.Name = "ViewsourceOfToolStripMenuItem"
        Me.ViewsourceOfToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ViewsourceOfToolStripMenuItem.Text = "View &Source"
        'emailinkmenu
        Me.emailinkmenu.BackColor = System.Drawing.Color.White
        Me.emailinkmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripSeparator10, Me.MailtToemailToolStripMenuItem})
        Me.emailinkmenu.Name = "textlinkmenu"
        Me.emailinkmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.emailinkmenu.Size = New System.Drawing.Size(188, 76)
        'ToolStripMenuItem13
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(187, 22)
        Me.ToolStripMenuItem13.Text = "&Copy Email address"
        'ToolStripMenuItem14
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(187, 22)
        Me.ToolStripMenuItem14.Text = "&Save Email address &as"
        'ToolStripSeparator10
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(184, 6)
        'MailtToemailToolStripMenuItem
        Me.MailtToemailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DesktopClientToolStripMenuItem, Me.ToolStripSeparator19, Me.UsingAOLMailToolStripMenuItem, Me.UsingFastmailToolStripMenuItem, Me.GmailToolStripMenuItem, Me.UsingMailruToolStripMenuItem, Me.UsingOutlookToolStripMenuItem, Me.UsingYahooMailToolStripMenuItem})
        Me.MailtToemailToolStripMenuItem.Name = "MailtToemailToolStripMenuItem"
        Me.MailtToemailToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.MailtToemailToolStripMenuItem.Text = "Mailt to $email"
        'DesktopClientToolStripMenuItem
        Me.DesktopClientToolStripMenuItem.Name = "DesktopClientToolStripMenuItem"
        Me.DesktopClientToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.DesktopClientToolStripMenuItem.Text = "Using &Desktop Client"
        'ToolStripSeparator19
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(205, 6)
        'UsingAOLMailToolStripMenuItem
        Me.UsingAOLMailToolStripMenuItem.Name = "UsingAOLMailToolStripMenuItem"
        Me.UsingAOLMailToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.UsingAOLMailToolStripMenuItem.Text = "Using &AOL Mail"
        'UsingFastmailToolStripMenuItem
        Me.UsingFastmailToolStripMenuItem.Name = "UsingFastmailToolStripMenuItem"
        Me.UsingFastmailToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.UsingFastmailToolStripMenuItem.Text = "Using &Fastmail"
        'GmailToolStripMenuItem
        Me.GmailToolStripMenuItem.Name = "GmailToolStripMenuItem"
        Me.GmailToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.GmailToolStripMenuItem.Text = "Using &Gmail"
        'UsingMailruToolStripMenuItem
        Me.UsingMailruToolStripMenuItem.Name = "UsingMailruToolStripMenuItem"
        Me.UsingMailruToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.UsingMailruToolStripMenuItem.Text = "Using &Mail.ru"
        'UsingOutlookToolStripMenuItem
        Me.UsingOutlookToolStripMenuItem.Name = "UsingOutlookToolStripMenuItem"
        Me.UsingOutlookToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.UsingOutlookToolStripMenuItem.Text = "Using &Outlook (Live) Mail"
        'UsingYahooMailToolStripMenuItem
        Me.UsingYahooMailToolStripMenuItem.Name = "UsingYahooMailToolStripMenuItem"
        Me.UsingYahooMailToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.UsingYahooMailToolStripMenuItem.Text = "Using &Yahoo Mail"
        'contentmenu
        Me.contentmenu.BackColor = System.Drawing.Color.White
        Me.contentmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem17, Me.CopyElementHTMLToolStripMenuItem, Me.ToolStripMenuItem18, Me.ToolStripSeparator11, Me.OpenlinkToolStripMenuItem, Me.ViewSourceOflinkToolStripMenuItem, Me.ToolStripSeparator12, Me.MakeANoteToolStripMenuItem, Me.ToolStripMenuItem20})
        Me.contentmenu.Name = "textlinkmenu"
        Me.contentmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.contentmenu.Size = New System.Drawing.Size(185, 170)
        'ToolStripMenuItem17
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem17.Text = "&Copy"
        'ToolStripMenuItem18
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem18.Text = "Save selection &As"
        'ToolStripSeparator11
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(181, 6)
        'OpenlinkToolStripMenuItem
        Me.OpenlinkToolStripMenuItem.Name = "OpenlinkToolStripMenuItem"
        Me.OpenlinkToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.OpenlinkToolStripMenuItem.Text = "Open"
        'ViewSourceOflinkToolStripMenuItem
        Me.ViewSourceOflinkToolStripMenuItem.Name = "ViewSourceOflinkToolStripMenuItem"
        Me.ViewSourceOflinkToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ViewSourceOflinkToolStripMenuItem.Text = "View Source"
        'ToolStripSeparator12
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(181, 6)
        'MakeANoteToolStripMenuItem
        Me.MakeANoteToolStripMenuItem.Name = "MakeANoteToolStripMenuItem"
        Me.MakeANoteToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.MakeANoteToolStripMenuItem.Text = "Make a &Note"
        'ToolStripMenuItem20
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem20.Text = "&Search for this"
        'ShowNotesToolStripMenuItem
        Me.ShowNotesToolStripMenuItem.Name = "ShowNotesToolStripMenuItem"
        Me.ShowNotesToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ShowNotesToolStripMenuItem.Text = "Show &Notes"
        'AboutToolStripMenuItem
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        'ToolStripMenuItem29
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem29.Text = "&Save link as"
        'ViewDownloadsToolStripMenuItem
        Me.ViewDownloadsToolStripMenuItem.Name = "ViewDownloadsToolStripMenuItem"
        Me.ViewDownloadsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.ViewDownloadsToolStripMenuItem.ShowShortcutKeys = False
        Me.ViewDownloadsToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ViewDownloadsToolStripMenuItem.Text = "Show &Downloads"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(181, 6)
        'ToolStripMenuItem9
        Me.ToolStripMenuItem9.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem9.ShowShortcutKeys = False
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem9.Text = "&Find"
        'ToolStripMenuItem7
        Me.ToolStripMenuItem7.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem7.ShowShortcutKeys = False
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem7.Text = "Save Page &As"
        'ToolStripMenuItem12
        Me.ToolStripMenuItem12.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem12.ShowShortcutKeys = False
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem12.Text = "&Save as Application"
        'ToolStripMenuItem8
        Me.ToolStripMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HindiToolStripMenuItem, Me.EnglishToolStripMenuItem, Me.GermanToolStripMenuItem, Me.SpanishToolStripMenuItem, Me.UrduToolStripMenuItem, Me.FrenchToolStripMenuItem, Me.ToolStripSeparator8, Me.ChooseToolStripMenuItem})
        Me.ToolStripMenuItem8.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.ShowShortcutKeys = False
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem8.Text = "&Translate this Page"
        'HindiToolStripMenuItem
        Me.HindiToolStripMenuItem.Name = "HindiToolStripMenuItem"
        Me.HindiToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.HindiToolStripMenuItem.Text = "&Hindi"
        'EnglishToolStripMenuItem
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.EnglishToolStripMenuItem.Text = "&English"
        'GermanToolStripMenuItem
        Me.GermanToolStripMenuItem.Name = "GermanToolStripMenuItem"
        Me.GermanToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.GermanToolStripMenuItem.Text = "&German"
        'SpanishToolStripMenuItem
        Me.SpanishToolStripMenuItem.Name = "SpanishToolStripMenuItem"
        Me.SpanishToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.SpanishToolStripMenuItem.Text = "&Spanish"
        'UrduToolStripMenuItem
        Me.UrduToolStripMenuItem.Name = "UrduToolStripMenuItem"
        Me.UrduToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.UrduToolStripMenuItem.Text = "&Urdu"
        'FrenchToolStripMenuItem
        Me.FrenchToolStripMenuItem.Name = "FrenchToolStripMenuItem"
        Me.FrenchToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.FrenchToolStripMenuItem.Text = "&French"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(119, 6)
        'ChooseToolStripMenuItem
        Me.ChooseToolStripMenuItem.Name = "ChooseToolStripMenuItem"
        Me.ChooseToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.ChooseToolStripMenuItem.Text = "&Choose"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(181, 6)
        'ToolStripMenuItem10
        Me.ToolStripMenuItem10.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem10.ShowShortcutKeys = False
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem10.Text = "View &Source"
        'ToolStripMenuItem11
        Me.ToolStripMenuItem11.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem11.ShowShortcutKeys = False
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem11.Text = "Print as &PDF"
        'ToolStripSeparator15
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(199, 6)
        'OpenImageLinkInNewTabToolStripMenuItem
        Me.OpenImageLinkInNewTabToolStripMenuItem.Name = "OpenImageLinkInNewTabToolStripMenuItem"
        Me.OpenImageLinkInNewTabToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.OpenImageLinkInNewTabToolStripMenuItem.Text = "Open &link in new tab"
        'SaveLinkAsToolStripMenuItem
        Me.SaveLinkAsToolStripMenuItem.Name = "SaveLinkAsToolStripMenuItem"
        Me.SaveLinkAsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.SaveLinkAsToolStripMenuItem.Text = "&Save link as"
        'CopyLinklocationToolStripMenuItem
        Me.CopyLinklocationToolStripMenuItem.Name = "CopyLinklocationToolStripMenuItem"
        Me.CopyLinklocationToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.CopyLinklocationToolStripMenuItem.Text = "Copy link &location"
        'imagemenu
        Me.imagemenu.BackColor = System.Drawing.Color.White
        Me.imagemenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem24, Me.ToolStripSeparator16, Me.ToolStripMenuItem25, Me.ToolStripMenuItem26, Me.ToolStripSeparator17, Me.ToolStripMenuItem27})
        Me.imagemenu.Name = "textlinkmenu"
        Me.imagemenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.imagemenu.Size = New System.Drawing.Size(203, 104)
        'ToolStripMenuItem24
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItem24.Text = "Open &Image in New Tab"
        'ToolStripSeparator16
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(199, 6)
        'ToolStripMenuItem25
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItem25.Text = "&Copy Image"
        'ToolStripMenuItem26
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItem26.Text = "&Copy Image address"
        'ToolStripSeparator17
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(199, 6)
        'ToolStripMenuItem27
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(202, 22)
        Me.ToolStripMenuItem27.Text = "Save Image &as"
        'linkmenu
        Me.linkmenu.BackColor = System.Drawing.Color.White
        Me.linkmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem28, Me.ToolStripMenuItem30, Me.ToolStripSeparator18, Me.ToolStripMenuItem29})
        Me.linkmenu.Name = "textlinkmenu"
        Me.linkmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.linkmenu.Size = New System.Drawing.Size(184, 76)
        'ToolStripMenuItem28
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem28.Text = "Open link in new tab"
        'ToolStripMenuItem30
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem30.Text = "&Copy link location"
        'ToolStripSeparator18
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(180, 6)
        'SaveImageAsToolStripMenuItem
        Me.SaveImageAsToolStripMenuItem.Name = "SaveImageAsToolStripMenuItem"
        Me.SaveImageAsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.SaveImageAsToolStripMenuItem.Text = "Save Image &as"
        'datasyncmonitor
        Me.datasyncmonitor.Enabled = True
        Me.datasyncmonitor.Interval = 1000
        'CopyImageAddressToolStripMenuItem
        Me.CopyImageAddressToolStripMenuItem.Name = "CopyImageAddressToolStripMenuItem"
        Me.CopyImageAddressToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.CopyImageAddressToolStripMenuItem.Text = "&Copy Image address"
        'editmenu
        Me.editmenu.BackColor = System.Drawing.Color.White
        Me.editmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem19, Me.ToolStripMenuItem21, Me.ToolStripMenuItem22, Me.PasteWithStyleToolStripMenuItem, Me.ToolStripSeparator13, Me.ToolStripMenuItem23, Me.RedoToolStripMenuItem, Me.ToolStripSeparator14, Me.SelectAllToolStripMenuItem1})
        Me.editmenu.Name = "textlinkmenu"
        Me.editmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.editmenu.Size = New System.Drawing.Size(156, 170)
        'ToolStripMenuItem19
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(155, 22)
        Me.ToolStripMenuItem19.Text = "&Cut"
        'ToolStripMenuItem21
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(155, 22)
        Me.ToolStripMenuItem21.Text = "&Copy"
        'ToolStripMenuItem22
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(155, 22)
        Me.ToolStripMenuItem22.Text = "&Paste"
        'PasteWithStyleToolStripMenuItem
        Me.PasteWithStyleToolStripMenuItem.Name = "PasteWithStyleToolStripMenuItem"
        Me.PasteWithStyleToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.PasteWithStyleToolStripMenuItem.Text = "&Paste with style"
        'ToolStripSeparator13
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(152, 6)
        'ToolStripMenuItem23
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(155, 22)
        Me.ToolStripMenuItem23.Text = "&Undo"
        'RedoToolStripMenuItem
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        'ToolStripSeparator14
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(152, 6)
        'SelectAllToolStripMenuItem1
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select &All"
        'imagelinkmenu
        Me.imagelinkmenu.BackColor = System.Drawing.Color.White
        Me.imagelinkmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenImageInNewTabToolStripMenuItem, Me.CopyImageToolStripMenuItem, Me.CopyImageAddressToolStripMenuItem, Me.SaveImageAsToolStripMenuItem, Me.ToolStripSeparator15, Me.OpenImageLinkInNewTabToolStripMenuItem, Me.SaveLinkAsToolStripMenuItem, Me.CopyLinklocationToolStripMenuItem})
        Me.imagelinkmenu.Name = "textlinkmenu"
        Me.imagelinkmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.imagelinkmenu.Size = New System.Drawing.Size(203, 164)
        'OpenImageInNewTabToolStripMenuItem
        Me.OpenImageInNewTabToolStripMenuItem.Name = "OpenImageInNewTabToolStripMenuItem"
        Me.OpenImageInNewTabToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.OpenImageInNewTabToolStripMenuItem.Text = "Open &Image in New Tab"
        'CopyImageToolStripMenuItem
        Me.CopyImageToolStripMenuItem.Name = "CopyImageToolStripMenuItem"
        Me.CopyImageToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.CopyImageToolStripMenuItem.Text = "&Copy Image"
        'ToolStripMenuItem6
        Me.ToolStripMenuItem6.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem6.ShowShortcutKeys = False
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem6.Text = "&Show History"
        'LinkLabel2
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.Silver
        Me.LinkLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LinkLabel2.Location = New System.Drawing.Point(6, 25)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(165, 17)
        Me.LinkLabel2.TabIndex = 8
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Sign Up for YRCG Account "
        'options
        Me.options.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.options.BackColor = System.Drawing.Color.Transparent
        Me.options.Cursor = System.Windows.Forms.Cursors.Hand
        Me.options.Image = CType(resources.GetObject("options.Image"), System.Drawing.Image)
        Me.options.Location = New System.Drawing.Point(586, 5)
        Me.options.Margin = New System.Windows.Forms.Padding(4, 4, 3, 3)
        Me.options.Name = "options"
        Me.options.Size = New System.Drawing.Size(27, 27)
        Me.options.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.options.TabIndex = 4
        Me.options.TabStop = False
        Me.ToolTip1.SetToolTip(Me.options, "Browser Options")
        'forwardButton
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
        Me.ToolTip1.SetToolTip(Me.forwardButton, "Go Forward")
        'backButton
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
        Me.ToolTip1.SetToolTip(Me.backButton, "Go Back")
        'privatemdoe
        Me.privatemdoe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.privatemdoe.Dock = System.Windows.Forms.DockStyle.Right
        Me.privatemdoe.Image = My.Resources.Resources.ios7_infinite
        Me.privatemdoe.Location = New System.Drawing.Point(194, 0)
        Me.privatemdoe.Name = "privatemdoe"
        Me.privatemdoe.Size = New System.Drawing.Size(30, 24)
        Me.privatemdoe.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.privatemdoe.TabIndex = 9
        Me.privatemdoe.TabStop = False
        Me.ToolTip1.SetToolTip(Me.privatemdoe, "Infinity Experience")
        Me.privatemdoe.Visible = False
        Me.privatemdoe.WaitOnLoad = True
        'zoomshow
        Me.zoomshow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.zoomshow.Dock = System.Windows.Forms.DockStyle.Right
        Me.zoomshow.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zoomshow.ForeColor = System.Drawing.Color.DimGray
        Me.zoomshow.Location = New System.Drawing.Point(224, 0)
        Me.zoomshow.Name = "zoomshow"
        Me.zoomshow.Size = New System.Drawing.Size(89, 24)
        Me.zoomshow.TabIndex = 8
        Me.zoomshow.Text = "ZOOM 100%"
        Me.zoomshow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.zoomshow, "Click here to reset zoom")
        Me.zoomshow.Visible = False
        'downloadnotification
        Me.downloadnotification.Cursor = System.Windows.Forms.Cursors.Hand
        Me.downloadnotification.Dock = System.Windows.Forms.DockStyle.Right
        Me.downloadnotification.Image = My.Resources.Resources.downloadable_contents
        Me.downloadnotification.Location = New System.Drawing.Point(313, 0)
        Me.downloadnotification.Name = "downloadnotification"
        Me.downloadnotification.Size = New System.Drawing.Size(27, 24)
        Me.downloadnotification.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.downloadnotification.TabIndex = 7
        Me.downloadnotification.TabStop = False
        Me.ToolTip1.SetToolTip(Me.downloadnotification, "Some downloads are active!")
        Me.downloadnotification.Visible = False
        Me.downloadnotification.WaitOnLoad = True
        'syncing
        Me.syncing.Dock = System.Windows.Forms.DockStyle.Right
        Me.syncing.Image = My.Resources.Resources.syncing
        Me.syncing.Location = New System.Drawing.Point(340, 0)
        Me.syncing.Name = "syncing"
        Me.syncing.Size = New System.Drawing.Size(27, 24)
        Me.syncing.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.syncing.TabIndex = 5
        Me.syncing.TabStop = False
        Me.ToolTip1.SetToolTip(Me.syncing, "Syncing...")
        Me.syncing.Visible = False
        Me.syncing.WaitOnLoad = True
        'datasynccompletenotification
        Me.datasynccompletenotification.Cursor = System.Windows.Forms.Cursors.Hand
        Me.datasynccompletenotification.Dock = System.Windows.Forms.DockStyle.Right
        Me.datasynccompletenotification.Image = My.Resources.Resources.sync_success
        Me.datasynccompletenotification.Location = New System.Drawing.Point(367, 0)
        Me.datasynccompletenotification.Name = "datasynccompletenotification"
        Me.datasynccompletenotification.Size = New System.Drawing.Size(27, 24)
        Me.datasynccompletenotification.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.datasynccompletenotification.TabIndex = 5
        Me.datasynccompletenotification.TabStop = False
        Me.ToolTip1.SetToolTip(Me.datasynccompletenotification, "Sync Complete")
        Me.datasynccompletenotification.WaitOnLoad = True
        'Timer1
        Me.Timer1.Enabled = True
        'notifs
        Me.notifs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.notifs.Dock = System.Windows.Forms.DockStyle.Right
        Me.notifs.Image = My.Resources.Resources.info_icon
        Me.notifs.Location = New System.Drawing.Point(394, 0)
        Me.notifs.Name = "notifs"
        Me.notifs.Size = New System.Drawing.Size(27, 24)
        Me.notifs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.notifs.TabIndex = 5
        Me.notifs.TabStop = False
        Me.ToolTip1.SetToolTip(Me.notifs, "New Notification")
        Me.notifs.Visible = False
        Me.notifs.WaitOnLoad = True
        'bkm
        Me.bkm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bkm.Dock = System.Windows.Forms.DockStyle.Right
        Me.bkm.Image = My.Resources.Resources.bkm_unactive
        Me.bkm.Location = New System.Drawing.Point(421, 0)
        Me.bkm.Name = "bkm"
        Me.bkm.Size = New System.Drawing.Size(27, 24)
        Me.bkm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.bkm.TabIndex = 5
        Me.bkm.TabStop = False
        Me.ToolTip1.SetToolTip(Me.bkm, "Bookmark/Un-Bookmark this Page")
        'secure
        Me.secure.Cursor = System.Windows.Forms.Cursors.Hand
        Me.secure.Dock = System.Windows.Forms.DockStyle.Left
        Me.secure.Image = My.Resources.Resources.page_normal
        Me.secure.Location = New System.Drawing.Point(0, 0)
        Me.secure.Name = "secure"
        Me.secure.Size = New System.Drawing.Size(27, 24)
        Me.secure.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.secure.TabIndex = 6
        Me.secure.TabStop = False
        Me.ToolTip1.SetToolTip(Me.secure, "Page Information")
        'notificationbox
        Me.notificationbox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.notificationbox.Controls.Add(Me.notificationtext)
        Me.notificationbox.Controls.Add(Me.signupyrcgaccountbuttonnotify)
        Me.notificationbox.Controls.Add(Me.okaybuttonnotify)
        Me.notificationbox.Controls.Add(Me.notifyimg)
        Me.notificationbox.Controls.Add(Me.closenotificationbox)
        Me.notificationbox.Controls.Add(Me.PictureBox2)
        Me.notificationbox.Dock = System.Windows.Forms.DockStyle.Top
        Me.notificationbox.Location = New System.Drawing.Point(0, 166)
        Me.notificationbox.Name = "notificationbox"
        Me.notificationbox.Size = New System.Drawing.Size(618, 68)
        Me.notificationbox.TabIndex = 12
        Me.notificationbox.Visible = False
        'notificationtext
        Me.notificationtext.BackColor = System.Drawing.Color.Transparent
        Me.notificationtext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.notificationtext.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notificationtext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.notificationtext.Location = New System.Drawing.Point(64, 0)
        Me.notificationtext.Name = "notificationtext"
        Me.notificationtext.Size = New System.Drawing.Size(298, 67)
        Me.notificationtext.TabIndex = 4
        Me.notificationtext.Text = resources.GetString("notificationtext.Text")
        Me.notificationtext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'signupyrcgaccountbuttonnotify
        Me.signupyrcgaccountbuttonnotify.Controls.Add(Me.LinkLabel2)
        Me.signupyrcgaccountbuttonnotify.Dock = System.Windows.Forms.DockStyle.Right
        Me.signupyrcgaccountbuttonnotify.Location = New System.Drawing.Point(362, 0)
        Me.signupyrcgaccountbuttonnotify.Name = "signupyrcgaccountbuttonnotify"
        Me.signupyrcgaccountbuttonnotify.Size = New System.Drawing.Size(177, 67)
        Me.signupyrcgaccountbuttonnotify.TabIndex = 10
        'okaybuttonnotify
        Me.okaybuttonnotify.Controls.Add(Me.LinkLabel1)
        Me.okaybuttonnotify.Dock = System.Windows.Forms.DockStyle.Right
        Me.okaybuttonnotify.Location = New System.Drawing.Point(539, 0)
        Me.okaybuttonnotify.Name = "okaybuttonnotify"
        Me.okaybuttonnotify.Size = New System.Drawing.Size(47, 67)
        Me.okaybuttonnotify.TabIndex = 9
        'LinkLabel1
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Silver
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(4, 25)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(37, 17)
        Me.LinkLabel1.TabIndex = 8
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "&Okay"
        'notifyimg
        Me.notifyimg.BackColor = System.Drawing.Color.Transparent
        Me.notifyimg.Dock = System.Windows.Forms.DockStyle.Left
        Me.notifyimg.Image = My.Resources.Resources.notificon
        Me.notifyimg.Location = New System.Drawing.Point(0, 0)
        Me.notifyimg.Name = "notifyimg"
        Me.notifyimg.Size = New System.Drawing.Size(64, 67)
        Me.notifyimg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.notifyimg.TabIndex = 1
        Me.notifyimg.TabStop = False
        'closenotificationbox
        Me.closenotificationbox.BackColor = System.Drawing.Color.Transparent
        Me.closenotificationbox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.closenotificationbox.Dock = System.Windows.Forms.DockStyle.Right
        Me.closenotificationbox.Image = My.Resources.Resources.ChromeClose
        Me.closenotificationbox.Location = New System.Drawing.Point(586, 0)
        Me.closenotificationbox.Name = "closenotificationbox"
        Me.closenotificationbox.Size = New System.Drawing.Size(32, 67)
        Me.closenotificationbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.closenotificationbox.TabIndex = 0
        Me.closenotificationbox.TabStop = False
        Me.closenotificationbox.WaitOnLoad = True
        'PictureBox2
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.Border
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox2.Location = New System.Drawing.Point(0, 67)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(618, 1)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        'sourceview
        Me.sourceview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sourceview.Dock = System.Windows.Forms.DockStyle.Right
        Me.sourceview.Image = My.Resources.Resources.ios7_compose_outline
        Me.sourceview.Location = New System.Drawing.Point(164, 0)
        Me.sourceview.Name = "sourceview"
        Me.sourceview.Size = New System.Drawing.Size(30, 24)
        Me.sourceview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.sourceview.TabIndex = 10
        Me.sourceview.TabStop = False
        Me.ToolTip1.SetToolTip(Me.sourceview, "This is a source view!")
        Me.sourceview.Visible = False
        Me.sourceview.WaitOnLoad = True
        'compressionnotifier
        Me.compressionnotifier.Cursor = System.Windows.Forms.Cursors.Hand
        Me.compressionnotifier.Dock = System.Windows.Forms.DockStyle.Right
        Me.compressionnotifier.Image = My.Resources.Resources.compress
        Me.compressionnotifier.Location = New System.Drawing.Point(134, 0)
        Me.compressionnotifier.Name = "compressionnotifier"
        Me.compressionnotifier.Size = New System.Drawing.Size(30, 24)
        Me.compressionnotifier.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.compressionnotifier.TabIndex = 11
        Me.compressionnotifier.TabStop = False
        Me.ToolTip1.SetToolTip(Me.compressionnotifier, "Compress Mode is on!")
        Me.compressionnotifier.Visible = False
        Me.compressionnotifier.WaitOnLoad = True
        'ToolStripMenuItem5
        Me.ToolStripMenuItem5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.ShowShortcutKeys = False
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem5.Text = "&Bookmark this page"
        'ChangeSearchEngineToolStripMenuItem
        Me.ChangeSearchEngineToolStripMenuItem.Name = "ChangeSearchEngineToolStripMenuItem"
        Me.ChangeSearchEngineToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ChangeSearchEngineToolStripMenuItem.Text = "Change Search &Engine"
        'WebControl1
        Me.WebControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebControl1.Location = New System.Drawing.Point(0, 234)
        Me.WebControl1.Size = New System.Drawing.Size(618, 508)
        Me.WebControl1.TabIndex = 0
        'MainWebSessionProvider
        WebPreferences1.CanScriptsAccessClipboard = True
        WebPreferences1.Databases = True
        WebPreferences1.EnableGPUAcceleration = True
        WebPreferences1.SmoothScrolling = True
        WebPreferences1.WebGL = True
        Me.MainWebSessionProvider.Preferences = WebPreferences1
        Me.MainWebSessionProvider.Views.Add(Me.WebControl1)
        'textmenu
        Me.textmenu.BackColor = System.Drawing.Color.White
        Me.textmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.UndoToolStripMenuItem, Me.ToolStripSeparator4, Me.PasteGoToolStripMenuItem, Me.PasteSearchToolStripMenuItem, Me.ToolStripSeparator1, Me.SelectAllToolStripMenuItem, Me.CopyURLToolStripMenuItem, Me.CopyURLWithoutProtocolToolStripMenuItem, Me.ToolStripSeparator2, Me.ViewSourceToolStripMenuItem, Me.ClearToolStripMenuItem, Me.ToolStripSeparator3, Me.ChangeSearchEngineToolStripMenuItem})
        Me.textmenu.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.textmenu.Name = "textmenu"
        Me.textmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.textmenu.Size = New System.Drawing.Size(219, 292)
        'CutToolStripMenuItem
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.CutToolStripMenuItem.Text = "&Cut"
        'CopyToolStripMenuItem
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.CopyToolStripMenuItem.Text = "C&opy"
        'PasteToolStripMenuItem
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        'UndoToolStripMenuItem
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(215, 6)
        'PasteGoToolStripMenuItem
        Me.PasteGoToolStripMenuItem.Name = "PasteGoToolStripMenuItem"
        Me.PasteGoToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.PasteGoToolStripMenuItem.Text = "Paste && &Go"
        'PasteSearchToolStripMenuItem
        Me.PasteSearchToolStripMenuItem.Name = "PasteSearchToolStripMenuItem"
        Me.PasteSearchToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.PasteSearchToolStripMenuItem.Text = "Paste && Search"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(215, 6)
        'SelectAllToolStripMenuItem
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        'CopyURLToolStripMenuItem
        Me.CopyURLToolStripMenuItem.Name = "CopyURLToolStripMenuItem"
        Me.CopyURLToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.CopyURLToolStripMenuItem.Text = "Copy &URL"
        'CopyURLWithoutProtocolToolStripMenuItem
        Me.CopyURLWithoutProtocolToolStripMenuItem.Name = "CopyURLWithoutProtocolToolStripMenuItem"
        Me.CopyURLWithoutProtocolToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.CopyURLWithoutProtocolToolStripMenuItem.Text = "Copy URL without &Protocol"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(215, 6)
        'ViewSourceToolStripMenuItem
        Me.ViewSourceToolStripMenuItem.Name = "ViewSourceToolStripMenuItem"
        Me.ViewSourceToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ViewSourceToolStripMenuItem.Text = "View &Source"
        'ClearToolStripMenuItem
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ClearToolStripMenuItem.Text = "&Clear"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(215, 6)
        'LinkLabel4
        Me.LinkLabel4.ActiveLinkColor = System.Drawing.Color.Silver
        Me.LinkLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LinkLabel4.Location = New System.Drawing.Point(18, 24)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(61, 17)
        Me.LinkLabel4.TabIndex = 8
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Not &Now"
        'PictureBox1
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.notificon
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 67)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        'PictureBox5
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox5.Image = My.Resources.Resources.ChromeClose
        Me.PictureBox5.Location = New System.Drawing.Point(586, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 67)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.WaitOnLoad = True
        'PictureBox6
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.Border
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox6.Location = New System.Drawing.Point(0, 67)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(618, 1)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 5
        Me.PictureBox6.TabStop = False
        'find
        Me.find.BackColor = System.Drawing.Color.WhiteSmoke
        Me.find.Controls.Add(Me.itemfound)
        Me.find.Controls.Add(Me.casesensirive)
        Me.find.Controls.Add(Me.findtext)
        Me.find.Controls.Add(Me.PictureBox7)
        Me.find.Controls.Add(Me.PictureBox9)
        Me.find.Dock = System.Windows.Forms.DockStyle.Top
        Me.find.Location = New System.Drawing.Point(0, 104)
        Me.find.Name = "find"
        Me.find.Size = New System.Drawing.Size(618, 62)
        Me.find.TabIndex = 15
        Me.find.Visible = False
        'itemfound
        Me.itemfound.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.itemfound.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemfound.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.itemfound.Location = New System.Drawing.Point(152, 40)
        Me.itemfound.Name = "itemfound"
        Me.itemfound.Size = New System.Drawing.Size(422, 17)
        Me.itemfound.TabIndex = 6
        Me.itemfound.Text = "$find"
        Me.itemfound.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.itemfound.Visible = False
        'casesensirive
        Me.casesensirive.AutoSize = True
        Me.casesensirive.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.casesensirive.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.casesensirive.Location = New System.Drawing.Point(11, 40)
        Me.casesensirive.Name = "casesensirive"
        Me.casesensirive.Size = New System.Drawing.Size(135, 17)
        Me.casesensirive.TabIndex = 4
        Me.casesensirive.Text = "Search Case Sensitive"
        Me.casesensirive.UseVisualStyleBackColor = True
        'findtext
        Me.findtext.AllowDrop = True
        Me.findtext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.findtext.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.findtext.ContextMenuStrip = Me.textmenu
        Me.findtext.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findtext.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.findtext.Location = New System.Drawing.Point(9, 8)
        Me.findtext.Margin = New System.Windows.Forms.Padding(9)
        Me.findtext.Name = "findtext"
        Me.findtext.Size = New System.Drawing.Size(565, 25)
        Me.findtext.TabIndex = 2
        Me.findtext.Text = " Type and hit enter to search!"
        Me.findtext.WordWrap = False
        'PictureBox7
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox7.Image = My.Resources.Resources.ChromeClose
        Me.PictureBox7.Location = New System.Drawing.Point(586, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 61)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox7.TabIndex = 1
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.WaitOnLoad = True
        'PictureBox9
        Me.PictureBox9.BackgroundImage = My.Resources.Resources.Border
        Me.PictureBox9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox9.Location = New System.Drawing.Point(0, 61)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(618, 1)
        Me.PictureBox9.TabIndex = 5
        Me.PictureBox9.TabStop = False
        'normalmenu
        Me.normalmenu.BackColor = System.Drawing.Color.White
        Me.normalmenu.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.normalmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripSeparator5, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ShowNotesToolStripMenuItem, Me.ViewDownloadsToolStripMenuItem, Me.ToolStripSeparator6, Me.ToolStripMenuItem9, Me.ToolStripMenuItem7, Me.ToolStripMenuItem12, Me.ToolStripMenuItem8, Me.ToolStripSeparator7, Me.ToolStripMenuItem11, Me.ToolStripMenuItem10, Me.AboutToolStripMenuItem})
        Me.normalmenu.Name = "textmenu"
        Me.normalmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.normalmenu.Size = New System.Drawing.Size(185, 352)
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Left), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.ShowShortcutKeys = False
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem1.Text = "&Back"
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Right), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.ShowShortcutKeys = False
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem2.Text = "&Forward"
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.ToolStripMenuItem3.ShowShortcutKeys = False
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem3.Text = "&Reload Page"
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.ShowShortcutKeys = False
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem4.Text = "&Stop"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(181, 6)
        'Panel3
        Me.Panel3.Controls.Add(Me.LinkLabel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(491, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(95, 67)
        Me.Panel3.TabIndex = 9
        'LinkLabel3
        Me.LinkLabel3.ActiveLinkColor = System.Drawing.Color.Silver
        Me.LinkLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LinkLabel3.Location = New System.Drawing.Point(11, 24)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(72, 17)
        Me.LinkLabel3.TabIndex = 8
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Remember"
        'passremember
        Me.passremember.BackColor = System.Drawing.Color.WhiteSmoke
        Me.passremember.Controls.Add(Me.Label1)
        Me.passremember.Controls.Add(Me.Panel2)
        Me.passremember.Controls.Add(Me.Panel3)
        Me.passremember.Controls.Add(Me.PictureBox1)
        Me.passremember.Controls.Add(Me.PictureBox5)
        Me.passremember.Controls.Add(Me.PictureBox6)
        Me.passremember.Dock = System.Windows.Forms.DockStyle.Top
        Me.passremember.Location = New System.Drawing.Point(0, 36)
        Me.passremember.Name = "passremember"
        Me.passremember.Size = New System.Drawing.Size(618, 68)
        Me.passremember.TabIndex = 14
        Me.passremember.Visible = False
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(64, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(332, 67)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Do you want Weblink to remember your username and password for #site?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This will speed " & _
            "up login on frequent websites and help you to remember the passwords!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Panel2
        Me.Panel2.Controls.Add(Me.LinkLabel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(396, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(95, 67)
        Me.Panel2.TabIndex = 10
        'toolbarBackground
        Me.toolbarBackground.AllowDrop = True
        Me.toolbarBackground.BackgroundImage = My.Resources.Resources.ToolbarBackground
        Me.toolbarBackground.Controls.Add(Me.loadunload)
        Me.toolbarBackground.Controls.Add(Me.options)
        Me.toolbarBackground.Controls.Add(Me.forwardButton)
        Me.toolbarBackground.Controls.Add(Me.backButton)
        Me.toolbarBackground.Controls.Add(Me.urlBorder)
        Me.toolbarBackground.Dock = System.Windows.Forms.DockStyle.Top
        Me.toolbarBackground.Location = New System.Drawing.Point(0, 0)
        Me.toolbarBackground.Name = "toolbarBackground"
        Me.toolbarBackground.Size = New System.Drawing.Size(618, 36)
        Me.toolbarBackground.TabIndex = 10
        'loadunload
        Me.loadunload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.loadunload.BackColor = System.Drawing.Color.Transparent
        Me.loadunload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.loadunload.Image = My.Resources.Resources.reload
        Me.loadunload.Location = New System.Drawing.Point(552, 5)
        Me.loadunload.Margin = New System.Windows.Forms.Padding(4, 4, 3, 3)
        Me.loadunload.Name = "loadunload"
        Me.loadunload.Size = New System.Drawing.Size(27, 27)
        Me.loadunload.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.loadunload.TabIndex = 4
        Me.loadunload.TabStop = False
        'urlBorder
        Me.urlBorder.AllowDrop = True
        Me.urlBorder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.urlBorder.BackColor = System.Drawing.Color.Silver
        Me.urlBorder.Controls.Add(Me.urlBackground)
        Me.urlBorder.ForeColor = System.Drawing.Color.Silver
        Me.urlBorder.Location = New System.Drawing.Point(69, 5)
        Me.urlBorder.Name = "urlBorder"
        Me.urlBorder.Size = New System.Drawing.Size(477, 26)
        Me.urlBorder.TabIndex = 1
        'urlBackground
        Me.urlBackground.AllowDrop = True
        Me.urlBackground.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.urlBackground.BackColor = System.Drawing.Color.White
        Me.urlBackground.Controls.Add(Me.urlTextBox)
        Me.urlBackground.Controls.Add(Me.compressionnotifier)
        Me.urlBackground.Controls.Add(Me.sourceview)
        Me.urlBackground.Controls.Add(Me.privatemdoe)
        Me.urlBackground.Controls.Add(Me.zoomshow)
        Me.urlBackground.Controls.Add(Me.downloadnotification)
        Me.urlBackground.Controls.Add(Me.syncing)
        Me.urlBackground.Controls.Add(Me.datasynccompletenotification)
        Me.urlBackground.Controls.Add(Me.notifs)
        Me.urlBackground.Controls.Add(Me.bkm)
        Me.urlBackground.Controls.Add(Me.secure)
        Me.urlBackground.Controls.Add(Me.loading)
        Me.urlBackground.ForeColor = System.Drawing.Color.Silver
        Me.urlBackground.Location = New System.Drawing.Point(1, 1)
        Me.urlBackground.Name = "urlBackground"
        Me.urlBackground.Size = New System.Drawing.Size(475, 24)
        Me.urlBackground.TabIndex = 2
        'urlTextBox
        Me.urlTextBox.AllowDrop = True
        Me.urlTextBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.urlTextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.urlTextBox.BackColor = System.Drawing.Color.White
        Me.urlTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.urlTextBox.ContextMenuStrip = Me.textmenu
        Me.urlTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.urlTextBox.Font = New System.Drawing.Font("Segoe UI", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.urlTextBox.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.urlTextBox.Location = New System.Drawing.Point(27, 0)
        Me.urlTextBox.Margin = New System.Windows.Forms.Padding(9)
        Me.urlTextBox.Name = "urlTextBox"
        Me.urlTextBox.Size = New System.Drawing.Size(107, 23)
        Me.urlTextBox.TabIndex = 1
        Me.urlTextBox.Text = "about:blank"
        Me.urlTextBox.WordWrap = False
        'loading
        Me.loading.Dock = System.Windows.Forms.DockStyle.Right
        Me.loading.Image = My.Resources.Resources.pageloading
        Me.loading.Location = New System.Drawing.Point(448, 0)
        Me.loading.Name = "loading"
        Me.loading.Size = New System.Drawing.Size(27, 24)
        Me.loading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.loading.TabIndex = 5
        Me.loading.TabStop = False
        Me.loading.Visible = False
        Me.loading.WaitOnLoad = True
        'IWebViewBindingSource
        Me.IWebViewBindingSource.DataSource = GetType(Awesomium.Core.IWebView)
        'linkhover
        Me.linkhover.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linkhover.AutoSize = True
        Me.linkhover.BackColor = System.Drawing.Color.WhiteSmoke
        Me.linkhover.Controls.Add(Me.linkhovertext)
        Me.linkhover.Controls.Add(Me.PictureBox4)
        Me.linkhover.Controls.Add(Me.PictureBox3)
        Me.linkhover.Location = New System.Drawing.Point(0, 725)
        Me.linkhover.Name = "linkhover"
        Me.linkhover.Size = New System.Drawing.Size(146, 17)
        Me.linkhover.TabIndex = 16
        Me.linkhover.Visible = False
        'linkhovertext
        Me.linkhovertext.AutoSize = True
        Me.linkhovertext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.linkhovertext.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkhovertext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.linkhovertext.Location = New System.Drawing.Point(0, 1)
        Me.linkhovertext.Name = "linkhovertext"
        Me.linkhovertext.Size = New System.Drawing.Size(0, 15)
        Me.linkhovertext.TabIndex = 2
        'PictureBox4
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.Border
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox4.Location = New System.Drawing.Point(145, 1)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(1, 16)
        Me.PictureBox4.TabIndex = 1
        Me.PictureBox4.TabStop = False
        'PictureBox3
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.Border
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(146, 1)
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        'panelmenu
        Me.panelmenu.BackColor = System.Drawing.Color.White
        Me.panelmenu.DropShadowEnabled = False
        Me.panelmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTabToolStripMenuItem, Me.NewInfinityExperienceTabToolStripMenuItem, Me.NewDownloadToolStripMenuItem, Me.InsertPaymentInfoToolStripMenuItem, Me.ToolStripSeparator20, Me.ShowBookmarksToolStripMenuItem, Me.ShowHistoryToolStripMenuItem, Me.ShowDownloadsToolStripMenuItem, Me.ShowNotesToolStripMenuItem1, Me.DataSyncToolStripMenuItem, Me.StartBackupManagerToolStripMenuItem, Me.ToolStripSeparator21, Me.CompressThisPageToolStripMenuItem, Me.FindToolStripMenuItem, Me.PageZoomToolStripMenuItem, Me.PrintPDFToolStripMenuItem, Me.SavePageAsToolStripMenuItem, Me.ToolStripSeparator22, Me.BrowserSettingsToolStripMenuItem, Me.ToolStripSeparator23, Me.HelpToolStripMenuItem, Me.AboutWeblinkToolStripMenuItem, Me.ToolStripSeparator24, Me.ExitToolStripMenuItem})
        Me.panelmenu.Name = "panelmenu"
        Me.panelmenu.ShowImageMargin = False
        Me.panelmenu.Size = New System.Drawing.Size(309, 452)
        'NewTabToolStripMenuItem
        Me.NewTabToolStripMenuItem.Name = "NewTabToolStripMenuItem"
        Me.NewTabToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewTabToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.NewTabToolStripMenuItem.Text = "New &Tab/Window"
        'NewInfinityExperienceTabToolStripMenuItem
        Me.NewInfinityExperienceTabToolStripMenuItem.Name = "NewInfinityExperienceTabToolStripMenuItem"
        Me.NewInfinityExperienceTabToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.NewInfinityExperienceTabToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.NewInfinityExperienceTabToolStripMenuItem.Text = "New Infinity Experience &Tab/Window"
        'NewDownloadToolStripMenuItem
        Me.NewDownloadToolStripMenuItem.Name = "NewDownloadToolStripMenuItem"
        Me.NewDownloadToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.NewDownloadToolStripMenuItem.Text = "New &Download"
        'InsertPaymentInfoToolStripMenuItem
        Me.InsertPaymentInfoToolStripMenuItem.Name = "InsertPaymentInfoToolStripMenuItem"
        Me.InsertPaymentInfoToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.InsertPaymentInfoToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.InsertPaymentInfoToolStripMenuItem.Text = "Insert Payment &Info"
        'ToolStripSeparator20
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(305, 6)
        'ShowBookmarksToolStripMenuItem
        Me.ShowBookmarksToolStripMenuItem.Name = "ShowBookmarksToolStripMenuItem"
        Me.ShowBookmarksToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ShowBookmarksToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.ShowBookmarksToolStripMenuItem.Text = "Show &Bookmarks"
        'ShowHistoryToolStripMenuItem
        Me.ShowHistoryToolStripMenuItem.Name = "ShowHistoryToolStripMenuItem"
        Me.ShowHistoryToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.ShowHistoryToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.ShowHistoryToolStripMenuItem.Text = "Show &History"
        'ShowDownloadsToolStripMenuItem
        Me.ShowDownloadsToolStripMenuItem.Name = "ShowDownloadsToolStripMenuItem"
        Me.ShowDownloadsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.ShowDownloadsToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.ShowDownloadsToolStripMenuItem.Text = "Show &Downloads"
        'ShowNotesToolStripMenuItem1
        Me.ShowNotesToolStripMenuItem1.Name = "ShowNotesToolStripMenuItem1"
        Me.ShowNotesToolStripMenuItem1.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ShowNotesToolStripMenuItem1.Size = New System.Drawing.Size(308, 22)
        Me.ShowNotesToolStripMenuItem1.Text = "Show &Notes"
        'DataSyncToolStripMenuItem
        Me.DataSyncToolStripMenuItem.Name = "DataSyncToolStripMenuItem"
        Me.DataSyncToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DataSyncToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.DataSyncToolStripMenuItem.Text = "Start Data &Sync"
        'StartBackupManagerToolStripMenuItem
        Me.StartBackupManagerToolStripMenuItem.Name = "StartBackupManagerToolStripMenuItem"
        Me.StartBackupManagerToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.StartBackupManagerToolStripMenuItem.Text = "Start Backup Manager"
        'ToolStripSeparator21
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(305, 6)
        'CompressThisPageToolStripMenuItem
        Me.CompressThisPageToolStripMenuItem.Name = "CompressThisPageToolStripMenuItem"
        Me.CompressThisPageToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.CompressThisPageToolStripMenuItem.Text = "Co&mpress Options"
        'FindToolStripMenuItem
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FindToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.FindToolStripMenuItem.Text = "&Find"
        'PageZoomToolStripMenuItem
        Me.PageZoomToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem16, Me.ZoomOutToolStripMenuItem})
        Me.PageZoomToolStripMenuItem.Name = "PageZoomToolStripMenuItem"
        Me.PageZoomToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.PageZoomToolStripMenuItem.Text = "Page Zoom"
        'ToolStripMenuItem16
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem16.Text = "Zoom &In"
        'ZoomOutToolStripMenuItem
        Me.ZoomOutToolStripMenuItem.Name = "ZoomOutToolStripMenuItem"
        Me.ZoomOutToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ZoomOutToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.ZoomOutToolStripMenuItem.Text = "Zoom &Out"
        'PrintPDFToolStripMenuItem
        Me.PrintPDFToolStripMenuItem.Name = "PrintPDFToolStripMenuItem"
        Me.PrintPDFToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintPDFToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.PrintPDFToolStripMenuItem.Text = "&Print (PDF)"
        'SavePageAsToolStripMenuItem
        Me.SavePageAsToolStripMenuItem.Name = "SavePageAsToolStripMenuItem"
        Me.SavePageAsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SavePageAsToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.SavePageAsToolStripMenuItem.Text = "Save &Page As"
        'ToolStripSeparator22
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(305, 6)
        'BrowserSettingsToolStripMenuItem
        Me.BrowserSettingsToolStripMenuItem.Name = "BrowserSettingsToolStripMenuItem"
        Me.BrowserSettingsToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.BrowserSettingsToolStripMenuItem.Text = "Browser &Settings"
        'ToolStripSeparator23
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(305, 6)
        'HelpToolStripMenuItem
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        'AboutWeblinkToolStripMenuItem
        Me.AboutWeblinkToolStripMenuItem.Name = "AboutWeblinkToolStripMenuItem"
        Me.AboutWeblinkToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.AboutWeblinkToolStripMenuItem.Text = "About"
        'ToolStripSeparator24
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(305, 6)
        'ExitToolStripMenuItem
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(308, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        'compressoractivate
        Me.compressoractivate.Interval = 3000
        'newinstance
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 742)
        Me.Controls.Add(Me.linkhover)
        Me.Controls.Add(Me.WebControl1)
        Me.Controls.Add(Me.notificationbox)
        Me.Controls.Add(Me.find)
        Me.Controls.Add(Me.passremember)
        Me.Controls.Add(Me.toolbarBackground)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "newinstance"
        Me.Text = "DORRODEX Weblink"
        Me.textlinkmenu.ResumeLayout(False)
        Me.emailinkmenu.ResumeLayout(False)
        Me.contentmenu.ResumeLayout(False)
        Me.imagemenu.ResumeLayout(False)
        Me.linkmenu.ResumeLayout(False)
        Me.editmenu.ResumeLayout(False)
        Me.imagelinkmenu.ResumeLayout(False)
        CType(Me.options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.forwardButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.backButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.privatemdoe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.downloadnotification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.syncing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datasynccompletenotification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.notifs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bkm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.notificationbox.ResumeLayout(False)
        Me.signupyrcgaccountbuttonnotify.ResumeLayout(False)
        Me.signupyrcgaccountbuttonnotify.PerformLayout()
        Me.okaybuttonnotify.ResumeLayout(False)
        Me.okaybuttonnotify.PerformLayout()
        CType(Me.notifyimg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.closenotificationbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sourceview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.compressionnotifier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.textmenu.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.find.ResumeLayout(False)
        Me.find.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.normalmenu.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.passremember.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.toolbarBackground.ResumeLayout(False)
        CType(Me.loadunload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.urlBorder.ResumeLayout(False)
        Me.urlBackground.ResumeLayout(False)
        Me.urlBackground.PerformLayout()
        CType(Me.loading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IWebViewBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.linkhover.ResumeLayout(False)
        Me.linkhover.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelmenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
