Imports System.Collections.Specialized
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Public Class sync
    ' The synced tables, in the order of the item lists that exchange takes and returns.
    Private Shared ReadOnly tables As String() = {"bookmarks", "history", "notes"}

    Friend Shared Function syncconnection() As MySqlConnection
        Dim csb As New MySqlConnectionStringBuilder
        csb.Server = My.Settings.syncserver
        csb.Port = My.Settings.syncport
        csb.Database = My.Settings.syncdatabase
        csb.UserID = My.Settings.syncuser
        csb.Password = My.Settings.syncpassword
        Return New MySqlConnection(csb.ConnectionString)
    End Function

    ''' <summary>The password hash the account table keeps for the e-mail, or Nothing for an unknown one.</summary>
    Friend Shared Function storedhash(con As MySqlConnection, email As String) As Object
        Dim cmd As New MySqlCommand("SELECT passhash FROM account WHERE email = @email", con)
        cmd.Parameters.AddWithValue("@email", email)
        Return cmd.ExecuteScalar()
    End Function

    Friend Shared Function passhash(email As String, password As String) As String
        Using kdf As New Security.Cryptography.Rfc2898DeriveBytes(password, System.Text.Encoding.UTF8.GetBytes("weblinksync:" & email), 10000)
            Return Convert.ToBase64String(kdf.GetBytes(32))
        End Using
    End Function

    ''' <summary>
    ''' Uploads the local items of each table for the account (rows the server has are kept once)
    ''' and returns all of the account's items on the server. Refuses an account whose password
    ''' hash doesn't match the account table.
    ''' </summary>
    Friend Shared Function exchange(account As String, hash As String, local As String()()) As String()()
        Dim server(tables.Length - 1)() As String
        Using con As MySqlConnection = syncconnection()
            con.Open()
            If Not hash.Equals(storedhash(con, account)) Then Throw New Exception("The account " & account & " isn't known with this password, please sign in again.")
            Using tx As MySqlTransaction = con.BeginTransaction()
                For t As Integer = 0 To tables.Length - 1
                    Dim up As New MySqlCommand("INSERT IGNORE INTO " & tables(t) & " (account, item) VALUES (@account, @item)", con, tx)
                    up.Parameters.AddWithValue("@account", account)
                    up.Parameters.Add("@item", MySqlDbType.Text)
                    For Each item As String In local(t)
                        up.Parameters("@item").Value = item
                        up.ExecuteNonQuery()
                    Next
                Next
                tx.Commit()
            End Using
            For t As Integer = 0 To tables.Length - 1
                Dim down As New MySqlCommand("SELECT item FROM " & tables(t) & " WHERE account = @account", con)
                down.Parameters.AddWithValue("@account", account)
                Dim items As New List(Of String)
                Using r As MySqlDataReader = down.ExecuteReader()
                    While r.Read()
                        items.Add(r.GetString(0))
                    End While
                End Using
                server(t) = items.ToArray()
            Next
        End Using
        Return server
    End Function

    ''' <summary>Adds to a local collection the server's items it lacks, all at once through add where one is given.</summary>
    Friend Shared Sub merge(local As StringCollection, server As String(), Optional add As Action(Of String()) = Nothing)
        Dim missing As String() = server.Where(Function(item) Not local.Contains(item)).Distinct.ToArray
        If add Is Nothing Then local.AddRange(missing) Else add(missing)
    End Sub

    ''' <summary>
    ''' Starts a sync off the UI thread; without a signed-in account it opens the sign-in instead.
    ''' </summary>
    Friend Sub startsync()
        If My.Settings.syncaccount = "" Then
            login_datasync.Show()
            Close()
        ElseIf Not stp.issyncing Then
            stp.issyncing = True
            stp.syncstatus = False
            showstate()
            BackgroundWorker1.RunWorkerAsync(New Object() {My.Settings.syncaccount, My.Settings.syncaccountpassword,
                New String()() {My.Settings.bkmcollection.Cast(Of String).ToArray, My.Settings.historycollection.Cast(Of String).ToArray, My.Settings.notes.Cast(Of String).ToArray}})
        End If
    End Sub

    Private Sub showstate()
        Label1.Text = "Signed in as " & My.Settings.syncaccount
        If stp.issyncing Then
            Label2.Text = "Syncing..."
        ElseIf stp.syncstatus Then
            Label2.Text = "Sync complete: bookmarks, history and notes are up to date."
        Else
            Label2.Text = "Not synced yet."
        End If
    End Sub

    Private Sub sync_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        startsync()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        startsync()
    End Sub

    ''' <summary>Opens the notes preview listing each note, split into title and body as the summary's notes list splits them.</summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim preview As New notespreview
        For Each n As String In My.Settings.notes
            preview.DataGridView1.Rows.Add(n.Substring(0, n.IndexOf("²²")), n.Substring(n.LastIndexOf("²²") + 2))
        Next
        preview.Show()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim args As Object() = e.Argument
        e.Result = exchange(args(0), args(1), args(2))
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            My.Settings.logs.Add("Data Sync²²" & e.Error.Message)
        Else
            Dim server As String()() = e.Result
            merge(My.Settings.bkmcollection, server(0))
            merge(My.Settings.historycollection, server(1), AddressOf stp.addhistory)
            merge(My.Settings.notes, server(2))
            stp.syncstatus = True
        End If
        stp.issyncing = False
        If Not IsDisposed Then
            showstate()
            If e.Error IsNot Nothing Then Label2.Text = "Sync failed: " & e.Error.Message
        End If
    End Sub
End Class
