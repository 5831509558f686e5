' Stand-in for the TitleBarTabs library: one tab of a TitleBarTabs window. Its button on the strip
' selects it, the "x" next to it closes it; the caption follows the content form's Text, and the
' tab goes away when the content form closes.
Public Class TitleBarTab
    Private _content As Form
    Private _icon As Icon
    Public ReadOnly Property Parent As TitleBarTabs
    Friend ReadOnly Button As New ToolStripButton With {.AutoToolTip = True}
    Friend ReadOnly CloseButton As New ToolStripButton("x")

    Public Sub New(parent As TitleBarTabs)
        Me.Parent = parent
        AddHandler Button.Click, Sub() parent.SelectedTab = Me
        AddHandler CloseButton.Click, Sub() parent.Tabs.Remove(Me)
    End Sub

    Public Property Content As Form
        Get
            Return _content
        End Get
        Set(value As Form)
            _content = value
            value.TopLevel = False
            value.FormBorderStyle = FormBorderStyle.None
            value.Dock = DockStyle.Fill
            AddHandler value.TextChanged, Sub() ShowCaption()
            AddHandler value.FormClosed, Sub() Parent.Tabs.Remove(Me)
            AddHandler value.Disposed, Sub() Parent.Tabs.Remove(Me)
            ShowCaption()
        End Set
    End Property

    Public Property Icon As Icon
        Get
            Return _icon
        End Get
        Set(value As Icon)
            _icon = value
            Button.Image = If(value Is Nothing, Nothing, value.ToBitmap())
        End Set
    End Property

    Public ReadOnly Property Caption As String
        Get
            Return If(_content Is Nothing, "", _content.Text)
        End Get
    End Property

    Private Sub ShowCaption()
        Dim c = Caption
        ' & is doubled, or the tool strip takes it for a mnemonic and hides it.
        Button.Text = If(c.Length > 30, c.Substring(0, 30) & "...", c).Replace("&", "&&")
        Button.ToolTipText = c
        Parent.Caption(Me)
    End Sub
End Class
