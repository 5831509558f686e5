Public Class mainform
    ' The tab window is the browser's window: when it closes and no other browser window is
    ' open, the hidden host stp closes too and the program ends.
    Private Sub mainform_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not Application.OpenForms.OfType(Of newinstance)().Any(Function(f) f.TopLevel) Then stp.Close()
    End Sub
End Class
