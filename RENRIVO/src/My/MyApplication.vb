' Handles the application's lifecycle events: first start, a later launch while running, shutdown
' and unhandled exceptions. On start, a pending settings upgrade is handled first, then this start
' is cancelled and reweb.exe is launched with a diagnostic argument. Otherwise, once first-run
' setup is done, command-line arguments, a pending session restore or a plain start are passed to
' stp. Later launches go through the same routing. The settings flags first, requiresettingsupdate
' and sessionrestorestatus are shared state that these handlers read and clear.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            downloadmanager.NotifyIcon1.Icon = Nothing
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            If My.Settings.requiresettingsupdate = True Then

                Try
                    ' Upgrade pulls values from the previous version's settings. The flag is then
                    ' cleared and saved so the upgrade runs only once.
                    My.Settings.Upgrade()
                    My.Settings.requiresettingsupdate = False
                    My.Settings.Save()
                    Process.Start(IO.Path.Combine(Info.DirectoryPath, "reweb.exe"), "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE")
                    ' After handing over to reweb.exe, cancelling startup ends this instance
                    ' before any form is shown.
                    e.Cancel = True
                Catch ex As Exception
                    ' Clearing the flag even on failure keeps the next start from retrying the
                    ' upgrade.
                    My.Settings.requiresettingsupdate = False
                    ' With first set, the next start shows the first-run settings form so settings
                    ' can be configured again.
                    My.Settings.first = True
                    My.Settings.Save()
                    MsgBox("There was an error in syncing settings data, this has led us to reset all the settings. Please re-configure the app!", MsgBoxStyle.Information)
                    Process.Start(IO.Path.Combine(Info.DirectoryPath, "reweb.exe"), "DORRODEX-APP-DIAG-SERVICESETTINGS-CHANGE")
                    e.Cancel = True
                End Try

            Else

                If (My.Settings.first = False) Then

                    If e.CommandLine.Count > 0 Then ' this will look for any arguments given to the running app or to be given to the next instance that will open newly.

                        For Each arg As String In e.CommandLine

                            ' Exit Sub leaves the whole handler, so a STARTUP argument skips every
                            ' argument after it and opens nothing.
                            If arg = "STARTUP" Then Exit Sub

                            If arg.StartsWith("RENRIVO<APPVERSION_RC1><BROWSERAPP><ENGINE_R9>&var=") Then
                                ' 51 is the exact length of the &var= prefix, so only the value
                                ' after it is kept. For example, the prefix followed by "abc"
                                ' gives "abc".
                                Dim SessionParam As String = arg.Remove(0, 51)
                                stp.start(SessionParam, True)
                            ElseIf arg.StartsWith("RENRIVO<APPVERSION_RC1><BROWSERAPP><ENGINE_R9>&edit=true&var=") Then
                                Dim SessionParam As String = arg.Remove(0, 61)
                                stp.editableapp(SessionParam)
                            Else
                                stp.start(arg)
                            End If

                        Next

                    Else

                        If My.Settings.sessionrestorestatus = True Then

                            ' The flag is cleared before restoring, so one unclean exit leads to
                            ' only one restore. The notice text uses CR LF as its line break.
                            My.Settings.sessionrestorestatus = False
                            stp.start(My.Settings.sessionrestoreurl, "The application was not closed successfully," & Chr(13) & Chr(10) & "We have restored your session to where you left off!")

                        Else

                            stp.start()

                        End If

                    End If

                Else

                    ' Until first setup is done, the first-run settings form replaces stp as the
                    ' main form.
                    Me.MainForm = My.Forms.setsettingsdialog

                End If

            End If

        End Sub

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance

            ' While first-run setup is still pending, a later launch does nothing.
            If My.Settings.first = False Then

                If e.CommandLine.Count > 0 Then ' this will look for any arguments given to the running app or to be given to the next instance that will open newly.

                    For Each arg As String In e.CommandLine

                        ' As on first start, STARTUP stops all argument handling for this launch.
                        If arg = "STARTUP" Then Exit Sub

                        If arg.StartsWith("RENRIVO<APPVERSION_RC1><BROWSERAPP><ENGINE_R9>&var=") Then
                            Dim SessionParam As String = arg.Remove(0, 51)
                            stp.start(SessionParam, True)
                        ElseIf arg.StartsWith("RENRIVO<APPVERSION_RC1><BROWSERAPP><ENGINE_R9>&edit=true&var=") Then
                            Dim SessionParam As String = arg.Remove(0, 61)
                            stp.editableapp(SessionParam)
                        Else
                            stp.start(arg)
                        End If

                    Next

                Else

                    If My.Settings.sessionrestorestatus = True Then

                        My.Settings.sessionrestorestatus = False
                        stp.start(My.Settings.sessionrestoreurl, "The application was not closed successfully," & Chr(13) & Chr(10) & "We have restored your session to where you left off!")

                    Else

                        ' If mainform is already open, a plain start is used. Otherwise the
                        ' tabbing setting chooses between the tab view and a plain start.
                        If My.Application.OpenForms.OfType(Of Form)().Contains(My.Forms.mainform) Then

                            stp.start()

                        Else

                            If My.Settings.tabbing = True Then

                                stp.showtabs()

                            Else
                                stp.start()

                            End If


                        End If

                    End If

                End If

            End If


        End Sub


        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            ' Only the exception's message is written to the error log grid, with a fixed label;
            ' no stack trace is kept.
            errorlog.DataGridView1.Rows.Add("Unhandeled Exception", e.Exception.Message)

        End Sub
    End Class

End Namespace
