Imports System.Reflection

<Assembly: Tests.FreshState>

''' <summary>
''' Before each test, the state a fresh start of the browser has: the settings at their defaults,
''' no window left open by an earlier test, and the hidden host stp (a new one has no data folder,
''' since only the first one initialises the engine and sets it) on a fresh data folder. Every test
''' runs on the one UI thread (see WindowThread). A box still open after some seconds that no test
''' answers is closed, so that no run waits on it.
''' </summary>
<AttributeUsage(AttributeTargets.Assembly)>
Public NotInheritable Class FreshStateAttribute
    Inherits Xunit.Sdk.BeforeAfterTestAttribute

    Private Shared ui As Threading.Thread
    Private Shared closer As Threading.Timer
    Private Shared ReadOnly seen As New Dictionary(Of Form, Date)

    Public Overrides Sub Before(m As MethodInfo)
        If ui Is Nothing Then ui = Threading.Thread.CurrentThread
        If ui IsNot Threading.Thread.CurrentThread Then Throw New InvalidOperationException("The tests must all run on the one UI thread.")
        If closer Is Nothing Then closer = New Threading.Timer(AddressOf CloseUnanswered, Nothing, 1000, 1000)
        Application.DoEvents()
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        ' Mono's Reset keeps what an earlier run saved until a setting has been read once.
        Dim loaded = RENRIVO.My.Settings.af
        RENRIVO.My.Settings.Reset()
        WindowThread.FreshDataFolder()
    End Sub

    Public Overrides Sub After(m As MethodInfo)
        ' Tray icons (the download manager's, also those made on other threads) are put away while
        ' the display is still there; finalized after X is gone, they stop the run.
        RENRIVO.My.Forms.downloadmanager.Dispose()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Private Shared Sub CloseUnanswered(state As Object)
        SyncLock seen
            Try
                Dim boxes = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal OrElse f.GetType().Name = "MessageBoxForm").ToList()
                For Each f In seen.Keys.Except(boxes).ToList()
                    seen.Remove(f)
                Next
                For Each f In boxes
                    If Not seen.ContainsKey(f) Then
                        seen(f) = Now
                    ElseIf Now > seen(f).AddSeconds(5) Then
                        Console.WriteLine("Closed a box no test answered: " & f.Text & " " & String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                        seen(f) = Now
                        f.BeginInvoke(New Action(AddressOf f.Close))
                    End If
                Next
            Catch ex As InvalidOperationException
                ' The open forms changed while they were looked at.
            End Try
        End SyncLock
    End Sub
End Class
