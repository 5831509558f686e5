Partial Public Class settings
    Inherits System.Windows.Forms.Form

    ' Lays out the controls that settings.vb declares: one page per TabControl1 tab (General,
    ' Privacy, Content, Advanced), each option a panel holding its caption and its radio pair.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.homepage = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.searchengine = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cachesize = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.userganetpanel = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cua = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.nua = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "General"
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Privacy"
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Content"
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Advanced"
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Text = "Homepage:"
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.homepage.Name = "homepage"
        Me.homepage.Location = New System.Drawing.Point(130, 10)
        Me.homepage.Size = New System.Drawing.Size(250, 22)
        Me.TabPage1.Controls.Add(Me.homepage)
        Me.Button1.Name = "Button1"
        Me.Button1.Location = New System.Drawing.Point(390, 9)
        Me.Button1.Size = New System.Drawing.Size(80, 25)
        Me.Button1.Text = "Set"
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.Button2.Name = "Button2"
        Me.Button2.Location = New System.Drawing.Point(475, 9)
        Me.Button2.Size = New System.Drawing.Size(110, 25)
        Me.Button2.Text = "Use current page"
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 48)
        Me.Label3.Text = "Search engine:"
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.searchengine.Name = "searchengine"
        Me.searchengine.Location = New System.Drawing.Point(130, 44)
        Me.searchengine.Size = New System.Drawing.Size(250, 22)
        Me.searchengine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage1.Controls.Add(Me.searchengine)
        Me.Button4.Name = "Button4"
        Me.Button4.Location = New System.Drawing.Point(390, 43)
        Me.Button4.Size = New System.Drawing.Size(80, 25)
        Me.Button4.Text = "Use"
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.Button3.Name = "Button3"
        Me.Button3.Location = New System.Drawing.Point(475, 43)
        Me.Button3.Size = New System.Drawing.Size(110, 25)
        Me.Button3.Text = "Add engine..."
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Location = New System.Drawing.Point(10, 78)
        Me.Panel26.Size = New System.Drawing.Size(580, 62)
        Me.TabPage1.Controls.Add(Me.Panel26)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(0, 6)
        Me.Label35.Text = "Default domain ending (Enter saves):"
        Me.Panel26.Controls.Add(Me.Label35)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Location = New System.Drawing.Point(240, 2)
        Me.TextBox1.Size = New System.Drawing.Size(80, 22)
        Me.Panel26.Controls.Add(Me.TextBox1)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Location = New System.Drawing.Point(0, 34)
        Me.ComboBox1.Size = New System.Drawing.Size(180, 22)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"No proxy", "Automatic proxy", "Manual proxy"})
        Me.Panel26.Controls.Add(Me.ComboBox1)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(190, 38)
        Me.LinkLabel1.Text = "Proxy settings..."
        Me.Panel26.Controls.Add(Me.LinkLabel1)
        Me.Button9.Name = "Button9"
        Me.Button9.Location = New System.Drawing.Point(300, 33)
        Me.Button9.Size = New System.Drawing.Size(120, 25)
        Me.Button9.Text = "Apply proxy"
        Me.Panel26.Controls.Add(Me.Button9)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Location = New System.Drawing.Point(10, 150)
        Me.Panel8.Size = New System.Drawing.Size(560, 28)
        Me.TabPage1.Controls.Add(Me.Panel8)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 6)
        Me.Label4.Text = "Open new pages in tabs"
        Me.Panel8.Controls.Add(Me.Label4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton1.Text = "Yes"
        Me.Panel8.Controls.Add(Me.RadioButton1)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton2.Text = "No"
        Me.Panel8.Controls.Add(Me.RadioButton2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Location = New System.Drawing.Point(10, 182)
        Me.Panel5.Size = New System.Drawing.Size(560, 28)
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(0, 6)
        Me.Label9.Text = "Popup blocker"
        Me.Panel5.Controls.Add(Me.Label9)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton12.Text = "On"
        Me.Panel5.Controls.Add(Me.RadioButton12)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton11.Text = "Off"
        Me.Panel5.Controls.Add(Me.RadioButton11)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Location = New System.Drawing.Point(10, 214)
        Me.Panel3.Size = New System.Drawing.Size(560, 28)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(0, 6)
        Me.Label7.Text = "Video downloader"
        Me.Panel3.Controls.Add(Me.Label7)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton8.Text = "On"
        Me.Panel3.Controls.Add(Me.RadioButton8)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton7.Text = "Off"
        Me.Panel3.Controls.Add(Me.RadioButton7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Size = New System.Drawing.Size(560, 28)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(0, 6)
        Me.Label5.Text = "Autofill"
        Me.Panel1.Controls.Add(Me.Label5)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton4.Text = "On"
        Me.Panel1.Controls.Add(Me.RadioButton4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton3.Text = "Off"
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Location = New System.Drawing.Point(10, 46)
        Me.Panel16.Size = New System.Drawing.Size(560, 60)
        Me.TabPage2.Controls.Add(Me.Panel16)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Text = "Cache"
        Me.Panel16.Controls.Add(Me.Label23)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(0, 22)
        Me.Label25.Text = "Cache and website data size:"
        Me.Panel16.Controls.Add(Me.Label25)
        Me.cachesize.Name = "cachesize"
        Me.cachesize.AutoSize = True
        Me.cachesize.Location = New System.Drawing.Point(200, 22)
        Me.Panel16.Controls.Add(Me.cachesize)
        Me.Button7.Name = "Button7"
        Me.Button7.Location = New System.Drawing.Point(330, 17)
        Me.Button7.Size = New System.Drawing.Size(120, 25)
        Me.Button7.Text = "Clear cache"
        Me.Panel16.Controls.Add(Me.Button7)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Location = New System.Drawing.Point(10, 110)
        Me.Panel17.Size = New System.Drawing.Size(560, 50)
        Me.TabPage2.Controls.Add(Me.Panel17)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Text = "Cookies"
        Me.Panel17.Controls.Add(Me.Label24)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(0, 22)
        Me.Label26.Text = "Logins and site preferences kept by websites"
        Me.Panel17.Controls.Add(Me.Label26)
        Me.Button8.Name = "Button8"
        Me.Button8.Location = New System.Drawing.Point(330, 17)
        Me.Button8.Size = New System.Drawing.Size(120, 25)
        Me.Button8.Text = "Clear cookies"
        Me.Panel17.Controls.Add(Me.Button8)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Location = New System.Drawing.Point(10, 166)
        Me.Panel27.Size = New System.Drawing.Size(560, 64)
        Me.TabPage2.Controls.Add(Me.Panel27)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(0, 6)
        Me.Label36.Text = "Sites never to autofill:"
        Me.Panel27.Controls.Add(Me.Label36)
        Me.Button11.Name = "Button11"
        Me.Button11.Location = New System.Drawing.Point(330, 1)
        Me.Button11.Size = New System.Drawing.Size(120, 25)
        Me.Button11.Text = "Exceptions..."
        Me.Panel27.Controls.Add(Me.Button11)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(0, 38)
        Me.Label37.Text = "Saved logins and payment info:"
        Me.Panel27.Controls.Add(Me.Label37)
        Me.Button12.Name = "Button12"
        Me.Button12.Location = New System.Drawing.Point(330, 33)
        Me.Button12.Size = New System.Drawing.Size(120, 25)
        Me.Button12.Text = "Clear autofill data"
        Me.Panel27.Controls.Add(Me.Button12)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Location = New System.Drawing.Point(10, 10)
        Me.Panel28.Size = New System.Drawing.Size(560, 28)
        Me.TabPage3.Controls.Add(Me.Panel28)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(0, 6)
        Me.Label38.Text = "JavaScript"
        Me.Panel28.Controls.Add(Me.Label38)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton44.Text = "On"
        Me.Panel28.Controls.Add(Me.RadioButton44)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton43.Text = "Off"
        Me.Panel28.Controls.Add(Me.RadioButton43)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Location = New System.Drawing.Point(10, 42)
        Me.Panel14.Size = New System.Drawing.Size(560, 28)
        Me.TabPage3.Controls.Add(Me.Panel14)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(0, 6)
        Me.Label21.Text = "Load images"
        Me.Panel14.Controls.Add(Me.Label21)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton26.Text = "On"
        Me.Panel14.Controls.Add(Me.RadioButton26)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton25.Text = "Off"
        Me.Panel14.Controls.Add(Me.RadioButton25)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Location = New System.Drawing.Point(10, 74)
        Me.Panel15.Size = New System.Drawing.Size(560, 28)
        Me.TabPage3.Controls.Add(Me.Panel15)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(0, 6)
        Me.Label22.Text = "Plugins"
        Me.Panel15.Controls.Add(Me.Label22)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton28.Text = "On"
        Me.Panel15.Controls.Add(Me.RadioButton28)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton27.Text = "Off"
        Me.Panel15.Controls.Add(Me.RadioButton27)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Location = New System.Drawing.Point(10, 106)
        Me.Panel18.Size = New System.Drawing.Size(560, 28)
        Me.TabPage3.Controls.Add(Me.Panel18)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(0, 6)
        Me.Label27.Text = "Smooth scrolling"
        Me.Panel18.Controls.Add(Me.Label27)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton30.Text = "On"
        Me.Panel18.Controls.Add(Me.RadioButton30)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton29.Text = "Off"
        Me.Panel18.Controls.Add(Me.RadioButton29)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Location = New System.Drawing.Point(10, 138)
        Me.Panel19.Size = New System.Drawing.Size(560, 28)
        Me.TabPage3.Controls.Add(Me.Panel19)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(0, 6)
        Me.Label28.Text = "WebGL"
        Me.Panel19.Controls.Add(Me.Label28)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton32.Text = "On"
        Me.Panel19.Controls.Add(Me.RadioButton32)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton31.Text = "Off"
        Me.Panel19.Controls.Add(Me.RadioButton31)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Location = New System.Drawing.Point(10, 170)
        Me.Panel20.Size = New System.Drawing.Size(560, 28)
        Me.TabPage3.Controls.Add(Me.Panel20)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(0, 6)
        Me.Label29.Text = "HTML5 audio"
        Me.Panel20.Controls.Add(Me.Label29)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton34.Text = "On"
        Me.Panel20.Controls.Add(Me.RadioButton34)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton33.Text = "Off"
        Me.Panel20.Controls.Add(Me.RadioButton33)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Location = New System.Drawing.Point(10, 202)
        Me.Panel21.Size = New System.Drawing.Size(560, 28)
        Me.TabPage3.Controls.Add(Me.Panel21)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(0, 6)
        Me.Label30.Text = "Hardware acceleration"
        Me.Panel21.Controls.Add(Me.Label30)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton36.Text = "On"
        Me.Panel21.Controls.Add(Me.RadioButton36)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton35.Text = "Off"
        Me.Panel21.Controls.Add(Me.RadioButton35)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Location = New System.Drawing.Point(10, 234)
        Me.Panel22.Size = New System.Drawing.Size(560, 28)
        Me.TabPage3.Controls.Add(Me.Panel22)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(0, 6)
        Me.Label31.Text = "HTML5 application cache"
        Me.Panel22.Controls.Add(Me.Label31)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton38.Text = "On"
        Me.Panel22.Controls.Add(Me.RadioButton38)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton37.Text = "Off"
        Me.Panel22.Controls.Add(Me.RadioButton37)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Location = New System.Drawing.Point(10, 266)
        Me.Panel23.Size = New System.Drawing.Size(560, 28)
        Me.TabPage3.Controls.Add(Me.Panel23)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(0, 6)
        Me.Label32.Text = "Website databases"
        Me.Panel23.Controls.Add(Me.Label32)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton40.Text = "On"
        Me.Panel23.Controls.Add(Me.RadioButton40)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton39.Text = "Off"
        Me.Panel23.Controls.Add(Me.RadioButton39)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Location = New System.Drawing.Point(10, 298)
        Me.Panel24.Size = New System.Drawing.Size(560, 28)
        Me.TabPage3.Controls.Add(Me.Panel24)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(0, 6)
        Me.Label33.Text = "Clipboard access by scripts"
        Me.Panel24.Controls.Add(Me.Label33)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton42.Text = "On"
        Me.Panel24.Controls.Add(Me.RadioButton42)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton41.Text = "Off"
        Me.Panel24.Controls.Add(Me.RadioButton41)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Location = New System.Drawing.Point(10, 10)
        Me.Panel10.Size = New System.Drawing.Size(560, 28)
        Me.TabPage4.Controls.Add(Me.Panel10)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(0, 6)
        Me.Label14.Text = "User agent"
        Me.Panel10.Controls.Add(Me.Label14)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(330, 4)
        Me.RadioButton20.Text = "Custom"
        Me.Panel10.Controls.Add(Me.RadioButton20)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(440, 4)
        Me.RadioButton19.Text = "Default"
        Me.Panel10.Controls.Add(Me.RadioButton19)
        Me.RadioButton19.Checked = True
        Me.userganetpanel.Name = "userganetpanel"
        Me.userganetpanel.Location = New System.Drawing.Point(10, 42)
        Me.userganetpanel.Size = New System.Drawing.Size(560, 90)
        Me.TabPage4.Controls.Add(Me.userganetpanel)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(0, 6)
        Me.Label15.Text = "Current:"
        Me.userganetpanel.Controls.Add(Me.Label15)
        Me.cua.Name = "cua"
        Me.cua.Location = New System.Drawing.Point(80, 2)
        Me.cua.Size = New System.Drawing.Size(470, 22)
        Me.cua.ReadOnly = True
        Me.cua.Enabled = False
        Me.userganetpanel.Controls.Add(Me.cua)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(0, 36)
        Me.Label16.Text = "New:"
        Me.userganetpanel.Controls.Add(Me.Label16)
        Me.nua.Name = "nua"
        Me.nua.Location = New System.Drawing.Point(80, 32)
        Me.nua.Size = New System.Drawing.Size(470, 22)
        Me.nua.Enabled = False
        Me.userganetpanel.Controls.Add(Me.nua)
        Me.Button5.Name = "Button5"
        Me.Button5.Location = New System.Drawing.Point(430, 60)
        Me.Button5.Size = New System.Drawing.Size(120, 25)
        Me.Button5.Text = "Apply and restart"
        Me.userganetpanel.Controls.Add(Me.Button5)
        Me.Button5.Enabled = False
        Me.Button6.Name = "Button6"
        Me.Button6.Location = New System.Drawing.Point(10, 146)
        Me.Button6.Size = New System.Drawing.Size(160, 25)
        Me.Button6.Text = "Backup manager..."
        Me.TabPage4.Controls.Add(Me.Button6)
        Me.Button10.Name = "Button10"
        Me.Button10.Location = New System.Drawing.Point(10, 180)
        Me.Button10.Size = New System.Drawing.Size(160, 25)
        Me.Button10.Text = "Reset all settings"
        Me.TabPage4.Controls.Add(Me.Button10)
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 420)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.ResumeLayout(False)
    End Sub
End Class
