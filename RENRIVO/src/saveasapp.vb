Imports System.Security.Permissions
Imports System.IO
Public Class saveasapp
    ''' <summary>
    ''' Holds the icon path written into the shortcut. It starts as the running executable and is
    ''' replaced in Timer1_Tick only when iconpath holds a chosen file.
    ''' </summary>
    Dim iconlocation As String = Application.ExecutablePath
    ''' <summary>
    ''' Looks up the file through the Windows Shell folder object and runs its pin or unpin verb,
    ''' found by display name among the file's context-menu verbs. Any exception is shown in a
    ''' message box and gives False.
    ''' </summary>
    Private Shared Function PinUnpinTaskBar(ByVal filePath As String, ByVal pin As Boolean) As Boolean
        Try
            Dim shell As New Shell32.Shell
            Dim directory As String = System.IO.Path.GetDirectoryName(filePath)
            Dim file As String = System.IO.Path.GetFileName(filePath)
            Dim folder = shell.NameSpace(directory)
            Dim folderItem = folder.ParseName(file)
            Dim verbs As Shell32.FolderItemVerbs = folderItem.Verbs
            For i As Integer = 0 To verbs.Count() - 1
                Dim verb As Shell32.FolderItemVerb = verbs.Item(i)
                ' Verb names are compared lowercase with accelerator ampersands removed. When none
                ' matches, nothing happens, no error shows and False is returned.
                Dim verbName As String = verb.Name.Replace("&", String.Empty).ToLower()
                If (pin AndAlso verbName.Equals("pin to taskbar")) OrElse (Not pin AndAlso verbName.Equals("unpin from taskbar")) Then
                    verb.DoIt()
                    Return True
                End If
            Next
            shell = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Writes creationDir\shortcutName.lnk through WScript.Shell, pointing at targetFullpath with
    ''' the prefix and url as its arguments. It returns False if the user declines to create the
    ''' folder or if any step throws. For a missing folder, the user is asked before it is created.
    ''' </summary>
    Private Function CreateShortCut(url As String, ByVal shortcutName As String, ByVal creationDir As String, ByVal targetFullpath As String, ByVal workingDir As String, ByVal iconFile As String, ByVal iconNumber As Integer) As Boolean
        Try
            Dim argprefix As String = Nothing
            ' SelectedIndex 0 is the non-editable entry, also the default when nothing is chosen.
            If ComboBox1.SelectedIndex <= 0 Then
                argprefix = "RENRIVO<APPVERSION_RC1><BROWSERAPP><ENGINE_R9>&var="
            Else
                argprefix = "RENRIVO<APPVERSION_RC1><BROWSERAPP><ENGINE_R9>&edit=true&var="
            End If
            If Directory.Exists(creationDir) = False Then

                Dim dialogResult As DialogResult = MsgBox(creationDir & " does not exist. Do you wish to create it?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                'if yes to create 
                If dialogResult = Windows.Forms.DialogResult.Yes Then 'shortcut path does not exists, so creating
                    Directory.CreateDirectory(creationDir)
                Else 'not create, go out of this sub
                    Return False
                End If

            End If
            Dim objShell As Object = CreateObject("WScript.Shell")
            Dim lnk As IWshRuntimeLibrary.IWshShortcut = objShell.CreateShortcut(IO.Path.Combine(creationDir, shortcutName & ".lnk"))
            lnk.TargetPath = targetFullpath
            lnk.WindowStyle = 1
            lnk.Arguments = argprefix & url
            lnk.Description = shortcutName
            ' This replaces the 1 assigned above, so the saved shortcut keeps WindowStyle 2.
            lnk.WindowStyle = 2
            lnk.WorkingDirectory = workingDir

            ' Index 0 stores the bare icon path. Any other index is appended after a comma, so
            ' iconNumber 3 with "a.ico" gives "a.ico, 3". Timer1_Tick always passes 0.
            If iconNumber = 0 Then
                lnk.IconLocation = iconFile
            Else
                lnk.IconLocation = iconFile & ", " & iconNumber
            End If
            lnk.Save()

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closes the form without creating a shortcut.
        Me.Close()
    End Sub

    Private Sub saveasapp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        save.Focus()
    End Sub

    ''' <summary>
    ''' Disables every input and shows the progress bar, so the name, url, folder and icon values
    ''' stay fixed while Timer1 performs the save.
    ''' </summary>
    Private Sub dowork()
        Button1.Enabled = False
        Button2.Enabled = False
        save.Enabled = False
        Button3.Enabled = False
        CheckBox1.Enabled = False
        ProgressBar1.Show()
    End Sub

    Private Sub save_Click(ByVal sender As Object, _
                          ByVal e As EventArgs) Handles save.Click
        ' The shortcut is not written here. The timer's ticks reach the save step later.
        Call dowork()
        Timer1.Enabled = True

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, _
                           ByVal e As EventArgs) Handles Button1.Click
        Dim OpenFileDialog1 As New OpenFileDialog
        ' The start folder is built from the current directory, so it depends on where the process
        ' was launched.
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.CurrentDirectory & "\Browserdata\Icons\"
        OpenFileDialog1.Title = "Select an Icon"
        OpenFileDialog1.Filter = "Windows Icon Files |*.ico"
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
            Exit Sub
        End If

        iconpath.Text = OpenFileDialog1.FileName
    End Sub
    Friend Function isplatformsupported()

        ' Support is decided by matching text in the OS full name. Any name without "Windows 7" or
        ' "Windows 8" disables pinning.
        If My.Computer.Info.OSFullName.Contains("Windows 7") Then
            Return True
        ElseIf My.Computer.Info.OSFullName.Contains("Windows 8") Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub Button3_Click(ByVal sender As Object, _
                          ByVal e As EventArgs) Handles Button3.Click
        Dim MyFolderBrowser As New FolderBrowserDialog
        If (MyFolderBrowser.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
            Exit Sub
        End If
        savepath.Text = MyFolderBrowser.SelectedPath
    End Sub
    ''' <summary>
    ''' Each tick adds 5 to the bar. The save runs only on the tick that sees exactly 55, which is
    ''' the twelfth tick when the bar starts at 0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object,
                       ByVal e As System.EventArgs) Handles Timer1.Tick
        If ProgressBar1.Value = 55 Then
            Dim donemessage As String = "The Application has been succesfully saved!"
            ' iconlocation keeps the executable path unless an icon was picked.
            If iconpath.Text = "Default" Then
            Else
                iconlocation = iconpath.Text
            End If
            ' A declined folder or a failed save gives no launcher, so no success is shown.
            Dim saved As Boolean = CreateShortCut(url.Text, appname.Text, savepath.Text, Application.ExecutablePath, Application.StartupPath, iconlocation, 0)
            ' Jumping to 100 makes the check below close the form on this same tick, whether or
            ' not the save worked.
            ProgressBar1.Value = 100
            Timer1.Enabled = False
            If saved AndAlso isplatformsupported() = True Then
                If CheckBox1.CheckState = CheckState.Checked Then
                    ' The path is rebuilt the same way CreateShortCut names the file, so the pin
                    ' targets the shortcut just written. If pinning fails, the plain success
                    ' message is kept.
                    If PinUnpinTaskBar(IO.Path.Combine(savepath.Text, appname.Text & ".lnk"), True) Then
                        donemessage = "The Application has been succesfully saved & pinned to the taskbar!"
                    End If
                End If
            End If
            If saved Then MsgBox(donemessage, MsgBoxStyle.Information)

        End If
        ' The form closes once the bar reaches 100. Otherwise it advances toward the save step.
        If ProgressBar1.Value = 100 Then
            Me.Close()
        Else
            ProgressBar1.Value += 5
        End If
    End Sub
    ''' <summary>
    ''' Empty extra handler. A click still runs Button3_Click above.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click

    End Sub
    ''' <summary>
    ''' Empty extra handler. A click still runs Button1_Click above.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub
End Class
