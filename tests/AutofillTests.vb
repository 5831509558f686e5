Imports RENRIVO

<Collection("windows")>
Public Class AutofillTests

    <Fact>
    Public Sub AHostRemovedInTheExceptionListIsNoLongerFilled()
        Dim s = RENRIVO.My.Settings
        s.af = New DataTable("Autofill")
        For Each c In {"URL", "Email", "Password", "emailtag", "pwdtag"}
            s.af.Columns.Add(c, GetType(String))
        Next
        s.af.Rows.Add("localhost", "me@example.org", "x", "email", "pwd")
        s.af.Rows.Add("example.org", "you@example.org", "y", "email", "pwd")
        s.af.Rows.Add("localhost", "other@example.org", "z", "email", "pwd")
        s.autofillhosts.Clear()
        s.autofillhosts.AddRange({"localhost", "example.org", "localhost"})

        Dim f As New autofillexception
        f.Show()
        Assert.Equal({"localhost", "example.org"}, f.ListBox1.Items.Cast(Of String)().ToArray())
        f.ListBox1.SelectedItem = "localhost"
        f.Button1.PerformClick()

        Assert.False(s.autofillhosts.Contains("localhost"))
        Assert.Equal({"example.org"}, s.af.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString).ToArray())
        Assert.Equal({"example.org"}, f.ListBox1.Items.Cast(Of String)().ToArray())
    End Sub
End Class
