' Answers the modal boxes (MsgBox, MessageBox, InputBox) the forms open while a test drives
' them: each reply in turn is typed into the box's text field, or names the button to press.
Friend Module Dialogs
    Friend Function Answer(replies As IEnumerable(Of String), action As Action) As Integer
        Dim queue As New Queue(Of String)(replies)
        Dim answered As Integer = 0
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                               If box Is Nothing Then Return
                               Dim reply As String = If(queue.Count > 0, queue.Dequeue(), Nothing)
                               answered += 1
                               Dim buttons = box.Controls.OfType(Of Button)().ToList()
                               Dim field = box.Controls.OfType(Of TextBox)().FirstOrDefault()
                               If reply Is Nothing Then
                                   box.Close()
                               ElseIf field IsNot Nothing Then
                                   field.Text = reply
                                   buttons.First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                               Else
                                   Dim b = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = reply)
                                   If b Is Nothing Then b = buttons.First()
                                   b.PerformClick()
                               End If
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return answered
    End Function
End Module
