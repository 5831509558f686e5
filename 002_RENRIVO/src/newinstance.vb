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
    ''' The Windows Forms designer writes these WithEvents fields, and editing the form in the
    ''' designer regenerates them, so hand changes to these declarations can be lost. Because they
    ''' are WithEvents, a Handles clause follows the field: assigning a new control moves its
    ''' handlers to that control, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents CopyElementHTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents textlinkmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenLinkInnewinstanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    ''' <summary>
    ''' ShowDialog on this dialog needs an STA thread. The Windows Forms UI thread is one, so
    ''' calling it from a worker thread fails.
    ''' </summary>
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
    Friend WithEvents OpenImageLinkInnewinstanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop. Handlers may
    ''' touch controls directly, but a slow handler freezes the window, and the next Tick waits
    ''' until the handler returns. No Tick fires while Enabled is False.
    ''' </summary>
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
    Friend WithEvents OpenImageInnewinstanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' One ToolTip serves every control that is given text through SetToolTip, so one instance is
    ''' enough for the whole toolbar.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents forwardButton As System.Windows.Forms.PictureBox
    Friend WithEvents backButton As System.Windows.Forms.PictureBox
    Friend WithEvents privatemdoe As System.Windows.Forms.PictureBox
    Friend WithEvents zoomshow As System.Windows.Forms.Label
    Friend WithEvents downloadnotification As System.Windows.Forms.PictureBox
    Friend WithEvents syncing As System.Windows.Forms.PictureBox
    Friend WithEvents datasynccompletenotification As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The same UI-thread rules as datasyncmonitor apply, so Tick handlers never overlap with other
    ''' handlers on this form.
    ''' </summary>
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
    ''' This is a UI-thread timer like datasyncmonitor. Work done in its Tick blocks input until the
    ''' handler returns.
    ''' </summary>
    Friend WithEvents compressoractivate As System.Windows.Forms.Timer
    Friend WithEvents compressionnotifier As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' to open corresponding key
    ''' </summary>
    ''' <remarks></remarks>
    Dim paskey As String
    ''' <summary>
    ''' This stays Nothing until assigned, because the declaration creates no instance.
    ''' </summary>
    Private _crypto As Crypto
    ''' <summary>
    ''' Uri and String fields here start as Nothing. Calling a member on one before it is assigned
    ''' throws NullReferenceException, while a VB comparison with "" treats Nothing as equal.
    ''' </summary>
    Dim autofillurl As Uri
    Dim emailautofillvalue As String
    Dim pwdautofillvalue As String
    ''' <summary>
    ''' These start as Nothing and nothing in their declarations sets them.
    ''' </summary>
    Dim eml As String
    Dim usrnme As String
    Dim pwd As String
    ''' <summary>
    ''' This starts as Nothing, so code comparing it with the current address on the first pass sees
    ''' no earlier value.
    ''' </summary>
    Dim previousurl As String
    Dim targetlinkprocessor As Uri
    ''' <summary>
    ''' Friend lets other code in the same assembly set this before the form is shown. It starts as
    ''' False.
    ''' </summary>
    Friend isprivate As Boolean
    ''' <summary>
    ''' An Integer field starts at 0 until code assigns it.
    ''' </summary>
    Dim defzoom As Integer
    Dim selectedemailaddress As String
    ''' <summary>
    ''' imagex and imagey both start at 0, so a read before they are assigned yields 0 rather than
    ''' an error.
    ''' </summary>
    Dim imagex As Integer
    Dim mediasourceurl As String
    Dim selectedurlcoontext As String
    Dim imagey As Integer

    ''' <summary>
    ''' This flag starts as False, and the declaration alone never sets it.
    ''' </summary>
    Private _IsChild As Boolean

    ''' <summary>
    ''' This starts as False, like _IsChild.
    ''' </summary>
    Private _isapp As Boolean

    'to get favicon dynamically from the internet.
    Private Const JS_FAVICON As String = "(function(){links = document.getElementsByTagName('link'); " & _
                   "wHref=window.location.protocol + '//' + window.location.hostname + '/favicon.ico'; " & _
                   "for(i=0; i<links.length; i++){s=links[i].rel; if(s.indexOf('icon') != -1){ wHref = " & _
                   "links[i].href }; }; return wHref; })();"

    ''' <summary>
    ''' The Win32 LockWorkStation call locks the interactive desktop, as Windows+L does. It returns
    ''' at once, and a nonzero result only means the lock was started, not that the screen is
    ''' already locked. It fails when the process is not on the interactive desktop.
    ''' </summary>
    Private Declare Function LockWorkStation Lib "user32.dll" () As Long

End Class
