<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class copypaymentinfo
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.autoclear = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.upd = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pname = New System.Windows.Forms.TextBox()
        Me.type = New System.Windows.Forms.TextBox()
        Me.cnum = New System.Windows.Forms.TextBox()
        Me.hname = New System.Windows.Forms.TextBox()
        Me.mm = New System.Windows.Forms.TextBox()
        Me.csv = New System.Windows.Forms.TextBox()
        Me.ppemail = New System.Windows.Forms.TextBox()
        Me.pppassword = New System.Windows.Forms.TextBox()
        Me.gemail = New System.Windows.Forms.TextBox()
        Me.gpass = New System.Windows.Forms.TextBox()
        Me.password = New System.Windows.Forms.TextBox()
        Me.yy = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(482, 116)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "#"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Border
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Location = New System.Drawing.Point(0, 116)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(482, 1)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(12, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Profile Name:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 97)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(458, 13)
        Me.ProgressBar1.TabIndex = 8
        '
        'autoclear
        '
        Me.autoclear.Interval = 1000
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.upd)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 379)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(482, 37)
        Me.Panel1.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(96, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(293, 23)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Select the information from textbox and press CTRL + C"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'upd
        '
        Me.upd.Location = New System.Drawing.Point(15, 7)
        Me.upd.Name = "upd"
        Me.upd.Size = New System.Drawing.Size(75, 23)
        Me.upd.TabIndex = 12
        Me.upd.Text = "&Update"
        Me.upd.UseVisualStyleBackColor = True
        Me.upd.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(395, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "&Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Payment Card Type:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 166)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 23)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Card Number:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 189)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 23)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Card Holder's Name:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(12, 212)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 23)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Card Expiry Date:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(12, 235)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 23)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "CSC/CVC Number:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(12, 258)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 23)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "PayPal Email:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(12, 281)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 23)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "PayPal Password:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(12, 304)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 23)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Google Email:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(12, 327)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 23)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Google Password:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(12, 350)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 23)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Profile Password:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pname
        '
        Me.pname.BackColor = System.Drawing.Color.White
        Me.pname.Location = New System.Drawing.Point(123, 122)
        Me.pname.Name = "pname"
        Me.pname.ReadOnly = True
        Me.pname.Size = New System.Drawing.Size(347, 20)
        Me.pname.TabIndex = 20
        Me.pname.UseSystemPasswordChar = True
        '
        'type
        '
        Me.type.BackColor = System.Drawing.Color.White
        Me.type.Location = New System.Drawing.Point(123, 145)
        Me.type.Name = "type"
        Me.type.ReadOnly = True
        Me.type.Size = New System.Drawing.Size(347, 20)
        Me.type.TabIndex = 21
        Me.type.UseSystemPasswordChar = True
        '
        'cnum
        '
        Me.cnum.BackColor = System.Drawing.Color.White
        Me.cnum.Location = New System.Drawing.Point(123, 168)
        Me.cnum.Name = "cnum"
        Me.cnum.ReadOnly = True
        Me.cnum.Size = New System.Drawing.Size(347, 20)
        Me.cnum.TabIndex = 22
        Me.cnum.UseSystemPasswordChar = True
        '
        'hname
        '
        Me.hname.BackColor = System.Drawing.Color.White
        Me.hname.Location = New System.Drawing.Point(123, 191)
        Me.hname.Name = "hname"
        Me.hname.ReadOnly = True
        Me.hname.Size = New System.Drawing.Size(347, 20)
        Me.hname.TabIndex = 23
        Me.hname.UseSystemPasswordChar = True
        '
        'mm
        '
        Me.mm.BackColor = System.Drawing.Color.White
        Me.mm.Location = New System.Drawing.Point(160, 214)
        Me.mm.Name = "mm"
        Me.mm.ReadOnly = True
        Me.mm.Size = New System.Drawing.Size(71, 20)
        Me.mm.TabIndex = 24
        Me.mm.UseSystemPasswordChar = True
        '
        'csv
        '
        Me.csv.BackColor = System.Drawing.Color.White
        Me.csv.Location = New System.Drawing.Point(123, 237)
        Me.csv.Name = "csv"
        Me.csv.ReadOnly = True
        Me.csv.Size = New System.Drawing.Size(347, 20)
        Me.csv.TabIndex = 25
        Me.csv.UseSystemPasswordChar = True
        '
        'ppemail
        '
        Me.ppemail.BackColor = System.Drawing.Color.White
        Me.ppemail.Location = New System.Drawing.Point(123, 260)
        Me.ppemail.Name = "ppemail"
        Me.ppemail.ReadOnly = True
        Me.ppemail.Size = New System.Drawing.Size(347, 20)
        Me.ppemail.TabIndex = 26
        Me.ppemail.UseSystemPasswordChar = True
        '
        'pppassword
        '
        Me.pppassword.BackColor = System.Drawing.Color.White
        Me.pppassword.Location = New System.Drawing.Point(123, 283)
        Me.pppassword.Name = "pppassword"
        Me.pppassword.ReadOnly = True
        Me.pppassword.Size = New System.Drawing.Size(347, 20)
        Me.pppassword.TabIndex = 27
        Me.pppassword.UseSystemPasswordChar = True
        '
        'gemail
        '
        Me.gemail.BackColor = System.Drawing.Color.White
        Me.gemail.Location = New System.Drawing.Point(123, 306)
        Me.gemail.Name = "gemail"
        Me.gemail.ReadOnly = True
        Me.gemail.Size = New System.Drawing.Size(347, 20)
        Me.gemail.TabIndex = 28
        Me.gemail.UseSystemPasswordChar = True
        '
        'gpass
        '
        Me.gpass.BackColor = System.Drawing.Color.White
        Me.gpass.Location = New System.Drawing.Point(123, 329)
        Me.gpass.Name = "gpass"
        Me.gpass.ReadOnly = True
        Me.gpass.Size = New System.Drawing.Size(347, 20)
        Me.gpass.TabIndex = 29
        Me.gpass.UseSystemPasswordChar = True
        '
        'password
        '
        Me.password.BackColor = System.Drawing.Color.White
        Me.password.Location = New System.Drawing.Point(123, 352)
        Me.password.Name = "password"
        Me.password.ReadOnly = True
        Me.password.Size = New System.Drawing.Size(347, 20)
        Me.password.TabIndex = 30
        Me.password.UseSystemPasswordChar = True
        '
        'yy
        '
        Me.yy.BackColor = System.Drawing.Color.White
        Me.yy.Location = New System.Drawing.Point(274, 214)
        Me.yy.Name = "yy"
        Me.yy.ReadOnly = True
        Me.yy.Size = New System.Drawing.Size(71, 20)
        Me.yy.TabIndex = 31
        Me.yy.UseSystemPasswordChar = True
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(123, 214)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 18)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "mm"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(237, 214)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 18)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "yy"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'copypaymentinfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(482, 416)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.yy)
        Me.Controls.Add(Me.password)
        Me.Controls.Add(Me.gpass)
        Me.Controls.Add(Me.gemail)
        Me.Controls.Add(Me.pppassword)
        Me.Controls.Add(Me.ppemail)
        Me.Controls.Add(Me.csv)
        Me.Controls.Add(Me.mm)
        Me.Controls.Add(Me.hname)
        Me.Controls.Add(Me.cnum)
        Me.Controls.Add(Me.type)
        Me.Controls.Add(Me.pname)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "copypaymentinfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Payment Profile Information Viewer"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents autoclear As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents upd As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pname As System.Windows.Forms.TextBox
    Friend WithEvents type As System.Windows.Forms.TextBox
    Friend WithEvents cnum As System.Windows.Forms.TextBox
    Friend WithEvents hname As System.Windows.Forms.TextBox
    Friend WithEvents mm As System.Windows.Forms.TextBox
    Friend WithEvents csv As System.Windows.Forms.TextBox
    Friend WithEvents ppemail As System.Windows.Forms.TextBox
    Friend WithEvents pppassword As System.Windows.Forms.TextBox
    Friend WithEvents gemail As System.Windows.Forms.TextBox
    Friend WithEvents gpass As System.Windows.Forms.TextBox
    Friend WithEvents password As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents yy As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
