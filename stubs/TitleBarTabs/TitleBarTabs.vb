' Stand-in for the TitleBarTabs library (no package serves it): a form with a plain tab strip
' above a tab area; each tab shows its Content form docked inside the window. Nothing is drawn
' into the title bar. Only the members the browser calls.
Imports System.Collections.ObjectModel

Public Class TitleBarTabs
    Inherits Form

    Private ReadOnly strip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
    Private ReadOnly area As New Panel With {.Dock = DockStyle.Fill}
    Private _selected As TitleBarTab
    Public ReadOnly Property Tabs As TabList

    Public Sub New()
        Tabs = New TabList(Me)
        Controls.Add(area)
        Controls.Add(strip)
        Size = New Size(1000, 700)
    End Sub

    Public Property SelectedTab As TitleBarTab
        Get
            Return _selected
        End Get
        Set(value As TitleBarTab)
            _selected = value
            For Each t In Tabs
                t.Button.Checked = t Is value
                If t.Content IsNot Nothing AndAlso Not t.Content.IsDisposed Then t.Content.Visible = t Is value
            Next
            If value IsNot Nothing Then
                If value.Content IsNot Nothing Then value.Content.BringToFront()
                Text = value.Caption
            End If
        End Set
    End Property

    Public Sub ResizeTabContents(tab As TitleBarTab)
        If tab IsNot Nothing AndAlso tab.Content IsNot Nothing Then tab.Content.Bounds = area.ClientRectangle
    End Sub

    Friend Sub Attach(tab As TitleBarTab)
        strip.Items.Add(tab.Button)
        strip.Items.Add(tab.CloseButton)
        If tab.Content IsNot Nothing Then
            area.Controls.Add(tab.Content)
            tab.Content.Show()
        End If
        If _selected Is Nothing Then SelectedTab = tab
    End Sub

    Friend Sub Detach(tab As TitleBarTab, index As Integer)
        strip.Items.Remove(tab.Button)
        strip.Items.Remove(tab.CloseButton)
        If tab.Content IsNot Nothing AndAlso Not tab.Content.IsDisposed Then
            area.Controls.Remove(tab.Content)
            tab.Content.Close()
        End If
        If Tabs.Count = 0 Then
            _selected = Nothing
            Close()
        ElseIf tab Is _selected Then
            SelectedTab = Tabs(Math.Min(index, Tabs.Count - 1))
        End If
    End Sub

    Friend Sub Caption(tab As TitleBarTab)
        If tab Is _selected Then Text = tab.Caption
    End Sub

    Public Class TabList
        Inherits Collection(Of TitleBarTab)
        Private ReadOnly owner As TitleBarTabs
        Friend Sub New(owner As TitleBarTabs)
            Me.owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As TitleBarTab)
            MyBase.InsertItem(index, item)
            owner.Attach(item)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            owner.Detach(item, index)
        End Sub
    End Class
End Class
