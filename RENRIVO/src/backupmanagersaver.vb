Imports TELNONEX
Imports System.IO
Imports System.Xml
''' <summary>
''' Form that gathers the chosen browser data into a list, encrypts each entry and writes it to a
''' backup file; the export starts after a timed progress display or when another caller invokes the
''' path-taking overload.
''' </summary>
Public Class backupmanagersaver
    'Setting up paskey for encryption
    Dim paskey As String = "oCUB6+WS++526Ps89gvvMMgKz3HVtuD0lB86OQlqdArGFvIOYNg/UQNtXQeNmStEzZtqFw39ka9RILQbNWTTpA==                                       WjB6wDenACG60G4MRuRs9XCMFFGPe4cmz9gKjcNItqo=                                                                                   RIU530g2o81kM7+TF8Maf0sD1meSBL77eIiVrIiM0z2cY="
    'instaciate encryption
    Dim _crypto As New Crypto()
    ''' <summary>
    ''' Passkey typed by the user in Button2_Click; both dowork overloads store it as the fourth
    ''' entry of the backup, or a fixed marker when it is blank.
    ''' </summary>
    Protected Friend userpass As String
    'Fetch app version number
    Friend Function returnappvers()

        'Return version number
        Return Application.ProductVersion

    End Function

    'Function to call doworkbeforeupdate
    Friend Sub doworkbeforeupdate(path As String)
        'Backup user information
        dowork(path)
    End Sub
    ''' <summary>
    ''' Handler is empty, so closing the form neither stops Timer1 nor waits for a running backup.
    ''' </summary>
    Private Sub backupmanagersaver_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    'Form load subroutine
    Private Sub backupmanagersaver_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Reading the appdata.yhist file and adding to the current autocomplete cache
        If IO.File.Exists(stp.WebSessionProvider1.DataPath + "\appdata.YHIST") Then
            ' Create an XmlTextReader.
            Dim reader As New XmlTextReader(stp.WebSessionProvider1.DataPath + "\appdata.YHIST")
            ' Each URL element's text becomes one entry in hiscache, and CheckBox2 is enabled only
            ' if at least one entry was found.
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element Then
                    If reader.Name = "URL" Then
                        ' ReadElementContentAsString moves the reader past the element, so the
                        ' next Read continues after this URL.
                        hiscache.Items.Add(reader.ReadElementContentAsString)


                    End If
                End If
            End While
            ' Reached only when reading finishes without an exception; a malformed file raises out
            ' of Load before the controls below are set up.
            reader.Close()
        End If

        'increasing the state height of the app to show other options
        Me.Height = 527
        'if there is one or more bookmarks then the bookmarks is acceptable
        If My.Settings.bkmcollection.Count > 0 Then
            'Enable the bookmark controls if the bookmark exists
            CheckBox1.Enabled = True
        Else
            'else if the bookmark doesnt exists then disable the bookmark controls
            CheckBox1.Enabled = False
        End If

        'if there is one or more history item then provide access
        If hiscache.Items.Count > 0 Then
            'Enable the history controls
            CheckBox2.Enabled = True
        Else
            'disable the history controls
            CheckBox2.Enabled = False
        End If

        'Setting up a filename for backup file
        TextBox1.Text = My.Computer.FileSystem.SpecialDirectories.Desktop + "\backup-" + My.Computer.Clock.LocalTime.Date.Day.ToString + "-" + My.Computer.Clock.LocalTime.Date.Month.ToString + "-" + My.Computer.Clock.LocalTime.Date.Year.ToString + ".yrcbck"


    End Sub

   
    ''' <summary>
    ''' Overload reachable through doworkbeforeupdate; it writes to the given path using whatever
    ''' checkbox states the form currently holds, shows no success message, and reports any failure
    ''' through a message box instead of throwing.
    ''' </summary>
    Protected Friend Sub dowork(path As String)
        'Procedure for backupmanager to doupdate
        TextBox1.Text = path
        ' Built from the GMT date, while the default file name in Load uses local time, so the two
        ' can differ near midnight; for example, GMT 3 March 2024 gives "3-3-2024", with no zero
        ' padding.
        Dim datestr As String = My.Computer.Clock.GmtTime.Date.Day.ToString + "-" + My.Computer.Clock.GmtTime.Date.Month.ToString + "-" + My.Computer.Clock.GmtTime.Date.Year.ToString
        Dim timestr As String = DateTime.Now.ToLongTimeString()
        Dim osname As String = My.Computer.Info.OSFullName
        Dim appvers As String = Application.ProductVersion
        Dim count As Integer

        Try
            ' writearray is cleared first so entries from an earlier run never leak into this
            ' file.
            writearray.Items.Clear()
            writearray.Items.Add(datestr)
            writearray.Items.Add(timestr)
            writearray.Items.Add(osname)

            ' Five header entries always come first, in this order: date, time, OS name, passkey
            ' or marker, app version; a reader of the file relies on those positions.
            If userpass = "" Then
                writearray.Items.Add("Nouserpass")
            Else
                writearray.Items.Add(userpass)
            End If

            writearray.Items.Add(appvers)

            'Adding the previous settings data to the writearray
            If CheckBox1.CheckState = CheckState.Checked Then
                ' A section with start and end tags is written only if the box is ticked and the
                ' collection is non-empty, so an empty selection produces no tags at all.
                If My.Settings.bkmcollection.Count > 0 Then
                    writearray.Items.Add("<Bookmarks>")
                    For Each item As String In My.Settings.bkmcollection
                        writearray.Items.Add(item)
                    Next
                    writearray.Items.Add("</Bookmarks>")
                End If
            End If

            If CheckBox2.CheckState = CheckState.Checked Then
                If hiscache.Items.Count > 0 Then
                    writearray.Items.Add("<History>")
                    ' Items are copied as the objects stored in hiscache, which Load filled with
                    ' URL strings.
                    For Each item In hiscache.Items
                        writearray.Items.Add(item)
                    Next
                    writearray.Items.Add("</History>")
                End If
            End If

            If CheckBox3.CheckState = CheckState.Checked Then
                writearray.Items.Add("<Searchengineurl>")
                ' The search URL at each index where the provider name equals currentsearchengine
                ' is written; with no match the tags enclose nothing, and with several matches
                ' each URL is written.
                For count = 0 To (My.Settings.searchprovidordb.Count - 1)
                    If My.Settings.searchprovidordb(count).ToString = My.Settings.currentsearchengine.ToString Then
                        writearray.Items.Add(My.Settings.searchenginestringcollection(count).ToString)
                    End If
                Next
                writearray.Items.Add("</Searchengineurl>")
                writearray.Items.Add("<Popupblocker>")
                writearray.Items.Add(My.Settings.popupblocker.ToString())
                writearray.Items.Add("</Popupblocker>")
                writearray.Items.Add("<Homepage>")
                ' An empty homepage is saved as about:blank, so the Homepage section always holds
                ' one entry.
                If My.Settings.homepage.Length <= 0 Then
                    writearray.Items.Add("about:blank")
                Else
                    writearray.Items.Add(My.Settings.homepage.ToString())
                End If
                writearray.Items.Add("</Homepage>")
                writearray.Items.Add("<Useragent>")
                ' When no custom user agent is set, the built-in string is written exactly as it
                ' stands.
                If My.Settings.newua.Length <= 0 Then
                    writearray.Items.Add("Mozilla/5.0 (# , DORRODEXSoftwareEngine/R9, Awesomium/1.7.1) AppleWebKit/537.15 (KHTML, like Gecko) Chrome/26.0 RenriVo/$ Safari/537.15 Firefox/20.0")

                Else
                    writearray.Items.Add(My.Settings.newua)
                End If
                writearray.Items.Add("</Useragent>")
            End If

            'Provide the underlying file stream to the 
            'StreamWriter constructor.
            Dim sw As StreamWriter = System.IO.File.CreateText(TextBox1.Text)

            ' Each list entry becomes one line of the file: it is encrypted on its own with the
            ' key gkey returns for paskey, then written as Base64, so line count equals entry
            ' count.
            For Each item In writearray.Items
                _crypto = New Crypto()
                Dim enc As String = _crypto.EncryptStringToBase64String(item, _crypto.gkey(paskey))
                sw.WriteLine(enc)
            Next

            sw.Close()
            ' Restores the idle state that disbleall set in Button2_Click, re-enabling the panels
            ' and the start button.
            enableall()
            decheght()
            ProgressBar1.Hide()
            Label1.Hide()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try


    End Sub

    ''' <summary>
    ''' Timer-driven overload used by the form itself; it writes to TextBox1.Text, then confirms
    ''' success and resets the progress bar so the next run starts from zero.
    ''' </summary>
    Private Sub dowork()
        'Procedure for backupmanager to doupdate

        Dim datestr As String = My.Computer.Clock.GmtTime.Date.Day.ToString + "-" + My.Computer.Clock.GmtTime.Date.Month.ToString + "-" + My.Computer.Clock.GmtTime.Date.Year.ToString
        Dim timestr As String = DateTime.Now.ToLongTimeString()
        Dim osname As String = My.Computer.Info.OSFullName
        Dim appvers As String = Application.ProductVersion
        Dim count As Integer

        Try
            writearray.Items.Clear()
            writearray.Items.Add(datestr)
            writearray.Items.Add(timestr)
            writearray.Items.Add(osname)

            If userpass = "" Then
                writearray.Items.Add("Nouserpass")
            Else
                writearray.Items.Add(userpass)
            End If

            writearray.Items.Add(appvers)

            'Adding the previous settings data to the writearray
            If CheckBox1.CheckState = CheckState.Checked Then
                If My.Settings.bkmcollection.Count > 0 Then
                    writearray.Items.Add("<Bookmarks>")
                    For Each item As String In My.Settings.bkmcollection
                        writearray.Items.Add(item)
                    Next
                    writearray.Items.Add("</Bookmarks>")
                End If
            End If

            If CheckBox2.CheckState = CheckState.Checked Then
                If hiscache.Items.Count > 0 Then
                    writearray.Items.Add("<History>")
                    For Each item In hiscache.Items
                        writearray.Items.Add(item)
                    Next
                    writearray.Items.Add("</History>")
                End If
            End If

            If CheckBox3.CheckState = CheckState.Checked Then
                writearray.Items.Add("<Searchengineurl>")
                For count = 0 To (My.Settings.searchprovidordb.Count - 1)
                    If My.Settings.searchprovidordb(count).ToString = My.Settings.currentsearchengine.ToString Then
                        writearray.Items.Add(My.Settings.searchenginestringcollection(count).ToString)
                    End If
                Next
                writearray.Items.Add("</Searchengineurl>")
                writearray.Items.Add("<Popupblocker>")
                writearray.Items.Add(My.Settings.popupblocker.ToString())
                writearray.Items.Add("</Popupblocker>")
                writearray.Items.Add("<Homepage>")
                ' Unlike the path overload, the homepage is written without the about:blank
                ' substitution, so an empty setting leaves an empty entry.
                writearray.Items.Add(My.Settings.homepage.ToString())
                writearray.Items.Add("</Homepage>")
                writearray.Items.Add("<Useragent>")
                If My.Settings.newua.Length <= 0 Then
                    writearray.Items.Add("Mozilla/5.0 (# , DORRODEXSoftwareEngine/R9, Awesomium/1.7.1) AppleWebKit/537.15 (KHTML, like Gecko) Chrome/26.0 RenriVo/$ Safari/537.15 Firefox/20.0")

                Else
                    writearray.Items.Add(My.Settings.newua)
                End If

                writearray.Items.Add("</Useragent>")
            End If

            'Provide the underlying file stream to the 
            'StreamWriter constructor.
            Dim sw As StreamWriter = System.IO.File.CreateText(TextBox1.Text)

            ' Same per-entry encryption as the path overload, so files from both overloads share
            ' one layout.
            For Each item In writearray.Items
                _crypto = New Crypto()
                Dim enc As String = _crypto.EncryptStringToBase64String(item, _crypto.gkey(paskey))
                sw.WriteLine(enc)
            Next

            sw.Close()
            ' The message repeats datestr and timestr, so the date shown is the GMT date stored in
            ' the file.
            MsgBox("Backup process successfully completed!" + vbNewLine + "Backup Synced to File:" + vbNewLine + TextBox1.Text + vbNewLine + vbNewLine + "Backup Synced on: " + datestr + " at " + timestr + vbNewLine + vbNewLine + "Backup Maker: DORRODEX Backup Manager" + vbNewLine + "Ver: " + appvers, MsgBoxStyle.Information)
            enableall()
            decheght()
            ProgressBar1.Hide()
            ProgressBar1.Value = 0
            Label1.Hide()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try


    End Sub

    ''' <summary>
    ''' Grows the form in steps of 3 until its height passes 573; from the 527 set in Load that
    ''' takes 16 steps and ends at 575.
    ''' </summary>
    Private Sub incheight()
        Button2.Hide()
        Button3.Hide()
        While Me.Height <= 573

            Me.Height = Me.Height + 3

        End While

        Button2.Show()
        Button3.Show()

    End Sub

    ''' <summary>
    ''' Only hides and reshows the two buttons; the form height is left as it is.
    ''' </summary>
    Private Sub decheght()
        Button2.Hide()
        Button3.Hide()

        Button2.Show()
        Button3.Show()
    End Sub

    'Sub routine to start backup process
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' At least one of the three categories must be ticked, otherwise nothing is started and
        ' the controls stay enabled.
        If CheckBox1.CheckState = CheckState.Unchecked And CheckBox2.CheckState = CheckState.Unchecked And CheckBox3.CheckState = CheckState.Unchecked Then
            MsgBox("Please select one or more information to backup!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        'Enleargig the form to show log on terminal
        incheight()

        'Show the progressbar and label seting up the notification for backup progress
        ProgressBar1.Show()
        ' The passkey prompt comes after the controls are disabled, so the form cannot be changed
        ' while the dialog is open, and the timer starts only once the prompt returns.
        Label1.Show()

        'Disble all user interaction controls while the backup progeess is running
        disbleall()

        'Asking user for password to backup
        userpass = InputBox("Please enter a strong passkey to protect backup from unauthorised access. This passkey will be asked at the time of restoration." + vbCrLf + vbCrLf + "Leave it blank if you don't want to add a passkey!", "Backup Security Pass:", "")

        'Enabling the timer to change the value of the progressbar
        Timer1.Enabled = True


    End Sub

    ''' <summary>
    ''' The inverse of disbleall: the panels and start button are enabled again and the stop button
    ''' is disabled.
    ''' </summary>
    Private Sub enableall()
        Panel2.Enabled = True
        Panel3.Enabled = True
        Button2.Enabled = True
        Button3.Enabled = False
    End Sub

    ''' <summary>
    ''' Leaves only Button3 usable, so the run can be cancelled but not restarted.
    ''' </summary>
    Private Sub disbleall()
        Panel2.Enabled = False
        Panel3.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = True
    End Sub

    ''' <summary>
    ''' Cancelling only works before the timer reaches its end, because dowork runs synchronously
    ''' inside the final tick.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim stopbackup = MsgBox("Are you sure you want to stop the backup process?", MsgBoxStyle.YesNo)
        If stopbackup = vbYes Then
            ProgressBar1.Hide()
            Label1.Hide()
            decheght()
            enableall()
            ' Stopping the timer prevents the tick that would call dowork, so no file is written.
            Timer1.Enabled = False
            ProgressBar1.Value = 0
        End If


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        '########################################################################################
        'This is the location of the saveFileDialog for export bookmark, export history items etc.
        'And we can reuse this for nearly evert app control.
        '########################################################################################
        Dim saveFileDialog1 As New SaveFileDialog
        saveFileDialog1.Title = "Save Backup As"
        saveFileDialog1.Filter = "DORRODEX Backup File(*.yrcbck)|*.yrcbck"
        ' The name has no extension; the dialog's filter supplies .yrcbck when the user saves with
        ' that filter selected.
        saveFileDialog1.FileName = "backup-" + My.Computer.Clock.LocalTime.Date.Day.ToString + "-" + My.Computer.Clock.LocalTime.Date.Month.ToString + "-" + My.Computer.Clock.LocalTime.Date.Year.ToString
        ' Cancelling keeps the previous TextBox1 path, which is then used as the target.
        If saveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            TextBox1.Text = saveFileDialog1.FileName
        End If

    End Sub

    'Sub to handle the changes in progress bar curing backup taking place
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Starting from 0, each tick adds 4: the bar reaches 100 on the 25th tick, and the 26th
        ' tick sees a value of at least 98, stops the timer and writes the file.
        If ProgressBar1.Value >= 98 Then
            Timer1.Enabled = False
            dowork()
        Else
            ProgressBar1.Value = ProgressBar1.Value + 4
        End If

        ' The label follows the value just set; for example, 48 is above 43 but not above 50,
        ' giving the classifying message. After dowork resets the value to 0, no branch matches
        ' and the text is left as it was.
        If ProgressBar1.Value > 95 Then
            Label1.Text = ("Finishing Backup...")
        ElseIf ProgressBar1.Value > 85 Then
            Label1.Text = ("Writing to file...")
        ElseIf ProgressBar1.Value > 77 Then
            Label1.Text = ("Signing the packets...")
        ElseIf ProgressBar1.Value > 62 Then
            Label1.Text = ("Encrypting the packets...")
        ElseIf ProgressBar1.Value > 50 Then
            Label1.Text = ("Tagging the bundles...")
        ElseIf ProgressBar1.Value > 43 Then
            Label1.Text = ("Classifying information into bundles...")
        ElseIf ProgressBar1.Value > 35 Then
            Label1.Text = ("Sorting the stack...")
        ElseIf ProgressBar1.Value > 26 Then
            Label1.Text = ("Making neccessary adjustments...")
        ElseIf ProgressBar1.Value > 15 Then
            Label1.Text = ("Copying item(s) to be copied...")
        ElseIf ProgressBar1.Value > 5 Then
            Label1.Text = ("Checking PC strength...")
        ElseIf ProgressBar1.Value > 1 Then
            Label1.Text = ("Collecting information on backup algorythm...")
        End If

    End Sub

End Class
