Imports MySql.Data.MySqlClient
Public Class login_datasync
    ''' <summary>
    ''' Signs in on the sync server's account table, which stands in for the sign-in service: an
    ''' unknown e-mail gets a new account, a known one needs its password. Only a hash of the
    ''' password is stored. Returns "" once signed in (the account is kept in the settings), else
    ''' why it was refused.
    ''' </summary>
    Friend Shared Function signin(email As String, password As String) As String
        email = email.Trim.ToLower
        If Not IsValidEmailFormat(email) Then Return "This isn't a valid e-mail address!"
        If password = "" Then Return "Please provide your password!"
        Dim hash As String = sync.passhash(email, password)
        Using con As MySqlConnection = sync.syncconnection()
            con.Open()
            Dim stored As Object = sync.storedhash(con, email)
            If stored Is Nothing Then
                Dim cmd As New MySqlCommand("INSERT INTO account (email, passhash) VALUES (@email, @passhash)", con)
                cmd.Parameters.AddWithValue("@email", email)
                cmd.Parameters.AddWithValue("@passhash", hash)
                cmd.ExecuteNonQuery()
            ElseIf Not hash.Equals(stored) Then
                Return "Wrong password!"
            End If
        End Using
        My.Settings.syncaccount = email
        My.Settings.syncaccountpassword = hash
        Return ""
    End Function

    Private Sub login_datasync_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextBox1.Text = My.Settings.syncaccount
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim refused As String
        Try
            refused = signin(TextBox1.Text, TextBox2.Text)
        Catch ex As Exception
            My.Settings.logs.Add("Data Sync Sign In²²" & ex.Message)
            refused = "The sync server can't be reached: " & ex.Message
        End Try
        If refused = "" Then
            Close()
            sync.Show()
        Else
            Label3.Text = refused
            TextBox2.Clear()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
