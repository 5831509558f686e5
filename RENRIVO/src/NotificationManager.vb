''' <summary>
''' Shows a notice for a while: in a tab's notification bar, or as a bar above any other view.
''' </summary>
Module NotificationManager
    Friend Sub Show(ByVal view As Control, ByVal text As String, ByVal color As Color, ByVal milliseconds As Integer)
        Dim tab As newinstance = TryCast(view.FindForm(), newinstance)
        If tab IsNot Nothing Then
            tab.notificationtext.Text = text
            tab.notificationtext.ForeColor = color
            tab.notificationbox.Show()
            tab.notificationout.Interval = milliseconds
            tab.notificationout.Start()
            Return
        End If
        Dim bar As New Label With {.Text = text, .ForeColor = color, .BackColor = Drawing.Color.WhiteSmoke, .Dock = DockStyle.Top, .Height = 40}
        view.Parent.Controls.Add(bar)
        Dim out As New Timer With {.Interval = milliseconds}
        AddHandler out.Tick, Sub()
                                 out.Dispose()
                                 bar.Dispose()
                             End Sub
        out.Start()
    End Sub
End Module
