Imports Awesomium.Core
Imports System.Globalization
Public Class popup

    ''' <summary>
    ''' Set only by the constructor and exposed read-only through IsChild; when True the constructor
    ''' skips engine start-up and the start page.
    ''' </summary>
    Private _IsChild As Boolean
    ''' <summary>
    ''' Delegates with isChild False, so every parameterless instance, including the ones the popup
    ''' handlers below create, runs the engine check and gets the start page as its initial Source.
    ''' </summary>
    Sub New()
        Me.New(False)
    End Sub

    Sub New(ByVal isChild As Boolean)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        '' Add any initialization after the InitializeComponent() call.
        Me._IsChild = isChild

        If Not isChild Then
            ' WebCore is process-wide, so only the first window that finds it stopped initialises
            ' it; later windows skip this block and inherit that configuration.
            If Not (WebCore.IsRunning) Then
                Dim config As WebConfig = Nothing
                config.UserAgent = "Mozilla/5.0 (Windows NT 6.1.7601.65536 , DORRODEXSoftwareEngine/R9, Awesomium/1.7.1) AppleWebKit/537.15 (KHTML, like Gecko) Chrome/30.0 RenriVo/1.4.0.0 Safari/537.15"
                ' Initialize runs before any Source is set on this form, with a config whose only
                ' changed member is the user agent string.
                WebCore.Initialize(config)
            End If
            ' Popup handlers overwrite this Source straight after construction, so this page is
            ' only a default for windows opened directly.
            WebControl1.Source = New System.Uri("http://www.google.com")
        End If
        ' Bound after Source is chosen; the binding source then exposes this form's WebControl1 as
        ' its data.
        IWebViewBindingSource.DataSource = Me.WebControl1


    End Sub
    ReadOnly Property IsChild() As Boolean
        Get
            Return _IsChild
        End Get
    End Property
    ''' <summary>
    ''' Every address change of the view, including redirects and back/forward moves, lands here, so
    ''' the address box always shows the current URL.
    ''' </summary>
    Private Sub WebControl1_AddressChanged(ByVal sender As System.Object, ByVal e As Awesomium.Core.UrlEventArgs) Handles WebControl1.AddressChanged
        urlTextBox.Text = e.Url.ToString
    End Sub

    Private Sub WebControl1_TitleChanged(ByVal sender As System.Object, ByVal e As Awesomium.Core.TitleChangedEventArgs) Handles WebControl1.TitleChanged
        Me.Text = e.Title
    End Sub

    ''' <summary>
    ''' Raised when the page asks for its window to be closed, so script-initiated closes close the
    ''' whole form.
    ''' </summary>
    Private Sub WebControl1_WindowClose(ByVal sender As System.Object, ByVal e As Awesomium.Core.WindowCloseEventArgs) Handles WebControl1.WindowClose
        Me.Close()
    End Sub

    Private Sub backButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backButton.Click
        WebControl1.GoBack()
    End Sub

    Private Sub forwardButton_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles forwardButton.Click
        Me.WebControl1.GoForward()
    End Sub

    ''' <summary>
    ''' The button only changes image between stop and reload (see Timer1_Tick), but a click always
    ''' reloads, passing True to Reload.
    ''' </summary>
    Private Sub loadunload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles loadunload.Click
        WebControl1.Reload(True)
    End Sub

    ''' <summary>
    ''' Chooses among three paths: a script popup with explicit specs, a window.open or POST
    ''' request, and a fallback that cancels the engine's view and navigates a fresh window instead.
    ''' </summary>
    Private Sub Awesomium_Windows_Forms_WebControl_ShowCreatedWebView(ByVal sender As Object,
                                       ByVal e As Awesomium.Core.ShowCreatedWebViewEventArgs) Handles WebControl1.ShowCreatedWebView
        ' Created before the branch but shown only by the non-popup window.open/POST path and the
        ' fallback path.
        Dim newWindow As New newinstance(False, False)

        ' Decide how to handle the request (as a new window, popup or tab).
        If e.IsPopup AndAlso Not e.IsUserSpecsOnly Then

            '' If a JS popup window was requested, create a popup window
            '' and initialize the window size using the given specifications.
            Dim bounds As New System.Drawing.Rectangle(
                e.Specs.InitialPosition.X,
                e.Specs.InitialPosition.Y,
                e.Specs.InitialPosition.Width,
                e.Specs.InitialPosition.Height + 36)
            ' The parameterless constructor already gave this window the start page; setting
            ' Source below replaces it with the requested target.
            Dim popupWindow As New popup()
            ' The popup reuses the opener's session provider instance rather than the one its
            ' designer created.
            popupWindow.WebSessionProvider1 = Me.WebSessionProvider1


            '' Set the new view as the source so that the requested 
            '' page gets loaded.
            popupWindow.WebControl1.Source = e.TargetURL

            '' Create a native view instance for the created WebControl.
            '' This wasn't necessary in v1.7.0, but in newer versions,
            '' we need to pass views explicitly because of sandboxing.
            '' This needs to happen after the first load because currently 
            '' NativeView must be owned by its page.
            popupWindow.WebControl1.NativeView = e.NewViewInstance

            '' Show the popup window
            popupWindow.ShowInTaskbar = False
            ' The Resizable spec picks a sizable border, otherwise a fixed single border.
            popupWindow.FormBorderStyle = If(e.Specs.Resizable,
                                          System.Windows.Forms.FormBorderStyle.Sizable,
                                          System.Windows.Forms.FormBorderStyle.FixedSingle)
            ' Shown before sizing, so the ClientSize change below applies to a visible window.
            popupWindow.Show()

            '' Use the given bounds to set the size of the popup window.
            If Not bounds.Size.IsEmpty Then
                ' bounds already carries the 36 extra pixels, so a 400x300 spec gives a 400x336
                ' client area.
                popupWindow.ClientSize = bounds.Size
            End If

            If Not bounds.Location.IsEmpty Then
            End If
        ElseIf (e.IsWindowOpen OrElse e.IsPost) Then
            '' Schedule a call to actually load the newly created view,
            '' (in case of window.open, no other script operations can be called
            '' until the new view has been loaded)
            If e.IsPopup Then
                ' Same steps as the first branch, except that sizing happens before Show and
                ' ShowInTaskbar keeps its default.
                Dim popupWindow As New popup
                Dim bounds As New System.Drawing.Rectangle(e.Specs.InitialPosition.X, e.Specs.InitialPosition.Y, e.Specs.InitialPosition.Width, e.Specs.InitialPosition.Height + 36)
                popupWindow.WebSessionProvider1 = Me.WebSessionProvider1
                popupWindow.WebControl1.Source = e.TargetURL

                ' Assigned after Source, in the same order the first branch's comment requires.
                popupWindow.WebControl1.NativeView = e.NewViewInstance
                popupWindow.FormBorderStyle = If(e.Specs.Resizable,
                                      System.Windows.Forms.FormBorderStyle.Sizable,
                                      System.Windows.Forms.FormBorderStyle.FixedSingle)
                If Not bounds.Size.IsEmpty Then
                    popupWindow.ClientSize = bounds.Size
                End If
                popupWindow.Show()
            Else
                ' A window.open or POST that is not a popup goes to a newinstance window that gets
                ' the engine's view but no size from the specs.
                newWindow.WindowState = FormWindowState.Normal
                newWindow.WebControl1.Source = e.TargetURL
                newWindow.WebControl1.NativeView = e.NewViewInstance
                newWindow.Show()
            End If
        Else
            ' Cancelling rejects the engine's created view, so unlike the branches above no
            ' NativeView is assigned; the new window loads TargetURL as a fresh navigation.
            e.Cancel = True
            newWindow.WindowState = FormWindowState.Normal

            ' If a created view requires chrome, show it.

            If Not e.Specs.InitialPosition.Size.IsEmpty Then
                ' The raw spec size is applied to the whole form, border included, without the
                ' 36-pixel addition used for popups.
                newWindow.Width = e.Specs.InitialPosition.Width
                newWindow.Height = e.Specs.InitialPosition.Height
            End If
            newWindow.WebControl1.Source = e.TargetURL
            newWindow.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every frame load, subframes included, so focus returns to the view each time.
    ''' </summary>
    Private Sub WebControl1_LoadingFrame(ByVal sender As System.Object, ByVal e As Awesomium.Core.LoadingFrameEventArgs) Handles WebControl1.LoadingFrame
        WebControl1.Focus()
    End Sub

    ''' <summary>
    ''' Polls rather than reacting to load events, so the indicator and button image lag by up to
    ''' one timer interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'We do this to see when a page is loading and then playing the selected loading animation.
        If WebControl1.IsLoading = True Then
            loading.Show()
            Me.loadunload.Image = My.Resources.stop_loading
        Else
            loading.Hide()
            Me.loadunload.Image = My.Resources.reload
        End If
    End Sub

    ''' <summary>
    ''' The hover background appears only when there is history to go back to; otherwise the
    ''' inactive image is shown without a background.
    ''' </summary>
    Private Sub backButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backButton.MouseEnter
        If WebControl1.CanGoBack = True Then
            Me.backButton.BackgroundImage = My.Resources.ButtonHoverBackground
            Me.backButton.Image = My.Resources.BackActive
        Else
            Me.backButton.BackgroundImage = Nothing
            Me.backButton.Image = My.Resources.back_unactive
        End If
    End Sub

    ''' <summary>
    ''' The button image is recomputed only on mouse enter and leave, so it can go stale after
    ''' navigation until the pointer next crosses it.
    ''' </summary>
    Private Sub backButton_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles backButton.MouseLeave
        If WebControl1.CanGoBack = True Then
            Me.backButton.BackgroundImage = Nothing
            Me.backButton.Image = My.Resources.BackActive
        Else
            Me.backButton.BackgroundImage = Nothing
            Me.backButton.Image = My.Resources.back_unactive
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the back button using CanGoForward.
    ''' </summary>
    Private Sub forwardButton_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles forwardButton.MouseEnter
        If WebControl1.CanGoForward = True Then
            Me.forwardButton.BackgroundImage = My.Resources.ButtonHoverBackground
            Me.forwardButton.Image = My.Resources.ForwardActive
        Else
            Me.forwardButton.BackgroundImage = Nothing
            Me.forwardButton.Image = My.Resources.forward_unactive
        End If
    End Sub

    Private Sub forwardButton_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles forwardButton.MouseLeave
        If WebControl1.CanGoForward = True Then
            Me.forwardButton.BackgroundImage = Nothing
            Me.forwardButton.Image = My.Resources.ForwardActive
        Else
            Me.forwardButton.BackgroundImage = Nothing
            Me.forwardButton.Image = My.Resources.forward_unactive
        End If
    End Sub

    Private Sub urlTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles urlTextBox.TextChanged
    End Sub

    ''' <summary>
    ''' Checks the view's Source rather than the event's frame, and runs once per completed frame.
    ''' For example, an https page with a certificate error gets the unsecure icon and a warning
    ''' colour, an https page without one gets a green address and the secure icon, and any other
    ''' scheme gets grey text.
    ''' </summary>
    Private Sub WebControl1_LoadingFrameComplete(ByVal sender As System.Object, ByVal e As Awesomium.Core.FrameEventArgs) Handles WebControl1.LoadingFrameComplete
        'Sets secure background and location icon once a page loads
        If WebControl1.Source.ToString.StartsWith("https://") Then

            Me.urlTextBox.ForeColor = Color.Green
            If WebControl1.HasCertificateError Then
                Dim hex As String = "#AB5218"
                Dim rgbVal As Color

                ' "#AB5218" loses its "#" and the remaining digits are parsed as a hexadecimal
                ' integer, which FromArgb then turns into the colour used for the address text.
                Dim hexVal As Integer = Integer.Parse(hex.Replace("#", ""), NumberStyles.HexNumber)
                rgbVal = System.Drawing.Color.FromArgb(hexVal)
                Me.secure.Image = My.Resources.unsecure
                Me.urlTextBox.ForeColor = rgbVal
            Else
                Me.secure.Image = My.Resources.page_secure
            End If
        Else
            Me.secure.Image = My.Resources.page_normal
            Me.urlTextBox.ForeColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Hover feedback only; the image itself is managed by Timer1_Tick.
    ''' </summary>
    Private Sub loadunload_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles loadunload.MouseEnter
        Me.loadunload.BackgroundImage = My.Resources.hover_active
    End Sub

    Private Sub loadunload_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles loadunload.MouseLeave
        Me.loadunload.BackgroundImage = Nothing
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it hides notifs only if attached to a timer elsewhere.
    ''' </summary>
    Private Sub notificationout_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        notifs.Hide()
    End Sub

    Private Sub IWebViewBindingSource_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IWebViewBindingSource.CurrentChanged

    End Sub
    
    Private Sub WebControl1_LoadingFrameFailed(sender As System.Object, e As Awesomium.Core.LoadingFrameFailedEventArgs) Handles WebControl1.LoadingFrameFailed
        If (e.ErrorCode = -106) Then
            ' Templates that contain the "$site" placeholder get it replaced by the failed URL;
            ' reqtimeout and the cache templates are loaded as stored.
            WebControl1.LoadHTML(My.Settings.notconnected.Replace("$site", e.Url.ToString))
        ElseIf (e.ErrorCode = -118) Then
            WebControl1.LoadHTML(My.Settings.reqtimeout)
        ElseIf (e.ErrorCode = -404) Then
            WebControl1.LoadHTML(My.Settings.nf.Replace("$site", e.Url.ToString))
        ElseIf (e.ErrorCode = -105) Then
            WebControl1.LoadHTML(My.Settings.nf.Replace("$site", e.Url.ToString))
        ElseIf (e.ErrorCode = -401) Then
            WebControl1.LoadHTML(My.Settings.cachereaderror)
        ElseIf (e.ErrorCode = -400) Then
            WebControl1.LoadHTML(My.Settings.cahcemismatch)
        ElseIf (e.ErrorCode = -3) Then
            If e.Url.ToString.StartsWith("http://") Then
            ElseIf e.Url.ToString.StartsWith("https://") Then
            ElseIf e.Url.ToString.StartsWith("ftps://") Then
            ElseIf e.Url.ToString.StartsWith("file://") Then
            ElseIf e.Url.ToString.StartsWith("ftp://") Then
            ElseIf e.Url.ToString = "weblink://update/" Then
                checkprotocol(e.Url.ToString)
            ElseIf e.Url.ToString = "weblink://signin/" Then
                checkprotocol(e.Url.ToString)
            ElseIf e.Url.ToString = "weblink://sethomepage/" Then
                checkprotocol(e.Url.ToString)
            ElseIf e.Url.ToString = "weblink://home/" Then
                checkprotocol(e.Url.ToString)
            ElseIf e.Url.ToString = "weblink://settings/" Then
                checkprotocol(e.Url.ToString)
            ElseIf e.Url.ToString = "weblink://privacy/" Then
                checkprotocol(e.Url.ToString)
            ElseIf e.Url.ToString = "weblink://summary/" Then
                checkprotocol(e.Url.ToString)
            ElseIf e.Url.ToString = "weblink://sync/" Then
                checkprotocol(e.Url.ToString)
            ElseIf e.Url.ToString = "weblink://backup/" Then
                checkprotocol(e.Url.ToString)
            Else
                ' The URL is passed to the system only if the user confirms in Dialog4.
                Dim askDialog As New Dialog4
                If askDialog.ShowDialog() = DialogResult.OK Then
                    Try
                        ' Process.Start with a URL string has the shell open it with its
                        ' registered handler; any exception shows a red notification over the view
                        ' for 4000 ms.
                        Process.Start(e.Url.ToString)
                    Catch ex As Exception
                        NotificationManager.Show(Me.WebControl1, "Oops! It seems that the app that handles this protocol is not installed on the PC or there is some error!", Color.Red, 4000)
                    End Try
                Else
                    ' Declining the prompt replaces the page with the miscerror template.
                    WebControl1.LoadHTML(My.Settings.miscerror)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Repeats the caller's exact string matching; an unlisted string does nothing.
    ''' </summary>
    Private Sub checkprotocol(ByVal url As String)
        If url = "weblink://update/" Then
            ' The IsBusy guard is needed because RunWorkerAsync throws if the worker is already
            ' running, so repeated update links start at most one run.
            If Not stp.BackgroundWorker1.IsBusy Then stp.BackgroundWorker1.RunWorkerAsync()
        ElseIf url = "weblink://signin/" Then
            login_datasync.Show()
        ElseIf url = "weblink://sethomepage/" Then
            ' The sethomepage, settings and privacy links only show a message box.
            MsgBox("Update protocol", MsgBoxStyle.Information)
        ElseIf url = "weblink://home/" Then
            ' Navigates this window's own view rather than opening another form.
            Me.WebControl1.GoToHome()
        ElseIf url = "weblink://settings/" Then
            MsgBox("Update protocol", MsgBoxStyle.Information)
        ElseIf url = "weblink://privacy/" Then
            MsgBox("Update protocol", MsgBoxStyle.Information)
        ElseIf url = "weblink://summary/" Then
            ' The summary, sync and backupmanager forms are shown through their default instances,
            ' so repeated links show the same form again.
            summary.Show()
        ElseIf url = "weblink://sync/" Then
            sync.Show()
        ElseIf url = "weblink://backup/" Then
            backupmanager.Show()
        End If
    End Sub
End Class
