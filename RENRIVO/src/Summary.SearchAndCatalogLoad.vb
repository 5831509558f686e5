' Loads the summary form's history and download caches from XML catalogs, and fills a downloads
' grid that can be filtered by file name. summary_Load reads the text of each URL element in
' appdata.YHIST into hiscache and in appdata.YDOWN into downcache. When a catalog is missing, it
' writes a new one instead, then starts historyloader. DataGridView3 is filled either by
' downloadsloader, which runs on a background thread and posts every cached entry and progress
' updates to the UI with BeginInvoke, or by finddownloads, which posts only entries whose file
' name contains the search text. Both split each entry on ²² into file, URL and date columns. The
' other handlers give the search boxes grey placeholder text and the picture buttons a hover
' background, and send Enter in three boxes to their search methods.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Xml
Imports Awesomium.Core
Imports MySql.Data.MySqlClient

Partial Public Class summary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' History search box with the placeholder " Search History". TextBox1, TextBox2 and TextBox3
    ''' also take this box's font family and size when they switch between the placeholder style and
    ''' the typing style.
    ''' </summary>
    Friend WithEvents urlTextBox As System.Windows.Forms.TextBox
    Private WithEvents options As System.Windows.Forms.PictureBox
    Friend WithEvents historyloader As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Fills DataGridView3 from downcache off the UI thread. finddownloads starts it only when
    ''' TextBox2 is empty.
    ''' </summary>
    Friend WithEvents downloadsloader As System.ComponentModel.BackgroundWorker
    Private WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Rows are always added as file name, URL, date, so the grid's first three columns must be in
    ''' that order.
    ''' </summary>
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Private WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Downloads search box. Enter in it runs finddownloads, and its text is the file name filter.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Private WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox


#Region "Downloads Manager"

    ''' <summary>
    ''' Rebuilds DataGridView3 from downcache. An empty TextBox2 hands the full reload to
    ''' downloadsloader. Any other text lists only the entries whose file name contains it. Called
    ''' from TextBox2_KeyDown, so it runs on the UI thread.
    ''' </summary>
    Private Sub finddownloads()

        'This should not find history, but search with in the history
        DataGridView3.Rows.Clear()
        'THis will find the text in the search at index row cell and select the row

        'If textbox is blank
        If TextBox2.Text = "" Then
            ' RunWorkerAsync throws InvalidOperationException while the worker is still running,
            ' so a busy loader is left to finish its own load instead of being restarted.
            If Not downloadsloader.IsBusy Then downloadsloader.RunWorkerAsync()
            Exit Sub
        End If

        'Spool through history
        If downcache.Items.Count <> 0 Then

            ' Walks the cache from the last item to the first, so the most recently added entry
            ' ends up in the top row. downloadsloader uses the same order.
            For hcount = downcache.Items.Count - 1 To 0 Step -1

                ' Each entry is FILE²²URL²²DATE, as stp.writedownload stores it. An entry without
                ' ²² gives -1 here and the Substring below throws.
                Dim startpos As Integer = downcache.Items(hcount).IndexOf("²²")
                ' One past the last delimiter, which is the first index of DATE when the entry
                ' holds exactly two delimiters.
                Dim endpos As Integer = downcache.Items(hcount).LastIndexOf("²²") + 2
                ' Searching from one character past the end of the first delimiter assumes URL
                ' is at least one character long. For "a²²b²²c" this gives 4 + 2 = 6, the start
                ' of DATE.
                Dim startpos2 As Integer = downcache.Items(hcount).IndexOf("²²", downcache.Items(hcount).IndexOf("²²") + 3) + 2

                'Main(FILE ²² URL ²² DATE)

                'Only add to even if text box is blank. otherwise only things that match will display
                'If you hit enter in text box and the data goes away... something is broke.
                'and you will have to scan it

                Dim filename As String = downcache.Items(hcount).Substring(0, startpos)

                ' For "a²²b²²c", startpos is 1 and endpos is 6, so the length is 6 - 1 - 4 = 1 and
                ' url is "b". The 4 takes away the widths of both delimiters.
                Dim url As String = downcache.Items(hcount).Substring(startpos + 2, endpos - startpos - 4)


                ' For "a²²b²²c", removing the first 6 characters leaves the date "c".
                Dim dt As String = downcache.Items(hcount).Remove(0, startpos2)




                ' Only the file name is matched, and Contains is case-sensitive. BeginInvoke queues the
                ' row, so rows appear after this method returns.
                If filename.Contains(TextBox2.Text) Then DataGridView3.BeginInvoke(New Action(Sub()
                                                                                              DataGridView3.Rows.Add(filename, url, dt)

                                                                                          End Sub))


            Next
        End If

    End Sub

#End Region


