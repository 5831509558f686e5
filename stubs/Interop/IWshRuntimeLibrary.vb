' Stand-in for the Windows Script Host object model (no COM here). CreateObject("WScript.Shell")
' finds WshShell by its ProgId. A shortcut is saved as a small shell script at the shortcut's own
' path (extension kept) that starts the target under Mono (with MONO_IOMAP=all, as the program
' is started) with the arguments, made executable.
Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary
    <ProgId("WScript.Shell")>
    Public Class WshShell
        Public Function CreateShortcut(PathLink As String) As IWshShortcut
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Public Interface IWshShortcut
        Property TargetPath As String
        Property Arguments As String
        Property Description As String
        Property WorkingDirectory As String
        Property IconLocation As String
        Property WindowStyle As Integer
        ReadOnly Property FullName As String
        Sub Save()
    End Interface

    Public Class WshShortcut
        Implements IWshShortcut
        Public Property TargetPath As String = "" Implements IWshShortcut.TargetPath
        Public Property Arguments As String = "" Implements IWshShortcut.Arguments
        Public Property Description As String = "" Implements IWshShortcut.Description
        Public Property WorkingDirectory As String = "" Implements IWshShortcut.WorkingDirectory
        Public Property IconLocation As String = "" Implements IWshShortcut.IconLocation
        Public Property WindowStyle As Integer = 1 Implements IWshShortcut.WindowStyle
        Public ReadOnly Property FullName As String Implements IWshShortcut.FullName

        Friend Sub New(path As String)
            FullName = path
        End Sub

        Public Sub Save() Implements IWshShortcut.Save
            Dim q = Function(s As String) "'" & s.Replace("'", "'\''") & "'"
            Dim script = "#!/bin/sh" & vbLf & "# " & Description & vbLf & "export MONO_IOMAP=all" & vbLf
            If WorkingDirectory <> "" Then script &= "cd " & q(WorkingDirectory) & vbLf
            script &= "exec mono " & q(TargetPath) & " " & q(Arguments) & " ""$@""" & vbLf
            File.WriteAllText(FullName, script)
            Process.Start("chmod", "+x """ & FullName & """").WaitForExit()
        End Sub
    End Class
End Namespace
