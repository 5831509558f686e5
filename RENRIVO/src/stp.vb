Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports System.Net
Imports System.IO
Imports System.Windows.Forms
Imports Stratman.Windows.Forms.TitleBarTabs
Imports System.Xml
Imports System.Xml.Linq
Public Class stp
    Dim webstringer As WebClient = New WebClient
    Dim downloadedversion As String = 0
    Dim updatelink As String = Nothing
    Dim downdesc As String = Nothing
    Dim updateavailable As Boolean = False
    Friend issyncing As Boolean = False
    Friend syncstatus As Boolean = False
    Friend Sub showtabs()
        mainform.Show()
    End Sub
    Friend Sub startprivate()
        Dim np As New newinstance(True, False)
        np.isprivate = True
        np.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
        Dim newtab As New TitleBarTab(mainform)
        newtab.Content = np
        newtab.Icon = np.Icon
        mainform.Tabs.Add(newtab)
        mainform.ResizeTabContents(newtab)
        mainform.SelectedTab = newtab
    End Sub
    Friend Sub adddownload(uri As String)
        Try
            Dim req As HttpWebRequest = HttpWebRequest.Create(uri)
            req.AllowAutoRedirect = False
            Dim resp As HttpWebResponse = req.GetResponse
            Dim newUri As String = Nothing
            Select Case resp.StatusCode
                Case HttpStatusCode.MultipleChoices, _
                       HttpStatusCode.MovedPermanently, _
                       HttpStatusCode.Found, _
                       HttpStatusCode.SeeOther
                    newUri = resp.Headers(HttpResponseHeader.Location)
            End Select
            resp.Close()
            If Not newUri Is Nothing Then
                Dim mydl As New newdownload
                mydl.iswebdownload = False
                mydl.filename.Text = Nothing
                mydl.status.Text = "Initiating download request and checking token validity..."
                mydl.currenturi = New Uri(newUri)
                mydl.filepath = Nothing
                downloadmanager.Panel2.Controls.Add(mydl)
                downloadmanager.Show()
            Else
                Dim mydl As New newdownload
                mydl.iswebdownload = False
                mydl.filename.Text = Nothing
                mydl.status.Text = "Initiating download request and checking token validity..."
                mydl.currenturi = New Uri(uri)
                mydl.filepath = Nothing
                downloadmanager.Panel2.Controls.Add(mydl)
                downloadmanager.Show()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub
    Private Sub stp_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim tabcount As Integer = 0
        Dim webview As Awesomium.Core.IWebView
        For Each webview In WebCore.Views
            tabcount += 1
        Next
        If e.CloseReason = CloseReason.TaskManagerClosing Or e.CloseReason = CloseReason.WindowsShutDown Then
            My.Settings.sessionrestorestatus = True
            My.Settings.sessionrestoreurl = WebCore.Views(tabcount - 1).Source.ToString
            My.Settings.Save()
        ElseIf e.CloseReason = CloseReason.UserClosing Then
            My.Settings.sessionrestoreurl = ""
            My.Settings.sessionrestorestatus = False
            My.Settings.Save()
        End If
    End Sub
    Private Sub stp_Load(sender As Object, e As EventArgs) Handles Me.Load


        AddHandler WebCore.Download, AddressOf DownloadMethod
        AddHandler WebCore.DownloadBegin, AddressOf DownloadbeginMethod
        BackgroundWorker1.RunWorkerAsync()
        If My.Settings.visitedurls.Count < 300 Then
            Try
                For i = 0 To My.Settings.visitedurls.Count - 300
                    My.Settings.visitedurls.RemoveAt(0)
                    My.Settings.Save()
                Next
            Catch ex As Exception
            End Try
        End If
        createautofilltable()
    End Sub
    Private Sub createautofilltable()
        If My.Settings.af Is Nothing Then
            My.Settings.af = New DataTable
            My.Settings.af.TableName = "Autofill"
            My.Settings.af.Columns.Add("URL", GetType(String))
            My.Settings.af.Columns.Add("Email", GetType(String))
            My.Settings.af.Columns.Add("Password", GetType(String))
            My.Settings.af.Columns.Add("emailtag", GetType(String))
            My.Settings.af.Columns.Add("pwdtag", GetType(String))
            My.Settings.Save()
        End If
    End Sub
    Friend Sub start(url As String, source As Integer)
        If My.Settings.tabbing = True Then
            Dim ni As New newinstance
            Dim addprotocol As Integer
            If url.StartsWith("http://") = False AndAlso url.StartsWith("https://") = False AndAlso url.StartsWith("ftp://") = False AndAlso url.StartsWith("ftps://") = False AndAlso url.StartsWith("file://") = False AndAlso url.StartsWith("telnet://") = False AndAlso url.StartsWith("update::weblink") = False Then
                addprotocol = 1
            Else
                addprotocol = 0
            End If
            If addprotocol = 1 Then
                url = "http://" & url
            End If
            If source = 1 Then
                ni.WebControl1.IsSourceView = True
                ni.urlTextBox.ReadOnly = True
            Else
                ni.WebControl1.IsSourceView = False
            End If
            ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
            ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
            ni.WebControl1.Source = New Uri(url)
            Dim newtab As New TitleBarTab(mainform)
            newtab.Content = ni
            mainform.Tabs.Add(newtab)
            mainform.ResizeTabContents(newtab)
            mainform.SelectedTab = newtab
            If Application.OpenForms.OfType(Of Form)().Contains(mainform) = False Then
                mainform.Show()
            End If
        Else
            Dim ni As New newinstance
            Dim addprotocol As Integer
            If url.StartsWith("http://") = False AndAlso url.StartsWith("https://") = False AndAlso url.StartsWith("ftp://") = False AndAlso url.StartsWith("ftps://") = False AndAlso url.StartsWith("file://") = False AndAlso url.StartsWith("telnet://") = False AndAlso url.StartsWith("update::weblink") = False Then
                addprotocol = 1
            Else
                addprotocol = 0
            End If
            If addprotocol = 1 Then
                url = "http://" & url
            End If
            If source = 1 Then
                ni.WebControl1.IsSourceView = True
                ni.urlTextBox.ReadOnly = True

            Else
                ni.WebControl1.IsSourceView = False
            End If
            ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
            ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
            ni.WebControl1.Source = New Uri(url)
            ni.Show()
        End If
    End Sub
    Friend Sub start(url As String, notif As String)
        If My.Settings.tabbing = True Then
            Dim ni As New newinstance
            Dim addprotocol As Integer
            If url.StartsWith("http://") = False AndAlso url.StartsWith("https://") = False AndAlso url.StartsWith("ftp://") = False AndAlso url.StartsWith("ftps://") = False AndAlso url.StartsWith("file://") = False AndAlso url.StartsWith("telnet://") = False AndAlso url.StartsWith("update::weblink") = False Then
                addprotocol = 1
            Else
                addprotocol = 0
            End If
            If addprotocol = 1 Then
                url = "http://" & url
            End If
            ni.WebControl1.Source = New Uri(url)
            ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
            ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
            Dim newtab As New TitleBarTab(mainform)
            newtab.Content = ni
            newtab.Icon = ni.Icon


            mainform.Tabs.Add(newtab)
            mainform.ResizeTabContents(newtab)
            mainform.SelectedTab = newtab
            NotificationManager.Show(ni.WebControl1, notif, Color.Blue, 5000)
            If Application.OpenForms.OfType(Of Form)().Contains(mainform) = False Then
                mainform.Show()
            End If
        Else
            Dim ni As New newinstance
            Dim addprotocol As Integer
            If url.StartsWith("http://") = False AndAlso url.StartsWith("https://") = False AndAlso url.StartsWith("ftp://") = False AndAlso url.StartsWith("ftps://") = False AndAlso url.StartsWith("file://") = False AndAlso url.StartsWith("telnet://") = False AndAlso url.StartsWith("update::weblink") = False Then
                addprotocol = 1
            Else
                addprotocol = 0
            End If
            If addprotocol = 1 Then
                url = "http://" & url
            End If
            ni.WebControl1.Source = New Uri(url)
            ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
            ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
            ni.Show()
        End If
    End Sub
    Friend Sub start(url As String)
        Try
            If My.Settings.tabbing = True Then
                Dim ni As New newinstance
                If url.Contains("\") Then
                    url = "file://" & url
                Else
                    Dim addprotocol As Integer
                    If url.StartsWith("http://") = False AndAlso url.StartsWith("https://") = False AndAlso url.StartsWith("ftp://") = False AndAlso url.StartsWith("ftps://") = False AndAlso url.StartsWith("file://") = False AndAlso url.StartsWith("telnet://") = False AndAlso url.StartsWith("update::weblink") = False Then
                        addprotocol = 1
                    Else
                        addprotocol = 0
                    End If
                    If addprotocol = 1 Then
                        url = "http://" & url
                    End If
                End If

                ni.WebControl1.Source = New Uri(url)
                ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
                ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
                Dim newtab As New TitleBarTab(mainform)
                newtab.Content = ni
                newtab.Icon = ni.Icon
                mainform.Tabs.Add(newtab)
                mainform.ResizeTabContents(newtab)
                mainform.SelectedTab = newtab
                If Application.OpenForms.OfType(Of Form)().Contains(mainform) = False Then
                    mainform.Show()
                End If
            Else
                Dim ni As New newinstance
                Dim addprotocol As Integer
                If url.StartsWith("http://") = False AndAlso url.StartsWith("https://") = False AndAlso url.StartsWith("ftp://") = False AndAlso url.StartsWith("ftps://") = False AndAlso url.StartsWith("file://") = False AndAlso url.StartsWith("telnet://") = False AndAlso url.StartsWith("update::weblink") = False Then
                    addprotocol = 1
                Else
                    addprotocol = 0
                End If
                If addprotocol = 1 Then
                    url = "http://" & url
                End If
                ni.WebControl1.Source = New Uri(url)
                ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
                ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
                ni.Show()
            End If
        Catch ex As Exception
            My.Settings.logs.Add("Weblink New Instance²²" & ex.Message)
        End Try

    End Sub
    Friend Sub start(url As String, isapp As Boolean)
        If isapp = False Then
            If My.Settings.tabbing = True Then
                Dim ni As New newinstance(False, isapp)
                Dim addprotocol As Integer
                If url.StartsWith("http://") = False AndAlso url.StartsWith("https://") = False AndAlso url.StartsWith("ftp://") = False AndAlso url.StartsWith("ftps://") = False AndAlso url.StartsWith("file://") = False AndAlso url.StartsWith("telnet://") = False AndAlso url.StartsWith("update::weblink") = False Then
                    addprotocol = 1
                Else
                    addprotocol = 0
                End If
                If addprotocol = 1 Then
                    url = "http://" & url
                End If
                ni.WebControl1.Source = New Uri(url)
                ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
                ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
                Dim newtab As New TitleBarTab(mainform)
                newtab.Content = ni
                newtab.Icon = ni.Icon
                mainform.Tabs.Add(newtab)
                mainform.ResizeTabContents(newtab)
                mainform.SelectedTab = newtab

                mainform.Show()

            Else
                Dim ni As New newinstance(False, isapp)
                Dim addprotocol As Integer
                If url.StartsWith("http://") = False AndAlso url.StartsWith("https://") = False AndAlso url.StartsWith("ftp://") = False AndAlso url.StartsWith("ftps://") = False AndAlso url.StartsWith("file://") = False AndAlso url.StartsWith("telnet://") = False AndAlso url.StartsWith("update::weblink") = False Then
                    addprotocol = 1
                Else
                    addprotocol = 0
                End If
                If addprotocol = 1 Then
                    url = "http://" & url
                End If
                ni.WebControl1.Source = New Uri(url)
                ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
                ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
                ni.Show()
            End If
        Else
            Dim ni As New newinstance(False, isapp)
            Dim addprotocol As Integer
            If url.StartsWith("http://") = False AndAlso url.StartsWith("https://") = False AndAlso url.StartsWith("ftp://") = False AndAlso url.StartsWith("ftps://") = False AndAlso url.StartsWith("file://") = False AndAlso url.StartsWith("telnet://") = False AndAlso url.StartsWith("update::weblink") = False Then
                addprotocol = 1
            Else
                addprotocol = 0
            End If
            If addprotocol = 1 Then
                url = "http://" & url
            End If
            ni.WebControl1.Source = New Uri(url)
            ni.WindowState = FormWindowState.Maximized
            ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
            ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
            ni.Show()
        End If
    End Sub
    Friend Sub editableapp(url As String)
        Dim ni As New newinstance(False, True)
        Dim addprotocol As Integer
        If url.StartsWith("http://") = False AndAlso url.StartsWith("https://") = False AndAlso url.StartsWith("ftp://") = False AndAlso url.StartsWith("ftps://") = False AndAlso url.StartsWith("file://") = False AndAlso url.StartsWith("telnet://") = False AndAlso url.StartsWith("update::weblink") = False Then
            addprotocol = 1
        Else
            addprotocol = 0
        End If
        If addprotocol = 1 Then
            url = "http://" & url
        End If
        ni.WebControl1.Source = New Uri(url)
        ni.WindowState = FormWindowState.Maximized
        ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
        ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
        ni.urlTextBox.ReadOnly = False
        ni.Show()
    End Sub
    Friend Sub start()
        If My.Settings.tabbing = True Then
            Dim ni As New newinstance
            ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
            ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
            Dim newtab As New TitleBarTab(mainform)
            newtab.Content = ni
            mainform.Tabs.Add(newtab)
            mainform.ResizeTabContents(newtab)
            mainform.SelectedTab = newtab
            mainform.Show()
        Else
            Dim ni As New newinstance
            ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
            ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
            ni.Show()
        End If
    End Sub
    Private Sub generatedownloadsfile()
        Try
            Dim config As New XmlWriterSettings()
            config.Indent = True
            Dim writer As XmlWriter = XmlWriter.Create(WebSessionProvider1.DataPath & "\appdata.YDOWN", config)
            With writer
                .WriteStartDocument()
                .WriteComment("DORRODEX Weblink Software Engine Rapid 9")
                .WriteStartElement("User_Download_Backup")
                If My.Settings.downloadcollection.Count > 0 Then
                    Dim index As System.Collections.Specialized.StringEnumerator
                    index = My.Settings.downloadcollection.GetEnumerator
                    While index.MoveNext
                        Dim item As String = index.Current
                        .WriteStartElement("URL")
                        .WriteString(item)
                        .WriteEndElement()
                    End While
                Else
                    .WriteEndDocument()
                    .Close()
                    Exit Sub
                End If

                .WriteEndDocument()
                .Close()
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>Keeps history entries in the settings, the list that sync sends, and appends them to the catalog the history page shows (read and written once).</summary>
    Friend Sub addhistory(ParamArray entries As String())
        My.Settings.historycollection.AddRange(entries)
        Dim userdata As XDocument = XDocument.Load(WebSessionProvider1.DataPath & "\appdata.YHIST")
        userdata.Element("User_History_Backup").Add(entries.Select(Function(entry) New XElement("URL", entry)))
        userdata.Save(WebSessionProvider1.DataPath & "\appdata.YHIST")
    End Sub
    Private Sub generatehistoryfile()
        Try
            Dim config As New XmlWriterSettings()
            config.Indent = True
            Dim writer As XmlWriter = XmlWriter.Create(WebSessionProvider1.DataPath & "\appdata.YHIST", config)
            With writer
                .WriteStartDocument()
                .WriteComment("DORRODEX Weblink Software Engine Rapid 9")
                .WriteStartElement("User_History_Backup")
                If My.Settings.historycollection.Count > 0 Then
                    Dim index As System.Collections.Specialized.StringEnumerator
                    index = My.Settings.historycollection.GetEnumerator
                    While index.MoveNext
                        Dim item As String = index.Current
                        .WriteStartElement("URL")
                        .WriteString(item)
                        .WriteEndElement()
                    End While
                    My.Settings.historycollection.Clear()
                Else
                    .WriteEndDocument()
                    .Close()
                    Exit Sub
                End If

                .WriteEndDocument()
                .Close()
            End With
        Catch ex As Exception


        End Try
    End Sub
    Friend Sub writedownload(url As String)
        Try
            Dim userdata As XDocument = XDocument.Load(WebSessionProvider1.DataPath & "\appdata.YDOWN")
            userdata.Element("User_Download_Backup").Add(New XElement("URL", url))
            userdata.Save(WebSessionProvider1.DataPath & "\appdata.YDOWN")
        Catch ex As Exception
            Try
                Dim config As New XmlWriterSettings()
                config.Indent = True
                Dim writer As XmlWriter = XmlWriter.Create(WebSessionProvider1.DataPath & "\appdata.YDOWN", config)
                With writer
                    .WriteStartDocument()
                    .WriteComment("DORRODEX Weblink Software Engine Rapid 9")
                    .WriteStartElement("User_Download_Backup")
                    If My.Settings.downloadcollection.Count > 0 Then
                        Dim index As System.Collections.Specialized.StringEnumerator
                        index = My.Settings.downloadcollection.GetEnumerator
                        While index.MoveNext
                            Dim item As String = index.Current
                            .WriteStartElement("URL")
                            .WriteString(item)
                            .WriteEndElement()
                        End While
                    Else
                        .WriteEndDocument()
                        .Close()
                        Exit Sub
                    End If

                    .WriteEndDocument()
                    .Close()
                End With
            Catch ex2 As Exception
                MsgBox("There seems to be a file system error, cannot write user data!" & vbNewLine & "Information: " & ex2.Message, MsgBoxStyle.Critical, Nothing)
            End Try
        End Try
    End Sub
    Private Sub DownloadMethod(sender As Object, e As Awesomium.Core.DownloadEventArgs)

    End Sub
    Private Sub DownloadbeginMethod(sender As Object, e As Awesomium.Core.DownloadBeginEventArgs)
        Dim mydl As New newdownload
        mydl.dwnitm = e.Info
        mydl.filename.Text = e.Info.FileName
        mydl.status.Text = "Initiating download request and checking token validity..."
        mydl.filepath = e.Info.SavePath
        downloadmanager.Panel2.Controls.Add(mydl)
        downloadmanager.Show()
        writedownload(e.Info.FileName & "²²" & e.Info.Url.ToString & "²²" & My.Computer.Clock.LocalTime.ToShortTimeString & " on " & My.Computer.Clock.LocalTime.ToShortDateString)
        My.Settings.Save()

    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        If WebCore.IsInitialized = False Then
            Dim proxyconf As String = "auto"
            If My.Settings.proxyconfig = 0 Then
                proxyconf = "none"
            ElseIf My.Settings.proxyconfig = 1 Then
                proxyconf = "auto"
            ElseIf My.Settings.proxyconfig = 2 Then
                proxyconf = My.Settings.proxyurl
            End If
            WebSessionProvider1.Preferences = New WebPreferences With {.SmoothScrolling = My.Settings.smoothscroll, .ProxyConfig = proxyconf, .CanScriptsAccessClipboard = My.Settings.clipboardaccess, .WebGL = My.Settings.webgl, .Javascript = My.Settings.javascript, .WebAudio = My.Settings.html5audio, .Databases = My.Settings.websitedatabases, .AppCache = My.Settings.html5appcache, .CustomCSS = My.Settings.scss, .UniversalAccessFromFileURL = False, .LoadImagesAutomatically = My.Settings.loadimages, .Plugins = My.Settings.plugins, .WebSecurity = True, .EnableGPUAcceleration = My.Settings.hardwareacceleration}

            Dim WebConfig1cfg As New WebConfig
            WebConfig1cfg.LogLevel = Awesomium.Core.LogLevel.None
            WebSessionProvider1.DataPath = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "Browserdata\"
            If My.Settings.newua = "Mozilla/5.0 (Windows NT #) AppleWebKit/537.15 (KHTML, like Gecko) Chrome/18.0 RenriVo/$ Safari/537.15" Then
                Dim resultstring As String = Nothing
                If Environment.Is64BitOperatingSystem = True Then
                    resultstring = My.Settings.newua.Replace("#", My.Computer.Info.OSVersion & ";WOW64")
                Else
                    resultstring = My.Settings.newua.Replace("#", My.Computer.Info.OSVersion)
                End If
                resultstring = resultstring.Replace("$", Application.ProductVersion)
                WebConfig1cfg.UserAgent = resultstring
            Else
                If My.Settings.newua = "" Then
                    Dim defstring As String = Nothing
                    If Environment.Is64BitOperatingSystem = True Then
                        defstring = My.Settings.newua.Replace("#", My.Computer.Info.OSVersion & ";WOW64")
                    Else
                        defstring = My.Settings.newua.Replace("#", My.Computer.Info.OSVersion)
                    End If
                    defstring = defstring.Replace("$", Application.ProductVersion)
                    WebConfig1cfg.UserAgent = defstring
                Else
                    WebConfig1cfg.UserAgent = My.Settings.newua
                End If
            End If
            WebConfig1cfg.HomeURL = New Uri(My.Settings.homepage)
            WebCore.Initialize(WebConfig1cfg)
        End If
        If My.Computer.FileSystem.FileExists(WebSessionProvider1.DataPath & "\appdata.YHIST") = False Then
            generatehistoryfile()
        End If
        If My.Computer.FileSystem.FileExists(WebSessionProvider1.DataPath & "\appdata.YDOWN") = False Then
            generatedownloadsfile()
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Application.Exit()
    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
    End Sub
    Private currentversion As String = Application.ProductVersion
    Private Sub check()
        If downloadedversion.Length > 7 Then
        Else
            If downloadedversion > currentversion Then
                updatenotif.TextBox1.Text = vbNewLine & downdesc
                updatenotif.link = updatelink
                If updatenotif.ShowDialog = Windows.Forms.DialogResult.OK Then
                    start(updatelink)
                End If
            End If
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            downloadedversion = webstringer.DownloadString(My.Settings.updateserver & "updateversion.txt")
            updatelink = webstringer.DownloadString(My.Settings.updateserver & "updateurl.txt")
            downdesc = webstringer.DownloadString(My.Settings.updateserver & "updateinfo.txt")
        Catch ex As Exception
            downloadedversion = ""
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        check()
    End Sub

    Friend Sub createapp()
        mainform.Show()
    End Sub

    Friend Function addtab(url As String) As TitleBarTab
        Dim ni As New newinstance
        ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
        ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
        ni.WebControl1.Source = New Uri(url)
        Dim newtab As New TitleBarTab(mainform)
        newtab.Content = ni
        Return newtab
    End Function
    Friend Function addtab() As TitleBarTab
        Dim ni As New newinstance
        ni.MainWebSessionProvider.DataPath = WebSessionProvider1.DataPath
        ni.MainWebSessionProvider.Preferences = WebSessionProvider1.Preferences
        Dim newtab As New TitleBarTab(mainform)
        newtab.Content = ni
        Return newtab
    End Function
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        mainform.Show()
    End Sub
    Private Sub killawesomium_process()
        Dim aw() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName("awesomium_process")
        If aw.Count = 0 Then

        Else
            For i = 0 To aw.Count - 1
                aw(i).Close()
            Next
        End If
    End Sub
    Public Function IswindowFormOpen(ByVal frm As Form) As Boolean
        If Application.OpenForms.OfType(Of Form)().Contains(frm) = True Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub Timer1_Tick(sender As Object, e As EventArgs)

    End Sub
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try
            downloadedversion = webstringer.DownloadString(My.Settings.updateserver & "updateversion.txt")
            updatelink = webstringer.DownloadString(My.Settings.updateserver & "updateurl.txt")
            downdesc = webstringer.DownloadString(My.Settings.updateserver & "updateinfo.txt")
        Catch ex As Exception
            downloadedversion = "N/A"
        End Try
    End Sub
    Private Sub checkupdate()
        If downloadedversion.Length > 7 Then
        Else
            If downloadedversion = "N/A" Then
                about.PictureBox2.Image = My.Resources.Resources.Warning_icon
                about.Label4.Text = "Unable to connect to update server!"
            Else
                If downloadedversion > currentversion Then
                    updatenotif.TextBox1.Text = vbNewLine & downdesc
                    about.updatelink = updatelink
                    about.update = True
                    about.Label4.Cursor = Cursors.Hand
                    about.PictureBox2.Image = My.Resources.Resources.Information_icon
                    about.Label4.Text = "An update to this version is available, click to launch!"
                Else
                    about.PictureBox2.Image = My.Resources.Resources.Success_icon
                    about.Label4.Text = "Your browser is upto date!"
                End If
            End If

        End If
    End Sub
    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        checkupdate()
    End Sub


End Class
