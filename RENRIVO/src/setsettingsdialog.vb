''' <summary>
''' Sets first-run browser options: the load handler fills the option controls with defaults, and
''' Button5 copies them into My.Settings, saves them, starts reweb.exe from the startup folder with
''' a settings-change argument, and exits this application.
''' </summary>
Public Class setsettingsdialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub setsettingsdialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        se.Text = "Google"
        pb.Text = "True"
        ss.Text = "True"
        yd.Text = "True"
        webgl.Text = "True"
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            My.Settings.homepage = TextBox1.Text
            ' When se has no selected entry, SelectedIndex is -1 and Item throws, sending control
            ' to the Catch block.
            My.Settings.currentsearchstring = My.Settings.searchenginestringcollection.Item(se.SelectedIndex).ToString
            ' Convert.ToBoolean accepts only "True" or "False" (any case, trimmed), so other text
            ' throws a FormatException.
            My.Settings.popupblocker = Convert.ToBoolean(pb.Text)
            My.Settings.smoothscroll = Convert.ToBoolean(ss.Text)
            My.Settings.youtubedownloadee = Convert.ToBoolean(yd.Text)
            My.Settings.webgl = Convert.ToBoolean(webgl.Text)
            My.Settings.first = False
            My.Settings.Save()
            Process.Start(IO.Path.Combine(Application.StartupPath, "reweb.exe"), "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE")
            Application.Exit()
        Catch ex As Exception
            ' On any failure, reweb.exe is still started and the application still exits, and this
            ' block calls no Save.
            My.Settings.first = False
            Process.Start(IO.Path.Combine(Application.StartupPath, "reweb.exe"), "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE")
            Application.Exit()
        End Try
    End Sub
End Class