#Region "Options drop down button"

    ''' <summary>
    ''' Clicking the options picture makes the same findhistory call that Enter in urlTextBox makes.
    ''' </summary>
    Private Sub options_Click(sender As Object, e As EventArgs) Handles options.Click
        findhistory()
    End Sub

    Private Sub options_MouseEnter(sender As Object, e As EventArgs) Handles options.MouseEnter
        ' The hover image shows only while the pointer is over the button and is cleared on leave.
        ' The PictureBox1 to PictureBox3 handlers follow the same pair.
        options.BackgroundImage = My.Resources.ButtonHoverBackground
    End Sub

    Private Sub options_MouseLeave(sender As Object, e As EventArgs) Handles options.MouseLeave
        options.BackgroundImage = Nothing
    End Sub

#End Region

#Region "URL Address bar textboxes"

    Private Sub urlTextBox_GotFocus(sender As Object, e As EventArgs) Handles urlTextBox.GotFocus
        ' The comparison is exact, leading space included, so only the untouched placeholder is
        ' cleared. Typed text then shows in regular Gray, and the placeholder shows in italic
        ' DarkGray.
        If urlTextBox.Text = " Search History" Then
            urlTextBox.Font = New System.Drawing.Font(urlTextBox.Font.FontFamily, urlTextBox.Font.Size, Drawing.FontStyle.Regular)
            urlTextBox.ForeColor = System.Drawing.Color.Gray
            urlTextBox.Text = ""
        End If
    End Sub

    Private Sub urlTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles urlTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then findhistory()
    End Sub

    Private Sub urlTextBox_LostFocus(sender As Object, e As EventArgs) Handles urlTextBox.LostFocus
        ' Only a completely empty box gets the placeholder back. A box holding just spaces keeps
        ' them.
        If urlTextBox.Text = "" Then
            urlTextBox.Font = New Font(urlTextBox.Font.FontFamily, urlTextBox.Font.Size, Drawing.FontStyle.Italic)
            urlTextBox.ForeColor = Color.DarkGray
            urlTextBox.Text = " Search History"

        End If
    End Sub

    Private Sub urlTextBox_TextChanged(sender As Object, e As EventArgs) Handles urlTextBox.TextChanged

    End Sub
#End Region

#Region "Menu buttons"

    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.BackgroundImage = My.Resources.ButtonHoverBackground
    End Sub
    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackgroundImage = Nothing
    End Sub
    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        PictureBox2.BackgroundImage = My.Resources.ButtonHoverBackground
    End Sub
    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.BackgroundImage = Nothing
    End Sub
    Private Sub PictureBox3_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox3.MouseEnter
        PictureBox3.BackgroundImage = My.Resources.ButtonHoverBackground
    End Sub
    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.BackgroundImage = Nothing
    End Sub
#End Region

#Region "Bookmark Manager"

    Private Sub TextBox3_GotFocus(sender As Object, e As EventArgs) Handles TextBox3.GotFocus
        If TextBox3.Text = " Search Notes" Then
            ' This box has no KeyDown handler, so Enter here starts no search.
            TextBox3.Font = New System.Drawing.Font(urlTextBox.Font.FontFamily, urlTextBox.Font.Size, Drawing.FontStyle.Regular)
            TextBox3.ForeColor = System.Drawing.Color.Gray
            TextBox3.Text = ""
        End If
    End Sub

    Private Sub TextBox3_LostFocus(sender As Object, e As EventArgs) Handles TextBox3.LostFocus
        If TextBox3.Text = "" Then
            TextBox3.Font = New Font(urlTextBox.Font.FontFamily, urlTextBox.Font.Size, Drawing.FontStyle.Italic)
            TextBox3.ForeColor = Color.DarkGray
            TextBox3.Text = " Search Notes"

        End If
    End Sub


    Private Sub TextBox1_GotFocus(sender As Object, e As EventArgs) Handles TextBox1.GotFocus
        If TextBox1.Text = " Search Bookmarks" Then
            TextBox1.Font = New System.Drawing.Font(urlTextBox.Font.FontFamily, urlTextBox.Font.Size, Drawing.FontStyle.Regular)
            TextBox1.ForeColor = System.Drawing.Color.Gray
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        ' Enter runs findbkm with the bookmark box's current text in place.
        If e.KeyCode = Keys.Enter Then findbkm()
    End Sub

    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles TextBox1.LostFocus
        If TextBox1.Text = "" Then
            TextBox1.Font = New Font(urlTextBox.Font.FontFamily, urlTextBox.Font.Size, Drawing.FontStyle.Italic)
            TextBox1.ForeColor = Color.DarkGray
            TextBox1.Text = " Search Bookmarks"

        End If
    End Sub

#End Region

#Region "Downloads Manager"

    Private Sub TextBox2_GotFocus(sender As Object, e As EventArgs) Handles TextBox2.GotFocus
        If TextBox2.Text = " Search Downloads" Then
            TextBox2.Font = New System.Drawing.Font(urlTextBox.Font.FontFamily, urlTextBox.Font.Size, Drawing.FontStyle.Regular)
            TextBox2.ForeColor = System.Drawing.Color.Gray
            TextBox2.Text = ""
        End If
    End Sub

    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        ' Enter arrives only while the box has focus, after GotFocus has already removed an
        ' untouched placeholder, so the filter is what the user typed.
        If e.KeyCode = Keys.Enter Then finddownloads()
    End Sub

    Private Sub TextBox2_LostFocus(sender As Object, e As EventArgs) Handles TextBox2.LostFocus
        If TextBox2.Text = "" Then
            TextBox2.Font = New Font(urlTextBox.Font.FontFamily, urlTextBox.Font.Size, Drawing.FontStyle.Italic)
            TextBox2.ForeColor = Color.DarkGray
            TextBox2.Text = " Search Downloads"

        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged

    End Sub


    ''' <summary>
    ''' Runs on a thread-pool thread, so every change to DataGridView3, ProgressBar1 and Label2 is
    ''' posted to the UI thread with BeginInvoke. downcache.Items is read directly from this thread.
    ''' </summary>
    Private Sub downloadsloader_DoWork(sender As Object, e As DoWorkEventArgs) Handles downloadsloader.DoWork
        Try


            If downcache.Items.Count <> 0 Then

                ' Each entry is split with the same index arithmetic as finddownloads. A malformed
                ' entry throws, which jumps to Catch and ends the load, while rows already queued
                ' still appear.
                For hcount = downcache.Items.Count - 1 To 0 Step -1

                    Dim startpos As Integer = downcache.Items(hcount).IndexOf("²²")
                    Dim endpos As Integer = downcache.Items(hcount).LastIndexOf("²²") + 2
                    Dim startpos2 As Integer = downcache.Items(hcount).IndexOf("²²", downcache.Items(hcount).IndexOf("²²") + 3) + 2

                    'Main(FILE ²² URL ²² DATE)

                    Dim filename As String = downcache.Items(hcount).Substring(0, startpos)

                    Dim url As String = downcache.Items(hcount).Substring(startpos + 2, endpos - startpos - 4)


                    Dim dt As String = downcache.Items(hcount).Remove(0, startpos2)


                    ' filename, url and dt are declared inside the loop body, so each queued
                    ' lambda adds the values from its own iteration.
                    DataGridView3.BeginInvoke(New Action(Sub()
                                                             DataGridView3.Rows.Add(filename, url, dt)

                                                         End Sub))

                    TextBox2.BeginInvoke(New Action(Sub()
                                                        ProgressBar1.Increment(1)
                                                        ' The percentage comes from the bar's Value, not
                                                        ' from hcount. With 8 entries and a bar that started
                                                        ' at 0, the third update gives 100 / 8 * 3 = 37.5,
                                                        ' shown as "Loading... 37.5 / 100%". Count is read
                                                        ' when the lambda runs on the UI thread.
                                                        Dim perct = (100 / downcache.Items.Count) * ProgressBar1.Value
                                                        Label2.Text = "Loading... " & Math.Round(perct, 1) & " / 100%"

                                                    End Sub
                                        ))
                Next

            End If
        Catch ex As Exception
            ' The message box is shown from the worker thread, and the worker then finishes
            ' normally.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub
#End Region

    Private Sub BackupManagerToolStripMenuItem_LocationChanged(sender As Object, e As EventArgs) Handles BackupManagerToolStripMenuItem.LocationChanged

    End Sub
    ''' <summary>
    ''' Loads the history catalog, then the downloads catalog, then starts historyloader. A missing
    ''' or unwritable catalog is reported but does not stop the later steps.
    ''' </summary>
    Private Sub summary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Summary - Loading please wait..."
        ' The form stays disabled with a wait cursor for the whole load. Nothing in this method
        ' turns them back.
        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor


        If System.IO.File.Exists(stp.WebSessionProvider1.DataPath & "\appdata.YHIST") Then


            Dim reader As XmlTextReader = New XmlTextReader(stp.WebSessionProvider1.DataPath & "\appdata.YHIST")
            ' With no resolver, the reader does not fetch external DTDs or entities the file
            ' refers to.
            reader.XmlResolver = Nothing
            ' Parse the file and display each of the nodes. 
            While (reader.Read())
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        ' URL elements match by name at any depth, and their parent is not
                        ' checked. Each match becomes one hiscache item, in document order.
                        If reader.Name = "URL" Then
                            ' ReadElementContentAsString returns the element's text, with & read
                            ' back from "&amp;". It also moves the reader past the end tag.
                            hiscache.Items.Add(reader.ReadElementContentAsString)
                        End If


                End Select
            End While
            reader.Close()

            'Load history into cache
        Else
            MsgBox("Cannot locate the history catalog on disk!" & vbNewLine & _
                   "Unable to load browser history." & vbNewLine & _
                   "The error is now fixed but the history slots have been lost!", MsgBoxStyle.Information)

            'File is lost so create a new one in the same location
            Try
                ' The missing catalog is rebuilt from My.Settings.historycollection. In this
                ' branch hiscache gets none of those entries, so it stays as it was before the
                ' load.
                Dim settings As New XmlWriterSettings()
                ' Indentation puts whitespace between URL elements, and the read loop steps over
                ' that whitespace after each ReadElementContentAsString.
                settings.Indent = True

                Dim writer As XmlWriter = XmlWriter.Create(stp.WebSessionProvider1.DataPath & "\appdata.YHIST", settings)
                With writer
                    .WriteStartDocument()
                    .WriteComment("DORRODEX Weblink Software Engine Rapid 9")
                    .WriteStartElement("User_History_Backup")

                    'Loop the saved Slots and add to property
                    If My.Settings.historycollection.Count > 0 Then
                        For Each item In My.Settings.historycollection
                            .WriteStartElement("URL")
                            .WriteString(item)
                            .WriteEndElement()
                        Next
                        ' The setting is emptied only after all of its entries have been written
                        ' to the new catalog.
                        My.Settings.historycollection.Clear()
                    Else
                        ' WriteEndDocument closes any open elements, so an empty collection yields
                        ' an empty User_History_Backup root element.
                        .WriteEndDocument()
                        .Close()
                        ' Exit Try skips the second close below; the downloads catalog is still
                        ' read and historyloader still started.
                        Exit Try
                    End If

                    'End file 
                    .WriteEndDocument()
                    .Close()
                End With
            Catch ex As Exception
                ' Catches a failure in creating or writing the catalog, and the load goes on to
                ' the downloads catalog.
                MsgBox("There seems to be a file system error, cannot write user data!" & vbNewLine & _
                       "Information: " & ex.Message, MsgBoxStyle.Critical)
            End Try
        End If

        'Load downcache
        If System.IO.File.Exists(stp.WebSessionProvider1.DataPath & "\appdata.YDOWN") Then

            Dim reader As XmlTextReader = New XmlTextReader(stp.WebSessionProvider1.DataPath & "\appdata.YDOWN")
            reader.XmlResolver = Nothing
            ' Parse the file and display each of the nodes. 
            While (reader.Read())
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        If reader.Name = "URL" Then
                            ' Each URL text is one FILE²²URL²²DATE string that finddownloads and
                            ' downloadsloader later split.
                            downcache.Items.Add(reader.ReadElementContentAsString)
                        End If


                End Select
            End While
            reader.Close()

        Else
            MsgBox("Cannot locate the downloads catalog on disk!" & vbNewLine & _
                   "Unable to load browser history." & vbNewLine & _
                   "The error is now fixed but the history slots have been lost!", MsgBoxStyle.Information)

            'File is lost so create a new one in the same location
            Try
                Dim settings As New XmlWriterSettings()
                settings.Indent = True

                ' The downloads catalog is rebuilt from whatever downcache holds at this point.
                ' The read branch did not run, so nothing from disk has been added to it.
                Dim writer As XmlWriter = XmlWriter.Create(stp.WebSessionProvider1.DataPath & "\appdata.YDOWN", settings)
                With writer
                    .WriteStartDocument()
                    .WriteComment("DORRODEX Weblink Software Engine Rapid 9")
                    .WriteStartElement("User_Download_Backup")

                    'Loop the saved Slots and add to property
                    If downcache.Items.Count > 0 Then
                        For Each item In downcache.Items
                            .WriteStartElement("URL")
                            .WriteString(item)
                            .WriteEndElement()
                        Next
                    Else
                        .WriteEndDocument()
                        .Close()
                        ' As with history, Exit Try goes on to start historyloader.
                        Exit Try
                    End If

                    'End file 
                    .WriteEndDocument()
                    .Close()
                End With
            Catch ex As Exception
                ' As with history, the error is only reported, and historyloader is still started
                ' below.
                MsgBox("There seems to be a file system error, cannot write user data!" & vbNewLine & _
                       "Information: " & ex.Message, MsgBoxStyle.Critical)
            End Try
        End If


        ' Started once per load with no IsBusy check.
        historyloader.RunWorkerAsync()


    End Sub
End Class
