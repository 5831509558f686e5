<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setsettingsdialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.settingspanel = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.webgl = New System.Windows.Forms.ComboBox()
        Me.yd = New System.Windows.Forms.ComboBox()
        Me.ss = New System.Windows.Forms.ComboBox()
        Me.pb = New System.Windows.Forms.ComboBox()
        Me.se = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.settingspanel.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'settingspanel
        '
        Me.settingspanel.Controls.Add(Me.Label12)
        Me.settingspanel.Controls.Add(Me.webgl)
        Me.settingspanel.Controls.Add(Me.yd)
        Me.settingspanel.Controls.Add(Me.ss)
        Me.settingspanel.Controls.Add(Me.pb)
        Me.settingspanel.Controls.Add(Me.se)
        Me.settingspanel.Controls.Add(Me.TextBox1)
        Me.settingspanel.Controls.Add(Me.Label11)
        Me.settingspanel.Controls.Add(Me.Label10)
        Me.settingspanel.Controls.Add(Me.Label9)
        Me.settingspanel.Controls.Add(Me.Label8)
        Me.settingspanel.Controls.Add(Me.Label7)
        Me.settingspanel.Controls.Add(Me.Label5)
        Me.settingspanel.Controls.Add(Me.Panel10)
        Me.settingspanel.Controls.Add(Me.Label6)
        Me.settingspanel.Controls.Add(Me.PictureBox6)
        Me.settingspanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.settingspanel.Location = New System.Drawing.Point(0, 0)
        Me.settingspanel.Name = "settingspanel"
        Me.settingspanel.Size = New System.Drawing.Size(487, 450)
        Me.settingspanel.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(0, 355)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(487, 50)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "You can change more settings later by navigating to browser options." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press start to save settings and" & _
            " start the experience!"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'webgl
        '
        Me.webgl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.webgl.FormattingEnabled = True
        Me.webgl.Items.AddRange(New Object() {"True", "False"})
        Me.webgl.Location = New System.Drawing.Point(136, 285)
        Me.webgl.Name = "webgl"
        Me.webgl.Size = New System.Drawing.Size(321, 21)
        Me.webgl.TabIndex = 14
        '
        'yd
        '
        Me.yd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.yd.FormattingEnabled = True
        Me.yd.Items.AddRange(New Object() {"True", "False"})
        Me.yd.Location = New System.Drawing.Point(136, 258)
        Me.yd.Name = "yd"
        Me.yd.Size = New System.Drawing.Size(321, 21)
        Me.yd.TabIndex = 13
        '
        'ss
        '
        Me.ss.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ss.FormattingEnabled = True
        Me.ss.Items.AddRange(New Object() {"True", "False"})
        Me.ss.Location = New System.Drawing.Point(136, 231)
        Me.ss.Name = "ss"
        Me.ss.Size = New System.Drawing.Size(321, 21)
        Me.ss.TabIndex = 12
        '
        'pb
        '
        Me.pb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pb.FormattingEnabled = True
        Me.pb.Items.AddRange(New Object() {"True", "False"})
        Me.pb.Location = New System.Drawing.Point(136, 204)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(321, 21)
        Me.pb.TabIndex = 11
        '
        'se
        '
        Me.se.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.se.FormattingEnabled = True
        Me.se.Items.AddRange(New Object() {"Google India", "Google", "Yahoo", "Bing", "Wikipedia", "DuckDuckGo", "Facebook", "Twitter", "Baidu (Chinese)"})
        Me.se.Location = New System.Drawing.Point(136, 177)
        Me.se.Name = "se"
        Me.se.Size = New System.Drawing.Size(321, 21)
        Me.se.TabIndex = 10
        '
        'TextBox1
        '
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(136, 151)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(321, 20)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Text = "http://www.google.co.in"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(5, 283)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 22)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "WebGL:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(5, 256)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(125, 22)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "YouTube Downloader"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(5, 229)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 22)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Smooth Scrolling:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(5, 202)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 22)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Pop Up Blocker:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(5, 175)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 22)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Search Engine:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(5, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 22)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Homepage:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.Controls.Add(Me.Button5)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 405)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(487, 45)
        Me.Panel10.TabIndex = 2
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Location = New System.Drawing.Point(404, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "&Start"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(0, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(487, 22)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Please set these options below:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox6
        '
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox6.Image = My.Resources.Resources.dorrodex_weblink_logo
        Me.PictureBox6.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(487, 109)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox6.TabIndex = 0
        Me.PictureBox6.TabStop = False
        '
        'setsettingsdialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 450)
        Me.ControlBox = False
        Me.Controls.Add(Me.settingspanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "setsettingsdialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preset Settings"
        Me.settingspanel.ResumeLayout(False)
        Me.settingspanel.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents settingspanel As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents webgl As System.Windows.Forms.ComboBox
    Friend WithEvents yd As System.Windows.Forms.ComboBox
    Friend WithEvents ss As System.Windows.Forms.ComboBox
    Friend WithEvents pb As System.Windows.Forms.ComboBox
    Friend WithEvents se As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox

End Class
