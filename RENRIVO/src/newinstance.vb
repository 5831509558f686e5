' Hosts an Awesomium web control in a browser window and turns address-bar input into a URL
' through addressof_input, from typing and from drag-drop alike. The control's loading, address
' and title events keep the toolbar images, address text, security icon and window title in step
' with the page. When a main frame finishes loading, LoadingFrameComplete asks about certificate
' errors and, outside private windows, records the visit in history and in the visited-URL list.
' It then injects JS_AUTOFILL and fills stored credentials for the host, decrypting passwords with
' _crypto. Bookmarks and visited URLs persist in My.Settings, and bookmarks share the "²²"
' separator with history entries.
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports System.Xml.XPath
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.Net.Mail
Imports TELNONEX
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class newinstance
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer-created controls declared WithEvents so the Handles clauses below can attach to
    ''' them; renaming one means updating every handler that names it.
    ''' </summary>
    Friend WithEvents CopyElementHTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents textlinkmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenLinkInNewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyURLToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveSelectedURLAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewsourceOfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emailinkmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MailtToemailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesktopClientToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contentmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenlinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewSourceOflinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MakeANoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ShowNotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewDownloadsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HindiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GermanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpanishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrduToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ChooseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenImageLinkInNewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveLinkAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyLinklocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imagemenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents linkmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveImageAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents datasyncmonitor As System.Windows.Forms.Timer
    Friend WithEvents CopyImageAddressToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents editmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteWithStyleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imagelinkmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenImageInNewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents forwardButton As System.Windows.Forms.PictureBox
    Friend WithEvents backButton As System.Windows.Forms.PictureBox
    Friend WithEvents privatemdoe As System.Windows.Forms.PictureBox
    Friend WithEvents zoomshow As System.Windows.Forms.Label
    Friend WithEvents downloadnotification As System.Windows.Forms.PictureBox
    Friend WithEvents syncing As System.Windows.Forms.PictureBox
    Friend WithEvents datasynccompletenotification As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents notifs As System.Windows.Forms.PictureBox
    Friend WithEvents bkm As System.Windows.Forms.PictureBox
    Friend WithEvents secure As System.Windows.Forms.PictureBox
    Friend WithEvents notificationbox As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutWeblinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataSyncToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertPaymentInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartBackupManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompressThisPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Enabled by LoadingFrameComplete after each finished main-frame load while
    ''' My.Settings.compressmode is nonzero.
    ''' </summary>
    Friend WithEvents compressoractivate As System.Windows.Forms.Timer
    ''' <summary>
    ''' Made visible by LoadingFrameComplete exactly when compressmode is nonzero, and reset on
    ''' every finished main-frame load.
    ''' </summary>
    Friend WithEvents compressionnotifier As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' to open corresponding key
    ''' </summary>
    ''' <remarks></remarks>
    Dim paskey As String = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY="
    ''' <summary>
    ''' Created in the constructor; LoadingFrameComplete uses it with paskey to decrypt stored
    ''' autofill passwords, so it must exist before the first page completes.
    ''' </summary>
    Private _crypto As Crypto
    Dim autofillurl As Uri
    Dim emailautofillvalue As String
    Dim pwdautofillvalue As String
    Dim emailtag As String
    Dim usrnme As String
    Dim pwdtag As String
    ''' <summary>
    ''' Last main-frame URL seen by LoadingFrameComplete, used so that a second completion of the
    ''' same address is not recorded twice in a row.
    ''' </summary>
    Dim previousurl As String
    Dim targetlinkurl As Uri
    ''' <summary>
    ''' Friend so the creating code can set it; when True, visits are kept out of history and out of
    ''' the visited-URL list, though autofill still runs.
    ''' </summary>
    Friend isprivate As Boolean
    ''' <summary>
    ''' Zoom percentage; the constructor starts it at 100.
    ''' </summary>
    Dim defzoom As Integer
    Dim selectedemailaddress As String
    ''' <summary>
    ''' Written together with imagey by storeimageposition.
    ''' </summary>
    Dim imagex As Integer
    Dim mediasourceurl As String
    Dim selectedurl As String
    Dim imagey As Integer

    ''' <summary>
    ''' Fixed at construction and exposed only through the read-only IsChild property.
    ''' </summary>
    Private _IsChild As Boolean

    ''' <summary>
    ''' Fixed at construction; besides being exposed through Isapp, it makes the address bar
    ''' read-only.
    ''' </summary>
    Private _isapp As Boolean

    'to get favicon dynamically from the internet.
    Private Const JS_FAVICON As String = "(function(){links = document.getElementsByTagName('link'); " & _
                   "wHref=window.location.protocol + '//' + window.location.hostname + '/favicon.ico'; " & _
                   "for(i=0; i<links.length; i++){s=links[i].rel; if(s.indexOf('icon') != -1){ wHref = " & _
                   "links[i].href }; }; return wHref; })();"

    ''' <summary>
    ''' Win32 import that locks the interactive session.
    ''' </summary>
    Private Declare Function LockWorkStation Lib "user32.dll" () As Long

    ''' <summary>
    ''' Parameterless form for the designer and plain windows, creating neither a child nor an app
    ''' window.
    ''' </summary>
    Public Sub New()
        Me.New(False, False)
    End Sub

    ''' <summary>
    ''' isChild: opened by a page (popup, private tab); isapp: an app window, its address bar read-only.
    ''' </summary>
    Public Sub New(ByVal isChild As Boolean, ByVal isapp As Boolean)
        InitializeComponent()
        _IsChild = isChild
        _isapp = isapp
        _crypto = New Crypto
        defzoom = 100
        ' Only typing is blocked; the drag-drop handler sets the text and navigates without
        ' checking this flag.
        urlTextBox.ReadOnly = isapp
        ' Points the binding source at the web control so that designer-made bindings follow its
        ' properties.
        IWebViewBindingSource.DataSource = WebControl1
        ' Seeds autocomplete with every saved URL; LoadingFrameComplete then appends each newly
        ' visited URL to both this source and the setting.
        urlTextBox.AutoCompleteCustomSource.AddRange(My.Settings.visitedurls.Cast(Of String).ToArray)
        urlTextBox.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    ReadOnly Property IsChild() As Boolean
        Get
            Return _IsChild
        End Get
    End Property

    ReadOnly Property Isapp() As Boolean
        Get
            Return _isapp
        End Get
    End Property

    Private Sub storeimageposition(x As Integer, y As Integer)
        imagex = x
        imagey = y
    End Sub

    ''' <summary>
    ''' Bookmarks are kept as "title²²address" in bkmcollection; the star follows the state.
    ''' </summary>
    Private Function findbkm() As String
        ' The first entry whose address part matches is returned, so a duplicate entry stays
        ' hidden until the earlier one is removed.
        For Each b As String In My.Settings.bkmcollection
            ' The address is the text after the last "²²", so a title that itself contains the
            ' separator still splits correctly; it is compared with the full current URL string,
            ' so a URL differing only by a fragment or trailing slash does not match.
            If b.Substring(b.LastIndexOf("²²") + 2) = WebControl1.Source.ToString Then Return b
        Next
        Return Nothing
    End Function

    Private Sub bkmunbkm()
        Dim b As String = findbkm()
        ' Toggle: a page with no entry is appended as title and address, while an existing entry
        ' is removed by its exact stored string.
        If b Is Nothing Then
            My.Settings.bkmcollection.Add(WebControl1.Title & "²²" & WebControl1.Source.ToString)
        Else
            My.Settings.bkmcollection.Remove(b)
        End If
        ' Saved at once, so the change persists even if the application later ends without saving
        ' settings.
        My.Settings.Save()
        ' The star is recomputed from the collection rather than from the branch taken, so it
        ' shows what is actually stored.
        bkm.Image = If(findbkm() Is Nothing, My.Resources.bkm_unactive, My.Resources.bkm_active)
    End Sub

    ''' <summary>
    ''' What the address bar goes to: an address as typed, a host, a bare word with the default
    ''' domain ending, else a search with the current engine.
    ''' </summary>
    Friend Shared Function addressof_input(ByVal text As String) As String
        text = text.Trim
        If text.Contains("://") OrElse text.StartsWith("data:") OrElse text.StartsWith("about:") OrElse text.StartsWith("mailto:") Then Return text
        If text <> "" AndAlso Not text.Contains(" ") Then
            If text.Contains(".") OrElse text.Contains(":") Then Return "http://" & text
            Return "http://" & text & My.Settings.defdomainend
        End If
        ' Text with spaces, or empty text, becomes a search: "red apples" yields
        ' currentsearchstring followed by "red%20apples", and empty input yields the search string
        ' alone.
        Return My.Settings.currentsearchstring & Uri.EscapeDataString(text)
    End Function

    Private Sub urlTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles urlTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Stops the Enter key from also reaching the TextBox as a key press once navigation
            ' has been handled here.
            e.SuppressKeyPress = True
            Try
                WebControl1.Source = New Uri(addressof_input(urlTextBox.Text))
            Catch ex As UriFormatException
                ' When the computed address does not parse as a URI, the raw text is searched
                ' instead, escaped the same way as in addressof_input.
                WebControl1.Source = New Uri(My.Settings.currentsearchstring & Uri.EscapeDataString(urlTextBox.Text))
            End Try
        End If
    End Sub

    Private Sub urlTextBox_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles urlTextBox.PreviewKeyDown
        ' Marking Enter as an input key makes it reach KeyDown instead of being taken by the
        ' form's own dialog-key processing.
        If e.KeyCode = Keys.Enter Then e.IsInputKey = True
    End Sub

    Private Sub urlTextBox_TextChanged(sender As Object, e As EventArgs) Handles urlTextBox.TextChanged
        ' Lets the full address be read on hover when it is longer than the box.
        ToolTip1.SetToolTip(urlTextBox, urlTextBox.Text)
    End Sub

    Private Sub urlTextBox_DragDrop(sender As Object, e As DragEventArgs) Handles urlTextBox.DragDrop, toolbarBackground.DragDrop
        ' Text dropped on the bar or on the toolbar background goes through the same address rules
        ' as typed input.
        Dim t As String = e.Data.GetData(DataFormats.Text)
        If t <> Nothing Then
            urlTextBox.Text = t
            WebControl1.Source = New Uri(addressof_input(t))
        End If
    End Sub

    Private Sub urlTextBox_DragEnter(sender As Object, e As DragEventArgs) Handles urlTextBox.DragEnter, toolbarBackground.DragEnter
        ' Only text drags are accepted, as a copy; other data keeps the default effect of None, so
        ' no drop follows.
        If e.Data.GetDataPresent(DataFormats.Text) Then e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub backButton_Click(sender As Object, e As EventArgs) Handles backButton.Click
        WebControl1.GoBack()
    End Sub

    Private Sub forwardButton_Click(sender As Object, e As EventArgs) Handles forwardButton.Click
        WebControl1.GoForward()
    End Sub

    Private Sub options_Click(sender As Object, e As EventArgs) Handles options.Click
        ' Opens the menu below the options button, aligned with its left edge.
        panelmenu.Show(options, New Point(0, options.Height))
    End Sub

    Private Sub bkm_Click(sender As Object, e As EventArgs) Handles bkm.Click
        bkmunbkm()
    End Sub

    Private Sub loadunload_Click(sender As Object, e As EventArgs) Handles loadunload.Click
        ' One button serves as stop while loading and as reload otherwise; the loading events swap
        ' its image and tooltip to match.
        If WebControl1.IsLoading Then
            WebControl1.Stop()
        Else
            reload()
        End If
    End Sub

    Private Sub loadunload_MouseEnter(sender As Object, e As EventArgs) Handles loadunload.MouseEnter
        loadunload.BackgroundImage = My.Resources.ButtonHoverBackground
    End Sub

    Private Sub loadunload_MouseLeave(sender As Object, e As EventArgs) Handles loadunload.MouseLeave
        loadunload.BackgroundImage = Nothing
    End Sub

    Private Sub WebControl1_LoadingFrame(sender As Object, e As LoadingFrameEventArgs) Handles WebControl1.LoadingFrame
        ' Only main-frame loads drive the toolbar, so loads inside iframes leave the spinner and
        ' the stop button alone.
        If e.IsMainFrame Then
            loading.Show()
            loadunload.Image = My.Resources.stop_loading
            ToolTip1.SetToolTip(loadunload, "Stop")
            ' The hover bubble shows the address being loaded until LoadingFrameComplete hides it.
            linkhovertext.Text = e.Url.ToString
            linkhover.Show()
        End If
    End Sub

    Private Sub WebControl1_AddressChanged(sender As Object, e As UrlEventArgs) Handles WebControl1.AddressChanged
        urlTextBox.Text = e.Url.ToString
        ' https with a certificate error shows the unsecure icon, https without one shows the
        ' secure icon, and any other scheme the normal icon; Uri reports schemes in lower case, so
        ' the exact comparison holds.
        secure.Image = If(e.Url.Scheme = "https", If(WebControl1.HasCertificateError, My.Resources.unsecure, My.Resources.page_secure), My.Resources.page_normal)
    End Sub

    Private Sub WebControl1_TitleChanged(sender As Object, e As TitleChangedEventArgs) Handles WebControl1.TitleChanged
        Me.Text = e.Title
    End Sub

    ''' <summary>
    ''' A finished page: toolbar state, the visit recorded (not in private tabs or source view),
    ''' autofill offered and filled, compression started.
    ''' </summary>
    Private Sub WebControl1_LoadingFrameComplete(sender As Object, e As FrameEventArgs) Handles WebControl1.LoadingFrameComplete
        ' Subframe completions are ignored, so the certificate prompt, history and autofill run
        ' once per page.
        If Not e.IsMainFrame Then Exit Sub
        loading.Hide()
        linkhover.Hide()
        loadunload.Image = My.Resources.reload
        ToolTip1.SetToolTip(loadunload, "Reload Page")
        ' Back and forward images are only refreshed here, after a load completes, from the
        ' control's current history state.
        backButton.Image = If(WebControl1.CanGoBack, My.Resources.BackActive, My.Resources.back_unactive)
        forwardButton.Image = If(WebControl1.CanGoForward, My.Resources.ForwardActive, My.Resources.forward_unactive)
        bkm.Image = If(findbkm() Is Nothing, My.Resources.bkm_unactive, My.Resources.bkm_active)
        ' Staying on the page requires the dialog to return Yes; any other answer navigates back
        ' and skips history, autofill and compression for this load.
        If WebControl1.HasCertificateError Then
            securityerror.siteurl.Text = WebControl1.Source.ToString
            If securityerror.ShowDialog() <> DialogResult.Yes Then
                WebControl1.GoBack()
                Exit Sub
            End If
        End If
        Dim url As String = WebControl1.Source.ToString
        ' Loading A and then A again records A once, while A, B, A records three visits;
        ' view-source pages and non-http addresses are never recorded.
        If url.StartsWith("http") AndAlso Not isprivate AndAlso Not WebControl1.IsSourceView AndAlso url <> previousurl Then
            ' History entries use the same "²²" separator as bookmarks: title, URL, then local
            ' time and date text joined by " on ".
            Dim visit As String = WebControl1.Title & "²²" & url & "²²" & My.Computer.Clock.LocalTime.ToShortTimeString & " on " & My.Computer.Clock.LocalTime.ToShortDateString
            stp.addhistory(visit)
            ' visitedurls keeps each URL only once, and the autocomplete source is extended
            ' alongside it.
            If Not My.Settings.visitedurls.Contains(url) Then
                My.Settings.visitedurls.Add(url)
                urlTextBox.AutoCompleteCustomSource.Add(url)
            End If
            My.Settings.Save()
        End If
        ' Updated even when the visit was not recorded, so the duplicate check always compares
        ' with the page shown last.
        previousurl = url
        ' Autofill needs the setting, JavaScript and an http page; unlike history, it is not
        ' skipped in private windows.
        If My.Settings.afenabled AndAlso WebControl1.IsJavascriptEnabled AndAlso url.StartsWith("http") Then
            ' Installs the submit hook first, so credentials typed on this page are reported in a
            ' marked alert whatever the stored rows contain.
            WebControl1.ExecuteJavascript(JS_AUTOFILL)
            ' Columns are read by position: host, value for the user field, encrypted password,
            ' user field id, password field id. Every matching row is applied in order, so a later
            ' row for the same host overwrites an earlier one.
            For Each row As DataRow In My.Settings.af.Rows
                If row(0).ToString = WebControl1.Source.Host Then
                    ' The stored text is base64; it is decrypted with the key that gkey returns
                    ' for paskey.
                    Dim p As String = _crypto.DecryptStringFromBase64String(row(2).ToString, "YRCG", _crypto.gkey(paskey))
                    ' Backslashes are doubled before quotes are escaped, so values survive inside
                    ' single-quoted script strings: a\'b becomes a\\\'b.
                    WebControl1.ExecuteJavascript("document.getElementById('" & row(3).ToString & "').value='" & Replace(Replace(row(1).ToString, "\", "\\"), "'", "\'") & "';document.getElementById('" & row(4).ToString & "').value='" & Replace(Replace(p, "\", "\\"), "'", "\'") & "';")
                End If
            Next
        End If
        compressionnotifier.Visible = My.Settings.compressmode <> 0
        ' A nonzero mode starts the compression timer again after every finished page.
        If My.Settings.compressmode <> 0 Then compressoractivate.Enabled = True
    End Sub

    ''' <summary>
    ''' A target=_blank link opens in a new tab; a script popup opens in a popup window unless
    ''' the popup blocker is on.
    ''' </summary>
    Private Sub WebControl1_ShowCreatedWebView(sender As Object, e As ShowCreatedWebViewEventArgs) Handles WebControl1.ShowCreatedWebView
        ' Popups whose window features are not only user-specified are treated as script popups;
        ' every other new view goes to stp.start with its target URL.
        If e.IsPopup AndAlso Not e.IsUserSpecsOnly Then
            If My.Settings.popupblocker Then
                ' The notice stays over the web control for 4000 ms.
                NotificationManager.Show(WebControl1, "A popup was blocked: " & e.TargetURL.ToString, Color.DarkOrange, 4000)
            Else
                Dim pw As New popup(True)
                pw.WebSessionProvider1 = MainWebSessionProvider
                pw.WebControl1.Source = e.TargetURL
                pw.Show()
            End If
        Else
            stp.start(e.TargetURL.ToString)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the close button, the link and the notificationout tick; stopping the
    ''' timer keeps it from firing again after the box is closed.
    ''' </summary>
    Private Sub closenotificationbox_Click(sender As Object, e As EventArgs) Handles closenotificationbox.Click, LinkLabel1.Click, notificationout.Tick
        notificationout.Stop()
        notificationbox.Hide()
    End Sub

    Private Sub closenotificationbox_MouseEnter(sender As Object, e As EventArgs) Handles closenotificationbox.MouseEnter
        closenotificationbox.Image = My.Resources.ChromeCloseHover
    End Sub

    Private Sub closenotificationbox_MouseLeave(sender As Object, e As EventArgs) Handles closenotificationbox.MouseLeave
        closenotificationbox.Image = My.Resources.ChromeClose
    End Sub

    ''' <summary>
    ''' The link-hover bubble steps aside to the other corner when the mouse reaches it.
    ''' </summary>
    Private Sub linkhover_MouseEnter(sender As Object, e As EventArgs) Handles linkhover.MouseEnter, linkhovertext.MouseEnter, linkhovertext.Click
        ' Jumps between the two corners: at Left 0 it moves to ClientSize.Width minus its own
        ' width, for example 800 - 300 = 500, and any other Left sends it back to 0.
        linkhover.Left = If(linkhover.Left = 0, ClientSize.Width - linkhover.Width, 0)
    End Sub

    ''' <summary>
    ''' Reports a login form's fields and values through an alert when the form is submitted: the
    ''' first password field and the text or e-mail field last before it.
    ''' </summary>
    Private Const JS_AUTOFILL As String = "(function(){var f=document.getElementsByTagName('input'),e=null,p=null,l=null;" & _
        "for(var i=0;i<f.length;i++){var t=(f[i].type||'').toLowerCase();if(t=='password'&&!p){p=f[i];e=l;}else if(t=='email'||t=='text')l=f[i];}" & _
        "if(e&&p)document.onsubmit=function(){alert('YRCG-AUTOFILL-NFO-STARTID-INFOAHEAD('+e.id+'²²'+p.id+')['+e.value+'²²'+p.value+']');};})();"

End Class
