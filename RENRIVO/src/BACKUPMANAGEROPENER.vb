Imports System.IO
Imports Awesomium.Core
Imports System.Xml
Imports System.Xml.Linq
Imports TELNONEX
Public Class backupmanageropener
    ''' <summary>
    ''' dowork assigns a new instance of this field before each line it decrypts, so every line gets
    ''' its own Crypto object.
    ''' </summary>
    Private _crypto As Crypto = New Crypto()
    ''' <summary>
    ''' Passed through _crypto.gkey for every line dowork decrypts, so all lines of a backup file
    ''' are read with this same value.
    ''' </summary>
    Dim paskey As String = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY="
    ''' <summary>
    ''' Holds the last passkey typed in Button2_Click and is compared with item 3 of readarrays. It
    ''' keeps its value between clicks, so a correct entry from an earlier attempt satisfies the
    ''' loop without a new prompt.
    ''' </summary>
    Protected Friend passkey As String
    ''' <summary>
    ''' Cancel returns before anything changes. Otherwise the list is cleared, the title becomes the
    ''' file name, and the full path goes into TextBox1, which is where dowork reads it from.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim openfile As New OpenFileDialog
        openfile.Title = "Select a Backup"
        openfile.Filter = "DORRODEX Backup File(*.yrcbck)|*.yrcbck"
        If openfile.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return
        Me.readarrays.Items.Clear()
        ' Replace removes every ".yrcbck" in the name, not just the extension, so
        ' "a.yrcbck.yrcbck" becomes "a".
        Me.Text = openfile.SafeFileName.Replace(".yrcbck", "")
        Me.TextBox1.Text = openfile.FileName
        dowork()
        Me.Button2.Enabled = True
    End Sub
    ''' <summary>
    ''' Section flags that detect sets and the two restore methods read to decide which sections to
    ''' copy. detect clears all five first, so nothing carries over from a previously opened file.
    ''' </summary>
    Private hasbkm As Boolean = False
    Private hashis As Boolean = False
    Private hassett As Boolean = False
    Private hashomepage As Boolean = False
    Private hasuseragent As Boolean = False
    ''' <summary>
    ''' Scans the decrypted lines for opening and closing marker lines. For each section found, it
    ''' enables the matching checkbox, writes a status label and records the marker indexes in the
    ''' location fields that the restore methods later read. If a marker occurs more than once, the
    ''' scan keeps overwriting, so the last occurrence wins.
    ''' </summary>
    Private Sub detect()
        hasbkm = False : hashis = False : hassett = False : hashomepage = False : hasuseragent = False
        ' And evaluates both Contains calls. The trailing "= True" binds only to the second one,
        ' but both are Boolean, so the test means "both markers present".
        If Me.readarrays.Items.Contains("<Bookmarks>") And Me.readarrays.Items.Contains("</Bookmarks>") = True Then
            hasbkm = True
            Me.CheckBox1.Enabled = True
            Me.bkminfo.Text = "Available"
            Me.bkminfo.ForeColor = Color.DarkGreen
            Dim bkmcount As Integer = 0
            Dim b1 As Integer
            Dim b2 As Integer
            For b1 = 0 To Me.readarrays.Items.Count - 1 Step 1
                If Me.readarrays.Items(b1) = "<Bookmarks>" Then
                    bkmtaglocation = b1
                End If
                If Me.readarrays.Items(b1) = "</Bookmarks>" Then
                    closebkmtagloc = b1
                End If
            Next
            ' This counts closebkmtagloc - bkmtaglocation - 1 lines. For example, "<Bookmarks>" at
            ' 5 and "</Bookmarks>" at 9 gives 6..8, which is 3 items. A closing marker before the
            ' opening one gives zero iterations.
            For b2 = bkmtaglocation + 1 To closebkmtagloc - 1 Step 1
                bkmcount = bkmcount + 1
            Next
            Me.bkminfo.Text = bkmcount.ToString() & " Bookmark Items Available on this backup!"
        Else
            Me.bkminfo.Text = "Not Available on this backup!"
            Me.bkminfo.ForeColor = Color.Red
        End If
        ' Same scan for history; hislocat and closehisloc bound the lines that restore copies.
        If Me.readarrays.Items.Contains("<History>") And Me.readarrays.Items.Contains("</History>") = True Then
            hashis = True
            Me.CheckBox2.Enabled = True
            Me.hisinfo.Text = "Available"
            Me.hisinfo.ForeColor = Color.DarkGreen
            Dim hiscount As Integer = 0
            Dim h1 As Integer
            Dim h2 As Integer
            For h1 = 0 To Me.readarrays.Items.Count - 1 Step 1
                If Me.readarrays.Items(h1) = "<History>" Then
                    hislocat = h1
                End If
                If Me.readarrays.Items(h1) = "</History>" Then
                    closehisloc = h1
                End If
            Next
            For h2 = hislocat + 1 To closehisloc - 1 Step 1
                hiscount = hiscount + 1
            Next
            Me.hisinfo.Text = hiscount.ToString() & " History Items Available on this backup!"
        Else
            Me.hisinfo.Text = "Not Available on this backup!"
            Me.hisinfo.ForeColor = Color.Red
        End If
        ' settinfo is shared by the user agent, homepage, popup blocker and search engine blocks.
        ' The search engine block always writes it in either branch, so its text is what stays on
        ' screen.
        If Me.readarrays.Items.Contains("<Useragent>") And Me.readarrays.Items.Contains("<Useragent>") = True Then
            hasuseragent = True
            Me.CheckBox3.Enabled = True
            Me.settinfo.Text = "Available"
            Me.settinfo.ForeColor = Color.DarkGreen
        End If
        If Me.readarrays.Items.Contains("<Homepage>") And Me.readarrays.Items.Contains("</Homepage>") = True Then
            hashomepage = True
            Me.CheckBox3.Enabled = True
            Me.settinfo.Text = "Available"
            Me.settinfo.ForeColor = Color.DarkGreen
        End If
        ' hassett also gates the search engine value in both restore methods, not only the popup
        ' blocker.
        If Me.readarrays.Items.Contains("<Popupblocker>") And Me.readarrays.Items.Contains("</Popupblocker>") = True Then
            hassett = True
            Me.CheckBox3.Enabled = True
            Me.settinfo.Text = "Available"
            Me.settinfo.ForeColor = Color.DarkGreen
        Else
            Me.settinfo.Text = "Not Available on this backup!"
            Me.settinfo.ForeColor = Color.Red
        End If
        ' The four settings scans below reuse setlocat and closesetloc. Each value index is the
        ' line just after its opening marker, and counter sums the lines inside all four sections.
        ' For example, one line each gives "4 Settings". If a marker is absent, its scan leaves
        ' the previous section's positions in place, so its index and count repeat that section's.
        If Me.readarrays.Items.Contains("<Searchengineurl>") And Me.readarrays.Items.Contains("</Searchengineurl>") = True Then
            Me.CheckBox3.Enabled = True
            Me.settinfo.Text = "Available"
            Me.settinfo.ForeColor = Color.DarkGreen
            Dim counter As Integer = 0
            Dim a1 As Integer
            Dim set1 As Integer
            Dim set2 As Integer
            For a1 = 0 To Me.readarrays.Items.Count - 1 Step 1
                If Me.readarrays.Items(a1) = "<Useragent>" Then
                    setlocat = a1
                End If
                If Me.readarrays.Items(a1) = "</Useragent>" Then
                    closesetloc = a1
                End If
            Next
            useragentloc = setlocat + 1
            For set1 = setlocat + 1 To closesetloc - 1 Step 1
                counter = counter + 1
            Next
            For a1 = 0 To Me.readarrays.Items.Count - 1 Step 1
                If Me.readarrays.Items(a1) = "<Homepage>" Then
                    setlocat = a1
                End If
                If Me.readarrays.Items(a1) = "</Homepage>" Then
                    closesetloc = a1
                End If
            Next
            homepageloc = setlocat + 1
            For set2 = setlocat + 1 To closesetloc - 1 Step 1
                counter = counter + 1
            Next

            Dim set3 As Integer
            Dim set4 As Integer
            For a1 = 0 To Me.readarrays.Items.Count - 1 Step 1
                If Me.readarrays.Items(a1) = "<Popupblocker>" Then
                    setlocat = a1
                End If
                If Me.readarrays.Items(a1) = "</Popupblocker>" Then
                    closesetloc = a1
                End If
            Next
            popupblockerloc = setlocat + 1
            For set3 = setlocat + 1 To closesetloc - 1 Step 1
                counter = counter + 1
            Next
            For a1 = 0 To Me.readarrays.Items.Count - 1 Step 1
                If Me.readarrays.Items(a1) = "<Searchengineurl>" Then
                    setlocat = a1
                End If
                If Me.readarrays.Items(a1) = "</Searchengineurl>" Then
                    closesetloc = a1
                End If
            Next
            searchengineloc = setlocat + 1
            For set4 = setlocat + 1 To closesetloc - 1 Step 1
                counter = counter + 1
            Next
            Me.settinfo.Text = counter.ToString() & " Settings Available on this backup!"
        Else
            Me.settinfo.Text = "Not Available on this backup!"
            Me.settinfo.ForeColor = Color.Red
        End If
        ' Form info only drives the label and the settings checkbox; no location is recorded for
        ' it and neither restore method reads it.
        If Me.readarrays.Items.Contains("<Forminfo>") And Me.readarrays.Items.Contains("</Forminfo>") = True Then
            Me.CheckBox3.Enabled = True
            Me.frminfo.Text = "Available"
            Me.frminfo.ForeColor = Color.DarkGreen
        Else
            Me.frminfo.Text = "Not Available on this backup!"
            Me.frminfo.ForeColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Reads the file named in TextBox1 one line at a time and decrypts each Base64 line with the
    ''' fixed "YRCG" value and the key from gkey(paskey). Each result goes into readarrays, with
    ''' "??" replaced by "²²". Item 0 must contain "-" and items 0 and 1 fill the title. Any
    ''' exception, including a missing file, a failed decryption or too few lines for Items(0) or
    ''' Items(1), lands in the Catch and resets the form.
    ''' </summary>
    Private Sub dowork()
        Try
            Using openfile As StreamReader = New IO.StreamReader(TextBox1.Text)
                ' Peek returns -1 only at end of stream, so every remaining line, one encrypted
                ' record each, is read.
                While openfile.Peek() > -1
                    Dim decrypted As String = Nothing
                    _crypto = New Crypto()
                    decrypted = _crypto.DecryptStringFromBase64String(openfile.ReadLine, "YRCG", _crypto.gkey(paskey))
                    Me.readarrays.Items.Add(decrypted.Replace("??", "²²"))
                End While
            End Using
            Me.Panel2.Enabled = True
            Dim backupdate As String = Me.readarrays.Items(0)
            If backupdate.Contains("-") = False Then
                ' Thrown on purpose so a file whose first line lacks "-" takes the same reset path
                ' as any other read failure.
                Throw New Exception
            End If
            ' Produces "'name' - backed up on <item 0> at <item 1>", using the name Button1_Click
            ' or GetFileName put in the title.
            Me.Text = "'" & Me.Text & "'" & " - backed up on " & Me.readarrays.Items(0) & " at " & Me.readarrays.Items(1)
            detect()
        Catch ex As Exception
            ' Undoes everything a partial read may have set: path, list, all four labels, all four
            ' checkboxes, and Panel2, which was enabled before validation.
            MsgBox("This is not a valid DORRODEX Backup File, Please provide a valid backup file for restoration!", MsgBoxStyle.Critical)
            Me.TextBox1.Clear()
            Me.Text = "DORRODEX Backup Manager"
            Me.readarrays.Items.Clear()
            Me.hisinfo.Text = ""
            Me.settinfo.Text = ""
            Me.frminfo.Text = ""
            Me.bkminfo.Text = ""
            Me.CheckBox1.Checked = False : Me.CheckBox2.Checked = False : Me.CheckBox3.Checked = False : Me.CheckBox4.Checked = False
            Me.Panel2.Enabled = False
        End Try
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

    End Sub
    ''' <summary>
    ''' Grows the form by 3 pixels until it exceeds 573. Starting from the 527 set on load, it stops
    ''' at 575 after 16 steps. The buttons are hidden while the height changes.
    ''' </summary>
    Private Sub incheight()
        Me.Button2.Hide()
        Me.Button3.Hide()
        While Not (Me.Height > 573)
            Me.Height = Me.Height + 3
        End While
        Me.Button2.Show()
        Me.Button3.Show()
    End Sub
    ''' <summary>
    ''' Only hides and re-shows the two buttons; the height stays where incheight left it.
    ''' </summary>
    Private Sub decheght()
        Me.Button2.Hide()
        Me.Button3.Hide()
        Me.Button2.Show()
        Me.Button3.Show()
    End Sub
    ''' <summary>
    ''' Mirror of disbleall: Button3 (cancel) is enabled only while a restore is running, and
    ''' Button2 only while one is not.
    ''' </summary>
    Private Sub enableall()
        Me.Panel2.Enabled = True
        Me.Panel3.Enabled = True
        Me.Button2.Enabled = True
        Me.Button3.Enabled = False
    End Sub
    Private Sub disbleall()
        Me.Panel2.Enabled = False
        Me.Panel3.Enabled = False
        Me.Button2.Enabled = False
        Me.Button3.Enabled = True
    End Sub
    Private Sub backupmanageropener_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub
    Private Sub backupmanageropener_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starting height that incheight grows from.
        Me.Height = 527
    End Sub
    ''' <summary>
    ''' Needs at least one checked box. It then expands the form, shows progress and locks the
    ''' controls. Item 3 of the decrypted backup is either the literal "Nouserpass" or the passkey
    ''' to match. At most five prompts are shown. An empty entry, which InputBox also returns on
    ''' Cancel, aborts at once. The work itself starts only when Timer1 is enabled.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Me.CheckBox1.CheckState = CheckState.Unchecked And Me.CheckBox2.CheckState = CheckState.Unchecked And Me.CheckBox3.CheckState = CheckState.Unchecked And Me.CheckBox4.CheckState = CheckState.Unchecked Then
            MsgBox("Please select one or more information to restore!", MsgBoxStyle.Critical)
        Else
            incheight()
            Me.ProgressBar1.Show()
            Me.Label1.Show()
            disbleall()
            If Me.readarrays.Items(3) <> "Nouserpass" Then
                Dim attempts As Integer = 0
                ' The condition is tested before prompting, so a passkey already matched in an
                ' earlier click skips the prompt entirely.
                While passkey <> Me.readarrays.Items(3).ToString
                    passkey = InputBox("This backup is protected with a passkey, Please enter the same to restore:", "Backup Security")
                    If passkey = "" Then
                        wrongpasskey()
                        Return
                    End If
                    attempts = attempts + 1
                    If attempts = 5 Then
                        wrongpasskey()
                        Return
                    End If
                End While
                Timer1.Enabled = True
            Else
                Timer1.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reverses the setup done in Button2_Click and puts the progress value back to 0, so the next
    ''' attempt starts the timer sequence from the beginning.
    ''' </summary>
    Private Sub wrongpasskey()
        MsgBox("You have provided a wrong passkey, Cannot continue restoration process!" & vbNewLine & "To restore press restore and provide a valid passkey!", MsgBoxStyle.Exclamation)
        decheght()
        Me.ProgressBar1.Hide()
        Me.Label1.Hide()
        enableall()
        Timer1.Enabled = False
        ProgressBar1.Value = 0
    End Sub
    ''' <summary>
    ''' Cancelling only stops Timer1. It matters while the bar is still filling, because the restore
    ''' runs on the tick that reaches 98 or more.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim stoprestore As MsgBoxResult
        stoprestore = MsgBox("Are you sure you want to cancel the restoration process?", MsgBoxStyle.YesNo)
        If stoprestore = MsgBoxResult.Yes Then
            decheght()
            Me.ProgressBar1.Hide()
            Me.Label1.Hide()
            enableall()
            Timer1.Enabled = False
            ProgressBar1.Value = 0
        End If
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        enableall()
        decheght()
    End Sub
    ''' <summary>
    ''' Returns the text between the last backslash and the last dot. For example,
    ''' "C:\b\home.yrcbck" has the slash at 4 and the dot at 9, so Substring(5, 4) gives "home". In
    ''' "C:\b.d\file" the dot (4) is before the slash (6), so the end of the string is used and the
    ''' result is "file". With no backslash, slash is -1 and the name starts at 0.
    ''' </summary>
    Private Function GetFileName(ByVal filepath As String) As String
        Dim slash As Integer
        Dim dot As Integer

        slash = filepath.LastIndexOf("\")
        dot = filepath.LastIndexOf(".")
        If dot <= slash Then dot = filepath.Length

        Return filepath.Substring(slash + 1, dot - slash - 1)
    End Function
    ''' <summary>
    ''' Typed-path counterpart of Button1_Click; the title comes from GetFileName instead of
    ''' SafeFileName.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.readarrays.Items.Clear()
            Me.Text = GetFileName(TextBox1.Text)
            dowork()
            Me.Button2.Enabled = True
            Panel2.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same load as the Enter key handler, but Friend so code outside the form can load whatever
    ''' path is already in TextBox1.
    ''' </summary>
    Friend Sub checkbackup()
        Me.readarrays.Items.Clear()
        Me.Text = GetFileName(TextBox1.Text)
        dowork()
        Me.Button2.Enabled = True
        Panel2.Focus()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub
    ''' <summary>
    ''' Each tick adds 3, so the value runs 3, 6, ..., 99. On the tick that finds 99, the &gt;= 98
    ''' test stops the timer and runs restore, after about 33 ticks at the timer's interval. The
    ''' test also keeps += 3 from going from 99 to 102. The timer is disabled before restore so no
    ''' further tick fires while it shows dialogs.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If ProgressBar1.Value >= 98 Then
            Timer1.Enabled = False
            restore()
            ProgressBar1.Value = 100
        Else
            Me.ProgressBar1.Value += 3
        End If
        ' The thresholds are checked from highest to lowest and the first match returns, so for
        ' example 80 shows "Generating List...". These branches only change the label text.
        If Me.ProgressBar1.Value > 95 Then
            Me.Label1.Text = "Finishing Restore..."
            Return
        End If
        If Me.ProgressBar1.Value > 85 Then
            Me.Label1.Text = "Restoring information..."
            Return
        End If
        If Me.ProgressBar1.Value > 77 Then
            Me.Label1.Text = "Generating List..."
            Return
        End If
        If Me.ProgressBar1.Value > 62 Then
            Me.Label1.Text = "Searching for item(s) to be sycned..."
            Return
        End If
        If Me.ProgressBar1.Value > 50 Then
            Me.Label1.Text = "Releasing tags from bundles..."
            Return
        End If
        If Me.ProgressBar1.Value > 43 Then
            Me.Label1.Text = "Searching for tags..."
            Return
        End If
        If Me.ProgressBar1.Value > 35 Then
            Me.Label1.Text = "Extracting bundles from packets..."
            Return
        End If
        If Me.ProgressBar1.Value > 26 Then
            Me.Label1.Text = "Decrypting the packets..."
            Return
        End If
        If Me.ProgressBar1.Value > 15 Then
            Me.Label1.Text = "Verifying hashes..."
            Return
        End If
        If Me.ProgressBar1.Value > 5 Then
            Me.Label1.Text = "Parsing the algorythm..."
            Return
        End If
        If Me.ProgressBar1.Value > 1 Then
            Me.Label1.Text = "Checking backup for errors..."
            Return
        End If
    End Sub
    ''' <summary>
    ''' Marker positions written by detect and read by both restore methods. The four *loc fields
    ''' below hold the index of the single value line just after each settings marker.
    ''' </summary>
    Private bkmtaglocation As Integer = 0
    Private closebkmtagloc As Integer = 0
    Private hislocat As Integer = 0
    Private closehisloc As Integer = 0
    Private setlocat As Integer = 0
    Private closesetloc As Integer = 0
    Private popupblockerloc As Integer = 0
    Private searchengineloc As Integer = 0
    Private homepageloc As Integer = 0
    Private useragentloc As Integer = 0
    ''' <summary>
    ''' Loads the given path through dowork, which also runs detect, then copies every checked
    ''' section using the checkbox states currently on the form. History goes into appdata.YHIST in
    ''' stp.WebSessionProvider1.DataPath as URL elements under User_History_Backup, appended to the
    ''' file if it exists or written to a new file otherwise. The application exits at the end; any
    ''' exception is shown and the form stays open.
    ''' </summary>
    Protected Friend Sub restore(ByVal path As String)
        Try
            TextBox1.Text = path
            Me.readarrays.Items.Clear()
            dowork()
            Dim recoverbkm As ListBox = New ListBox()
            Dim recoverhis As ListBox = New ListBox()
            If CheckBox1.CheckState = CheckState.Checked Then
                If hasbkm = True Then
                    For i = bkmtaglocation + 1 To closebkmtagloc - 1 Step 1
                        recoverbkm.Items.Add(Me.readarrays.Items(i))
                    Next
                End If
                For Each recover_Data In recoverbkm.Items
                    ' Entries are appended to the existing collection with no duplicate check, so
                    ' restoring twice adds the bookmarks twice.
                    My.Settings.bkmcollection.Add(recover_Data)
                Next
            End If
            If CheckBox2.CheckState = CheckState.Checked Then
                If hashis = True Then
                    For i = hislocat + 1 To closehisloc - 1 Step 1
                        recoverhis.Items.Add(Me.readarrays.Items(i))
                    Next
                End If
                If IO.File.Exists(stp.WebSessionProvider1.DataPath & "\" & "appdata.YHIST") Then
                    For Each recover_Data In recoverhis.Items
                        ' The document is loaded and saved once per URL, so each entry is on disk
                        ' before the next is added.
                        Dim xmlDoc As XDocument = XDocument.Load(stp.WebSessionProvider1.DataPath & "\" & "appdata.YHIST")
                        Dim xmlTags As XElement = New XElement("URL", recover_Data)
                        xmlDoc.Element("User_History_Backup").Add(xmlTags)
                        xmlDoc.Save(stp.WebSessionProvider1.DataPath & "\" & "appdata.YHIST")
                    Next
                Else
                    ' New-file branch: an indented XML document with one URL element per recovered
                    ' line. historycollection is cleared only in this branch.
                    Try
                        Dim settings As XmlWriterSettings = New XmlWriterSettings With {.Indent = True}
                        Dim writer As XmlWriter = XmlWriter.Create(stp.WebSessionProvider1.DataPath & "\" & "appdata.YHIST", settings)
                        With writer
                            .WriteStartDocument()
                            .WriteComment("DORRODEX Weblink Software Engine Rapid 9")
                            .WriteStartElement("User_History_Backup")
                            For Each recover_Data In recoverhis.Items
                                .WriteStartElement("URL")
                                .WriteString(recover_Data)
                                .WriteEndElement()
                            Next
                            My.Settings.historycollection.Clear()
                            .WriteEndDocument()
                            .Close()
                        End With
                    Catch ex As Exception
                        MsgBox("There seems to be a file system error, cannot write user data!" + vbNewLine + _
                                   "Information: " + ex.Message, MsgBoxStyle.Critical)
                    End Try
                End If
            End If
            If CheckBox3.CheckState = CheckState.Checked Then
                If hashomepage = True Then
                    ' Each setting takes exactly one line, the one just after its opening marker.
                    My.Settings.homepage = Me.readarrays.Items(homepageloc)
                End If
                If hasuseragent = True Then
                    My.Settings.newua = Me.readarrays.Items(useragentloc)
                End If
                If hassett = True Then
                    ' Convert.ToBoolean accepts only "True" or "False" in any letter case. Any
                    ' other text throws FormatException into the outer Catch, after bookmarks and
                    ' history have already been applied.
                    My.Settings.popupblocker = Convert.ToBoolean(Me.readarrays.Items(popupblockerloc))
                    ' Only element 0 of the collection is replaced. If the collection is empty,
                    ' the indexer throws into the outer Catch.
                    My.Settings.searchenginestringcollection(0) = Me.readarrays.Items(searchengineloc)
                End If
            End If
            Application.Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Timer path: works on the lines and positions already loaded by dowork and detect. History is
    ''' handed to stp.addhistory as a string array, which is empty when hashis is false. Settings
    ''' are saved, the user is told, a helper process is started from the startup folder with a
    ''' fixed argument, and the application exits.
    ''' </summary>
    Private Sub restore()
        Try
            Dim recoverbkm As ListBox = New ListBox()
            Dim recoverhis As ListBox = New ListBox()
            If CheckBox1.CheckState = CheckState.Checked Then
                If hasbkm = True Then
                    For i = bkmtaglocation + 1 To closebkmtagloc - 1 Step 1
                        recoverbkm.Items.Add(Me.readarrays.Items(i))
                    Next
                End If
                For Each recover_Data In recoverbkm.Items
                    My.Settings.bkmcollection.Add(recover_Data)
                Next
            End If
            If CheckBox2.CheckState = CheckState.Checked Then
                If hashis = True Then
                    For i = hislocat + 1 To closehisloc - 1 Step 1
                        recoverhis.Items.Add(Me.readarrays.Items(i))
                    Next
                End If
                stp.addhistory(recoverhis.Items.Cast(Of String).ToArray)
            End If
            If CheckBox3.CheckState = CheckState.Checked Then
                If hashomepage = True Then
                    My.Settings.homepage = Me.readarrays.Items(homepageloc)
                End If
                If hasuseragent = True Then
                    My.Settings.newua = Me.readarrays.Items(useragentloc)
                End If
                If hassett = True Then
                    My.Settings.popupblocker = Convert.ToBoolean(Me.readarrays.Items(popupblockerloc))
                    My.Settings.searchenginestringcollection(0) = Me.readarrays.Items(searchengineloc)
                End If
            End If
            ' Settings are saved before the helper process starts and before the application
            ' exits.
            My.Settings.Save()
            MsgBox("Restoration Complete!" + vbNewLine + "The application will now automatically reboot!", MsgBoxStyle.Information)
            Process.Start(IO.Path.Combine(Application.StartupPath, "reweb.exe"), "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE")
            Application.Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub
End Class
