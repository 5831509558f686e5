' Backs the browser's settings window. On load it copies stored My.Settings values into radio
' buttons, text boxes and combo boxes, and after that each control's handler writes the user's
' change back to My.Settings, most of them saving at once. Setting Checked or SelectedIndex during
' load raises those same handlers, so loading also saves the stored values again. Changes that
' need a restart (user agent, proxy, clearing cache and cookies) save first, then start reweb.exe
' from the startup folder with an argument and end the process with End. Homepage input is checked
' by isvalidurl, and the cache label comes from GetFolderSize through BytesToMegabytes.
Imports System.IO

Partial Public Class settings
    Inherits System.Windows.Forms.Form

    Private Sub settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each stored Boolean checks one button of a pair, which unchecks the other. That raises
        ' the CheckedChanged handlers below, so most of these assignments also call
        ' My.Settings.Save with the value just read.
        If My.Settings.youtubedownloadee = True Then
            RadioButton8.Checked = True
        Else
            RadioButton7.Checked = True
        End If
        ' Val reads the leading number of the version string and stops at the second dot. For
        ' example, "5.1.2600" gives 5.1, which is below 6, so Panel8 is disabled.
        If Val(My.Computer.Info.OSVersion) < 6 Then
            Panel8.Enabled = False
        End If
        ' The combo box is filled only here, so engines added by Button3 show up the next time the
        ' form loads.
        For Each srce As String In My.Settings.searchprovidordb
            searchengine.Items.Add(srce)
        Next
        searchengine.SelectedItem = My.Settings.currentsearchengine
        homepage.Text = My.Settings.homepage
        If My.Settings.popupblocker = True Then
            RadioButton12.Checked = True
        Else
            RadioButton11.Checked = True
        End If
        If My.Settings.tabbing = True Then
            RadioButton1.Checked = True
        Else
            RadioButton2.Checked = True
        End If
        If My.Settings.smoothscroll = True Then
            RadioButton30.Checked = True
        Else
            RadioButton29.Checked = True
        End If
        If My.Settings.webgl = True Then
            RadioButton32.Checked = True
        Else
            RadioButton31.Checked = True
        End If
        If My.Settings.html5audio = True Then
            RadioButton34.Checked = True
        Else
            RadioButton33.Checked = True
        End If
        If My.Settings.hardwareacceleration = True Then
            RadioButton36.Checked = True
        Else
            RadioButton35.Checked = True
        End If
        If My.Settings.html5appcache = True Then
            RadioButton38.Checked = True
        Else
            RadioButton37.Checked = True
        End If
        If My.Settings.websitedatabases = True Then
            RadioButton40.Checked = True
        Else
            RadioButton39.Checked = True
        End If
        If My.Settings.clipboardaccess = True Then
            RadioButton42.Checked = True
        Else
            RadioButton41.Checked = True
        End If
        If My.Settings.loadimages = True Then
            RadioButton26.Checked = True
        Else
            RadioButton25.Checked = True
        End If
        If My.Settings.plugins = True Then
            RadioButton28.Checked = True
        Else
            RadioButton27.Checked = True
        End If
        ' Both buttons are set explicitly because the RadioButton4 and RadioButton3 handlers only
        ' act when their own button becomes checked.
        If My.Settings.afenabled = True Then
            RadioButton4.Checked = True
            RadioButton3.Checked = False
        Else
            RadioButton3.Checked = True
            RadioButton4.Checked = False
        End If
        ' When javascript is stored as False, checking RadioButton43 here runs its handler.
        ' RadioButton44 is unchecked at that point, so the confirmation box appears while the form
        ' is still loading.
        If My.Settings.javascript = True Then
            RadioButton44.Checked = True
        Else
            RadioButton43.Checked = True
        End If
        TextBox1.Text = My.Settings.defdomainend
        cua.Text = Awesomium.Core.WebCore.Configuration.UserAgent
        ' This raises ComboBox1_SelectedIndexChanged, which shows or hides the proxy controls and
        ' saves the index again. A stored index outside the item range throws here.
        ComboBox1.SelectedIndex = My.Settings.proxyconfig
        ' GetFolderSize returns whole megabytes, or -1 on any error, so the label can read "-1
        ' MB".
        cachesize.Text = GetFolderSize(stp.WebSessionProvider1.DataPath, True) & " MB"
    End Sub

    Friend Shared Function isvalidurl(ByVal url As String)
        If url.StartsWith("http://") = False Or url.StartsWith("https://") = True Or url.StartsWith("ftp://") = True Or url.StartsWith("ftps://") = True Or url.StartsWith("file://") = True Or url.StartsWith("telnet://") = True Or url.StartsWith("update::weblink") = True Then
            Dim sExpression As String
            Dim oRegEx As Text.RegularExpressions.Regex
            If url.Contains(" ") = False Then
                sExpression = "^[a-zA-Z0-9\-\.]+\.(in|IN|CO.IN|co.in|us|US|IE|ie|com|org|net|mil|edu|COM|ORG|NET|MIL|EDU)$"
                oRegEx = New Text.RegularExpressions.Regex(sExpression)
                If (oRegEx.Match(url).Success) Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Dim sExpression As String
            Dim oRegEx As Text.RegularExpressions.Regex
            sExpression = "^http\://[a-zA-Z0-9\-\.]+\.[a-zA-Z]{2,3}(/\S*)?$"
            oRegEx = New Text.RegularExpressions.Regex(sExpression)
            If (oRegEx.Match(url).Success) Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If homepage.Text.StartsWith("http://") = True Then
            homepage.Text = homepage.Text.Remove(0, 7)
        ElseIf homepage.Text.StartsWith("https://") = True Then
            homepage.Text = homepage.Text.Remove(0, 8)
        End If
        If isvalidurl("http://" & homepage.Text) Then
            My.Settings.homepage = "http://" & homepage.Text
            My.Settings.Save()
            homepage.Text = My.Settings.homepage
            MsgBox("Homepage has been changed!", MsgBoxStyle.Information)
        Else
            MsgBox("The url you provided is not a valid URI Identifer", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' In Visual Basic, comparing a string with <> Nothing treats Nothing as "", so an empty
        ' current url also takes the error branch.
        If current <> Nothing Then
            My.Settings.homepage = current
            My.Settings.Save()
            homepage.Text = My.Settings.homepage
        Else
            MsgBox("Cannot get current url!", MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' The handlers for RadioButton12 and 11, and for RadioButton1 and 2, each act only when their
    ''' own button becomes checked. The sibling's handler covers the other value.
    ''' </summary>
    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged
        If RadioButton12.Checked = True Then
            My.Settings.popupblocker = True
            My.Settings.Save()
        End If
    End Sub

    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        If RadioButton11.Checked = True Then
            My.Settings.popupblocker = False
            My.Settings.Save()
        End If
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            My.Settings.tabbing = True
            My.Settings.Save()
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            My.Settings.tabbing = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' InputBox returns "" on Cancel. Both "" and the untouched default "N/A" are rejected at
        ' each prompt.
        Dim enginename As String = InputBox("Search Engine Name", "New Search Engine", "N/A")
        If enginename <> "N/A" And enginename <> "" Then
            Dim searchstring As String = InputBox(enginename & "'s search string (with ?)", "Search String", "N/A")
            If searchstring <> "N/A" And searchstring <> "" Then
                ' The name and the search string are appended to two parallel collections at the
                ' same position. Button4 relies on that pairing to find a name's string by index.
                My.Settings.searchprovidordb.Add(enginename)
                My.Settings.searchenginestringcollection.Add(searchstring)
                MsgBox("Search Engine saved!", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' IndexOf returns -1 when the name is not in the list, and indexing with -1 throws
            ' into the Catch block, which keeps the engine and search string in use. With
            ' duplicate names, IndexOf returns the first one, so a later duplicate's search string
            ' is never selected.
            My.Settings.currentsearchstring = My.Settings.searchenginestringcollection(My.Settings.searchprovidordb.IndexOf(searchengine.Text))
            My.Settings.currentsearchengine = searchengine.Text
            My.Settings.Save()
            MsgBox("Switched Successfully!", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("There was an error changing search engine!", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        ' Shows the position of the typed engine name in the stored list, or -1 when it is absent.
        MsgBox(My.Settings.searchprovidordb.IndexOf(searchengine.Text))
    End Sub

    Private Sub RadioButton20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton20.CheckedChanged
        ' The user agent fields and Button5 are editable only while RadioButton20 is checked.
        If RadioButton20.Checked = True Then
            cua.Enabled = True
            nua.Enabled = True
            Button5.Enabled = True
            nua.Focus()
        Else
            cua.Enabled = False
            nua.Enabled = False
            Button5.Enabled = False
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' An empty box stores a fixed template. Its '#' and '$' markers are kept as written.
            If nua.Text.Length = 0 Then
                My.Settings.newua = "Mozilla/5.0 (Windows NT #) AppleWebKit/537.15 (KHTML, like Gecko) Chrome/18.0 RenriVo/$ Safari/537.15"
                My.Settings.Save()
                MsgBox("User agent has been succesfully changed!" & vbCrLf & "The browser will automatically reboot!", MsgBoxStyle.Information)
                ' Settings are saved before End, because End stops the process immediately after
                ' reweb.exe is started. If Process.Start throws, the Catch shows the message, but
                ' the new value is already saved.
                Process.Start(IO.Path.Combine(Application.StartupPath, "reweb.exe"), "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE")
                End
            Else
                My.Settings.newua = nua.Text
                My.Settings.Save()
                MsgBox("User agent has been succesfully changed!" & vbCrLf & "The browser will automatically reboot!", MsgBoxStyle.Information)
                Process.Start(IO.Path.Combine(Application.StartupPath, "reweb.exe"), "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE")
                End
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' ShowDialog blocks this form until backupmanager closes.
        backupmanager.ShowDialog()
    End Sub
    Public Function GetFolderSize(ByVal dPath As String, ByVal includeSubFolders As Boolean) As Long
        'Use 'dPath' argument to specify wich folder is requested path.
        'Use 'includeSubFolders' argument to specify if you want to be include the subfolders.
        'In case of error the return value is -1. This can be due to dPath exceptions (such as 'invalid path', 'access denied', ...).

        Try
            Dim retBytes As Long = 0
            'By 'DirectoryInfo' object, You can access many information about the specified path, Currently we need only the binary sizes of files.
            Dim diRoot As New DirectoryInfo(dPath)
            ' Get Files And calculate size, value and method of 'Get Files' depend by behavior of 'includeSubFolders'...
            Dim fRoot() As FileInfo = If(includeSubFolders, diRoot.GetFiles("*", SearchOption.AllDirectories), diRoot.GetFiles("*", SearchOption.TopDirectoryOnly))
            For Each nFile As FileInfo In fRoot
                retBytes += nFile.Length 'Save all file sizes
            Next
            ' CType to Long rounds the megabyte value to the nearest whole number, with ties going
            ' to the even number. For example, 1,572,864 bytes is 1.5 MB and gives 2, and 2.5 MB
            ' gives 2.
            Return CType(BytesToMegabytes(retBytes), Long)
        Catch Ex As Exception 'This catch is usefull for a problematic user defined 'dPath' argument, i.e. 'null path', 'invalid path' or 'access denied'.
            Return -1 'When error occurred, Your function return -1.
        End Try
    End Function
    ''' <summary>
    ''' Divides twice by 1024, so 5,242,880 bytes gives 5.0.
    ''' </summary>
    Public Function BytesToMegabytes(ByVal Bytes As Double) As Double
        Return ((Bytes / 1024) / 1024)
    End Function

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If MessageBox.Show("Are you sure you want to clear the entire cache, this will erase all the data associated with websites?", "DORRODEX Weblink", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            Dim myProcessStartInfo As New ProcessStartInfo()
            myProcessStartInfo.FileName = IO.Path.Combine(Application.StartupPath, "reweb.exe")
            ' The "runas" verb needs UseShellExecute set to True and asks for elevation. If the
            ' prompt is declined, Process.Start throws before End is reached.
            myProcessStartInfo.Verb = "runas"
            myProcessStartInfo.Arguments = "WEBLINK.CLEAR.CACHE=TRUE"
            myProcessStartInfo.WindowStyle = ProcessWindowStyle.Normal
            myProcessStartInfo.UseShellExecute = True
            MsgBox("Application will now exit for clearing the cache!", MsgBoxStyle.Information)
            System.Diagnostics.Process.Start(myProcessStartInfo)
            End
        Else

        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Follows the same elevated restart path as Button7; only the argument passed to reweb.exe
        ' differs.
        If MessageBox.Show("Are you sure you want to clear the entire cookies, this will erase all the data like your facebook, twitter logins, website specific cookies etc?", "DORRODEX Weblink", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            Dim myProcessStartInfo As New ProcessStartInfo()
            myProcessStartInfo.FileName = IO.Path.Combine(Application.StartupPath, "reweb.exe")
            myProcessStartInfo.Verb = "runas"
            myProcessStartInfo.Arguments = "WEBLINK.CLEAR.COOKIES=TRUE"
            myProcessStartInfo.WindowStyle = ProcessWindowStyle.Normal
            myProcessStartInfo.UseShellExecute = True
            MsgBox("Application will now exit for clearing the cache!", MsgBoxStyle.Information)
            System.Diagnostics.Process.Start(myProcessStartInfo)
            End
        Else

        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If MessageBox.Show("Are you sure you want to reset weblink?", "DORRODEX Weblink", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' Reset restores and stores the default values, but the controls on this form keep
            ' showing the old values until it is opened again.
            My.Settings.Reset()
            MsgBox("The settings update will take effect after a reboot", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both buttons of each pair from here through RadioButton42. Unchecking
    ''' RadioButton30 when RadioButton29 is picked also raises this event and takes the Else branch,
    ''' so the value is saved in both directions.
    ''' </summary>
    Private Sub RadioButton30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton30.CheckedChanged
        If RadioButton30.Checked = True Then
            My.Settings.smoothscroll = True
            My.Settings.Save()
        Else
            My.Settings.smoothscroll = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub RadioButton32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton32.CheckedChanged
        If RadioButton32.Checked = True Then
            My.Settings.webgl = True
            My.Settings.Save()
        Else
            My.Settings.webgl = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub RadioButton34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton34.CheckedChanged
        If RadioButton34.Checked = True Then
            My.Settings.html5audio = True
            My.Settings.Save()
        Else
            My.Settings.html5audio = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub RadioButton36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton36.CheckedChanged
        If RadioButton36.Checked = True Then
            My.Settings.hardwareacceleration = True
            My.Settings.Save()
        Else
            My.Settings.hardwareacceleration = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub RadioButton38_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton38.CheckedChanged
        If RadioButton38.Checked = True Then
            My.Settings.html5appcache = True
            My.Settings.Save()
        Else
            My.Settings.html5appcache = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub RadioButton40_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton40.CheckedChanged
        If RadioButton40.Checked = True Then
            My.Settings.websitedatabases = True
            My.Settings.Save()
        Else
            My.Settings.websitedatabases = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub RadioButton42_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton42.CheckedChanged
        If RadioButton42.Checked = True Then
            My.Settings.clipboardaccess = True
            My.Settings.Save()
        Else
            My.Settings.clipboardaccess = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Any text containing a dot is accepted. ".in" is stored, while "com" is rejected and
            ' the box is cleared for new input.
            If TextBox1.Text.Contains(".") = True Then
                My.Settings.defdomainend = TextBox1.Text
                My.Settings.Save()
                MsgBox("Updated!", MsgBoxStyle.Information)
                TextBox1.Text = My.Settings.defdomainend
            Else
                MsgBox("Invalid domain ending!", MsgBoxStyle.Critical)
                TextBox1.Text = ""
                TextBox1.Focus()
            End If
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub LinkLabel1_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The index is read before the dialog opens so that a cancelled dialog can put the combo
        ' box back as it was.
        Dim previousindex As Integer = My.Settings.proxyconfig
        Dim proxydialog As New proxysettings
        If proxydialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            My.Settings.proxyconfig = 2
            ' Stores host and port as "host:port". For example, a host of proxy.local with port
            ' 8080 gives "proxy.local:8080".
            My.Settings.proxyurl = proxydialog.TextBox1.Text & ":" & proxydialog.NumericUpDown1.Value.ToString
            My.Settings.Save()
            MsgBox("Proxified, The browser will now reboot to run with this proxy settings!", MsgBoxStyle.Information)
            Process.Start(IO.Path.Combine(Application.StartupPath, "reweb.exe"), "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE")
            End
        Else
            ' Re-selecting the index raises SelectedIndexChanged only if the index differs from
            ' the current one; that handler then saves it again.
            ComboBox1.SelectedIndex = previousindex

        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 2 is the only selection that shows the proxy link and Button9. Every selection is
        ' saved at once, so index 2 is stored even before a proxy address is entered.
        If ComboBox1.SelectedIndex = 2 Then
            LinkLabel1.Show()
            Button9.Show()
        Else
            LinkLabel1.Hide()
            Button9.Hide()
        End If
        My.Settings.proxyconfig = ComboBox1.SelectedIndex
        My.Settings.Save()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        MsgBox("Proxified, The browser will now reboot to run with this proxy settings!", MsgBoxStyle.Information)
        ' Writes nothing new and only restarts. The proxy values already saved are the ones used.
        Process.Start(IO.Path.Combine(Application.StartupPath, "reweb.exe"), "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE")
        End
    End Sub

    ''' <summary>
    ''' Unlike the handlers above, the handlers for RadioButton28, RadioButton26 and RadioButton8
    ''' change the value only in memory and do not call Save. The value is written by the next
    ''' My.Settings.Save call.
    ''' </summary>
    Private Sub RadioButton28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton28.CheckedChanged
        If RadioButton28.Checked = True Then
            My.Settings.plugins = True
        Else
            My.Settings.plugins = False
        End If
    End Sub

    Private Sub RadioButton26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton26.CheckedChanged
        If RadioButton26.Checked = True Then
            My.Settings.loadimages = True
        Else
            My.Settings.loadimages = False
        End If
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked = True Then
            My.Settings.youtubedownloadee = True
        Else
            My.Settings.youtubedownloadee = False
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ' The handlers for RadioButton4 and RadioButton3 each write afenabled only when their own
        ' button becomes checked, and neither calls Save.
        If RadioButton4.Checked = True Then
            My.Settings.afenabled = True
        End If
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            My.Settings.afenabled = False
        End If
    End Sub
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' Shows the current in-memory value of afenabled.
        MsgBox(My.Settings.afenabled)
    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        autofillexception.ShowDialog()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If MessageBox.Show("Are you sure you want to clear all autofill data including payment info?", "DORRODEX Weblink", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Empties the stored hosts and the rows of af, and sets paymentaf to Nothing. All
            ' three are written by the single Save that follows.
            My.Settings.autofillhosts.Clear()
            My.Settings.af.Rows.Clear()
            My.Settings.paymentaf = Nothing
            My.Settings.Save()
        End If
    End Sub

    Private Sub RadioButton44_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton44.CheckedChanged
        ' Writes True whenever RadioButton44 changes state, whether it became checked or
        ' unchecked. The False value is written only by RadioButton43's handler.
        My.Settings.javascript = True
        My.Settings.Save()
    End Sub

    Private Sub RadioButton43_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton43.CheckedChanged
        ' The guard skips the prompt when RadioButton43 is being unchecked. If the user answers
        ' No, RadioButton44 is checked again, which unchecks RadioButton43 and runs this handler
        ' once more, and the guard then stops a second prompt.
        If RadioButton44.Checked = False Then
            If MessageBox.Show("Javascript is a very important element of Web, disabling it might make some websites unuseful, are you sure?", "DORRODEX Weblink", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                My.Settings.javascript = False
                My.Settings.Save()
            Else
                My.Settings.javascript = True
                My.Settings.Save()
                RadioButton44.Checked = True
            End If
        End If
    End Sub

End Class
