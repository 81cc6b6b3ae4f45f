Partial Public Class Ralrevio_Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ralrevio_Main))
        Me.Panel_Login = New System.Windows.Forms.Panel
        Me.btn_lang_en = New System.Windows.Forms.PictureBox
        Me.btn_lang_de = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label_Login_Panik = New System.Windows.Forms.Label
        Me.btn_Login_Logo = New System.Windows.Forms.PictureBox
        Me.btn_Login_Home = New System.Windows.Forms.Label
        Me.btn_Login_Go = New System.Windows.Forms.Label
        Me.tb_Login_Username = New System.Windows.Forms.TextBox
        Me.tb_Login_Password = New System.Windows.Forms.TextBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_Close = New System.Windows.Forms.PictureBox
        Me.btn_ralrevio = New System.Windows.Forms.PictureBox
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser
        Me.Panel_Wait = New System.Windows.Forms.Panel
        Me.Label_Wait_Percent = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Pic_Wait_Loading = New System.Windows.Forms.PictureBox
        Me.Label_Wait_Status = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label_Wait_Desc = New System.Windows.Forms.Label
        Me.Panel_NewMail = New System.Windows.Forms.Panel
        Me.btn_NewMail_Contacts = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.btn_NewMail_Abort = New System.Windows.Forms.PictureBox
        Me.tb_NewMail_Message = New System.Windows.Forms.TextBox
        Me.btn_NewMail_Send = New System.Windows.Forms.PictureBox
        Me.tb_NewMail_Reciever = New System.Windows.Forms.TextBox
        Me.Panel_Contacts = New System.Windows.Forms.Panel
        Me.Label_User_Start = New System.Windows.Forms.Label
        Me.Label_Help = New System.Windows.Forms.Label
        Me.btn_Contacts_Hide = New System.Windows.Forms.PictureBox
        Me.DataGridView_User = New System.Windows.Forms.DataGridView
        Me.IP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Chat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_Contacts_Minimize = New System.Windows.Forms.PictureBox
        Me.btn_Contacts_Refresh = New System.Windows.Forms.PictureBox
        Me.ListBox_Contacts2 = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.Listbox_Contacts_All = New System.Windows.Forms.ListBox
        Me.Listbox_Contacts_Online = New System.Windows.Forms.ListBox
        Me.Listbox_Contacts_Offline = New System.Windows.Forms.ListBox
        Me.Listbox_Contacts_Male = New System.Windows.Forms.ListBox
        Me.Listbox_Contacts_Female = New System.Windows.Forms.ListBox
        Me.Panel_Settings = New System.Windows.Forms.Panel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cb_Settings_Status = New System.Windows.Forms.CheckBox
        Me.cb_Settings_StartIcon = New System.Windows.Forms.CheckBox
        Me.cb_Settings_Autostart = New System.Windows.Forms.CheckBox
        Me.tb_Settings_Opacity = New System.Windows.Forms.TrackBar
        Me.Label32 = New System.Windows.Forms.Label
        Me.cb_Settings_Taskbar = New System.Windows.Forms.CheckBox
        Me.cb_Settings_Topmost = New System.Windows.Forms.CheckBox
        Me.cb_Settings_Sound = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.num_Settings_IPEnd = New System.Windows.Forms.NumericUpDown
        Me.Label36 = New System.Windows.Forms.Label
        Me.num_Settings_Port = New System.Windows.Forms.NumericUpDown
        Me.cb_Settings_Port = New System.Windows.Forms.CheckBox
        Me.cb_Settings_IPEnd = New System.Windows.Forms.CheckBox
        Me.Label_Settings_IP = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.num_Settings_IPStart = New System.Windows.Forms.NumericUpDown
        Me.cb_Settings_IPStart = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Link_Update = New System.Windows.Forms.LinkLabel
        Me.Label29 = New System.Windows.Forms.Label
        Me.Link_Homepage = New System.Windows.Forms.LinkLabel
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Btn_CC = New System.Windows.Forms.PictureBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_Settings_Apply = New System.Windows.Forms.PictureBox
        Me.Label_Menu_Mails = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label_Menu_Left = New System.Windows.Forms.Label
        Me.Label_Menu_Right = New System.Windows.Forms.Label
        Me.ContextMenu_Contacts = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Chat = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip_Block = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_Minimize = New System.Windows.Forms.PictureBox
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer_Listen = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Activity = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Panel_Login.SuspendLayout()
        CType(Me.btn_lang_en, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_lang_de, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Login_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_ralrevio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Wait.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Wait_Loading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_NewMail.SuspendLayout()
        CType(Me.btn_NewMail_Contacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_NewMail_Abort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_NewMail_Send, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Contacts.SuspendLayout()
        CType(Me.btn_Contacts_Hide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_User, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Contacts_Minimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Contacts_Refresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Settings.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.tb_Settings_Opacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.num_Settings_IPEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Settings_Port, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Settings_IPStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Btn_CC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Settings_Apply, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu_Contacts.SuspendLayout()
        CType(Me.btn_Minimize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Login
        '
        Me.Panel_Login.BackgroundImage = My.Resources.Resources.back_main
        Me.Panel_Login.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Login.Controls.Add(Me.btn_lang_en)
        Me.Panel_Login.Controls.Add(Me.btn_lang_de)
        Me.Panel_Login.Controls.Add(Me.Label4)
        Me.Panel_Login.Controls.Add(Me.Label_Login_Panik)
        Me.Panel_Login.Controls.Add(Me.btn_Login_Logo)
        Me.Panel_Login.Controls.Add(Me.btn_Login_Home)
        Me.Panel_Login.Controls.Add(Me.btn_Login_Go)
        Me.Panel_Login.Controls.Add(Me.tb_Login_Username)
        Me.Panel_Login.Controls.Add(Me.tb_Login_Password)
        Me.Panel_Login.Location = New System.Drawing.Point(0, 38)
        Me.Panel_Login.Name = "Panel_Login"
        Me.Panel_Login.Size = New System.Drawing.Size(200, 220)
        Me.Panel_Login.TabIndex = 7
        '
        'btn_lang_en
        '
        Me.btn_lang_en.BackColor = System.Drawing.Color.Transparent
        Me.btn_lang_en.Image = My.Resources.Resources.english
        Me.btn_lang_en.Location = New System.Drawing.Point(10, 40)
        Me.btn_lang_en.Name = "btn_lang_en"
        Me.btn_lang_en.Size = New System.Drawing.Size(25, 20)
        Me.btn_lang_en.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_lang_en.TabIndex = 28
        Me.btn_lang_en.TabStop = False
        Me.btn_lang_en.Visible = False
        '
        'btn_lang_de
        '
        Me.btn_lang_de.BackColor = System.Drawing.Color.Transparent
        Me.btn_lang_de.Image = My.Resources.Resources.german
        Me.btn_lang_de.Location = New System.Drawing.Point(41, 40)
        Me.btn_lang_de.Name = "btn_lang_de"
        Me.btn_lang_de.Size = New System.Drawing.Size(25, 20)
        Me.btn_lang_de.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_lang_de.TabIndex = 27
        Me.btn_lang_de.TabStop = False
        Me.btn_lang_de.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(130, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 25)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "0.6"
        '
        'Label_Login_Panik
        '
        Me.Label_Login_Panik.BackColor = System.Drawing.Color.Transparent
        Me.Label_Login_Panik.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Login_Panik.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_Login_Panik.ForeColor = System.Drawing.Color.Gray
        Me.Label_Login_Panik.Location = New System.Drawing.Point(4, 133)
        Me.Label_Login_Panik.Name = "Label_Login_Panik"
        Me.Label_Login_Panik.Size = New System.Drawing.Size(193, 47)
        Me.Label_Login_Panik.TabIndex = 25
        Me.Label_Login_Panik.Text = "Toggle the panic-mode with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            "[Shift] + [F1]"
        Me.Label_Login_Panik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Login_Logo
        '
        Me.btn_Login_Logo.BackColor = System.Drawing.Color.Transparent
        Me.btn_Login_Logo.Image = My.Resources.Resources.calbera_logo_big_b_48
        Me.btn_Login_Logo.Location = New System.Drawing.Point(76, 12)
        Me.btn_Login_Logo.Name = "btn_Login_Logo"
        Me.btn_Login_Logo.Size = New System.Drawing.Size(48, 48)
        Me.btn_Login_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_Login_Logo.TabIndex = 23
        Me.btn_Login_Logo.TabStop = False
        '
        'btn_Login_Home
        '
        Me.btn_Login_Home.BackColor = System.Drawing.Color.Transparent
        Me.btn_Login_Home.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Login_Home.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.btn_Login_Home.ForeColor = System.Drawing.Color.Black
        Me.btn_Login_Home.Location = New System.Drawing.Point(0, 180)
        Me.btn_Login_Home.Name = "btn_Login_Home"
        Me.btn_Login_Home.Size = New System.Drawing.Size(100, 40)
        Me.btn_Login_Home.TabIndex = 8
        Me.btn_Login_Home.Text = "Web    "
        Me.btn_Login_Home.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_Login_Go
        '
        Me.btn_Login_Go.BackColor = System.Drawing.Color.Transparent
        Me.btn_Login_Go.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Login_Go.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.btn_Login_Go.ForeColor = System.Drawing.Color.Black
        Me.btn_Login_Go.Location = New System.Drawing.Point(100, 180)
        Me.btn_Login_Go.Name = "btn_Login_Go"
        Me.btn_Login_Go.Size = New System.Drawing.Size(100, 40)
        Me.btn_Login_Go.TabIndex = 3
        Me.btn_Login_Go.Text = "Login  "
        Me.btn_Login_Go.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Login_Username
        '
        Me.tb_Login_Username.BackColor = System.Drawing.Color.Silver
        Me.tb_Login_Username.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Login_Username.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.tb_Login_Username.Location = New System.Drawing.Point(41, 78)
        Me.tb_Login_Username.Name = "tb_Login_Username"
        Me.tb_Login_Username.Size = New System.Drawing.Size(147, 19)
        Me.tb_Login_Username.TabIndex = 1
        '
        'tb_Login_Password
        '
        Me.tb_Login_Password.BackColor = System.Drawing.Color.White
        Me.tb_Login_Password.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_Login_Password.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tb_Login_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.tb_Login_Password.ForeColor = System.Drawing.Color.DimGray
        Me.tb_Login_Password.Location = New System.Drawing.Point(41, 103)
        Me.tb_Login_Password.Name = "tb_Login_Password"
        Me.tb_Login_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.tb_Login_Password.Size = New System.Drawing.Size(147, 19)
        Me.tb_Login_Password.TabIndex = 0
        Me.tb_Login_Password.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Mac Control_Schwarz.png")
        Me.ImageList1.Images.SetKeyName(1, "Mac Control_Gruen.png")
        Me.ImageList1.Images.SetKeyName(2, "Mac Control_Rot.png")
        Me.ImageList1.Images.SetKeyName(3, "Mac Control_Gelb.png")
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Close.Location = New System.Drawing.Point(174, 1)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(26, 19)
        Me.btn_Close.TabIndex = 5
        Me.btn_Close.TabStop = False
        '
        'btn_ralrevio
        '
        Me.btn_ralrevio.BackColor = System.Drawing.Color.Transparent
        Me.btn_ralrevio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ralrevio.Location = New System.Drawing.Point(0, 0)
        Me.btn_ralrevio.Name = "btn_ralrevio"
        Me.btn_ralrevio.Size = New System.Drawing.Size(20, 20)
        Me.btn_ralrevio.TabIndex = 9
        Me.btn_ralrevio.TabStop = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(731, 548)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.TabIndex = 10
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(705, 548)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.ScriptErrorsSuppressed = True
        Me.WebBrowser2.ScrollBarsEnabled = False
        Me.WebBrowser2.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.TabIndex = 11
        '
        'WebBrowser3
        '
        Me.WebBrowser3.Location = New System.Drawing.Point(679, 548)
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.ScriptErrorsSuppressed = True
        Me.WebBrowser3.ScrollBarsEnabled = False
        Me.WebBrowser3.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser3.TabIndex = 12
        '
        'Panel_Wait
        '
        Me.Panel_Wait.BackgroundImage = My.Resources.Resources.back_blank
        Me.Panel_Wait.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Wait.Controls.Add(Me.Label_Wait_Percent)
        Me.Panel_Wait.Controls.Add(Me.PictureBox6)
        Me.Panel_Wait.Controls.Add(Me.Pic_Wait_Loading)
        Me.Panel_Wait.Controls.Add(Me.Label_Wait_Status)
        Me.Panel_Wait.Controls.Add(Me.Label2)
        Me.Panel_Wait.Controls.Add(Me.Label_Wait_Desc)
        Me.Panel_Wait.Location = New System.Drawing.Point(206, 38)
        Me.Panel_Wait.Name = "Panel_Wait"
        Me.Panel_Wait.Size = New System.Drawing.Size(200, 220)
        Me.Panel_Wait.TabIndex = 9
        '
        'Label_Wait_Percent
        '
        Me.Label_Wait_Percent.BackColor = System.Drawing.Color.Transparent
        Me.Label_Wait_Percent.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Wait_Percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Label_Wait_Percent.ForeColor = System.Drawing.Color.Black
        Me.Label_Wait_Percent.Location = New System.Drawing.Point(0, 124)
        Me.Label_Wait_Percent.Name = "Label_Wait_Percent"
        Me.Label_Wait_Percent.Size = New System.Drawing.Size(200, 22)
        Me.Label_Wait_Percent.TabIndex = 25
        Me.Label_Wait_Percent.Text = "0%"
        Me.Label_Wait_Percent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = My.Resources.Resources.calbera_logo_big_b_48
        Me.PictureBox6.Location = New System.Drawing.Point(77, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 24
        Me.PictureBox6.TabStop = False
        '
        'Pic_Wait_Loading
        '
        Me.Pic_Wait_Loading.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Wait_Loading.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_Wait_Loading.Image = My.Resources.Resources.Loading
        Me.Pic_Wait_Loading.Location = New System.Drawing.Point(0, 96)
        Me.Pic_Wait_Loading.Name = "Pic_Wait_Loading"
        Me.Pic_Wait_Loading.Size = New System.Drawing.Size(200, 25)
        Me.Pic_Wait_Loading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Pic_Wait_Loading.TabIndex = 22
        Me.Pic_Wait_Loading.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic_Wait_Loading, "Abbrechen")
        '
        'Label_Wait_Status
        '
        Me.Label_Wait_Status.BackColor = System.Drawing.Color.Transparent
        Me.Label_Wait_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Wait_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_Wait_Status.ForeColor = System.Drawing.Color.Gray
        Me.Label_Wait_Status.Location = New System.Drawing.Point(0, 154)
        Me.Label_Wait_Status.Name = "Label_Wait_Status"
        Me.Label_Wait_Status.Size = New System.Drawing.Size(200, 22)
        Me.Label_Wait_Status.TabIndex = 10
        Me.Label_Wait_Status.Text = "generating sourcecode"
        Me.Label_Wait_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 41)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Please be patient"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Wait_Desc
        '
        Me.Label_Wait_Desc.BackColor = System.Drawing.Color.Transparent
        Me.Label_Wait_Desc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Wait_Desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label_Wait_Desc.ForeColor = System.Drawing.Color.Black
        Me.Label_Wait_Desc.Location = New System.Drawing.Point(0, 69)
        Me.Label_Wait_Desc.Name = "Label_Wait_Desc"
        Me.Label_Wait_Desc.Size = New System.Drawing.Size(200, 28)
        Me.Label_Wait_Desc.TabIndex = 8
        Me.Label_Wait_Desc.Text = "Login"
        Me.Label_Wait_Desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_NewMail
        '
        Me.Panel_NewMail.BackgroundImage = My.Resources.Resources.back_newmail
        Me.Panel_NewMail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_NewMail.Controls.Add(Me.btn_NewMail_Contacts)
        Me.Panel_NewMail.Controls.Add(Me.Label14)
        Me.Panel_NewMail.Controls.Add(Me.btn_NewMail_Abort)
        Me.Panel_NewMail.Controls.Add(Me.tb_NewMail_Message)
        Me.Panel_NewMail.Controls.Add(Me.btn_NewMail_Send)
        Me.Panel_NewMail.Controls.Add(Me.tb_NewMail_Reciever)
        Me.Panel_NewMail.Location = New System.Drawing.Point(206, 263)
        Me.Panel_NewMail.Name = "Panel_NewMail"
        Me.Panel_NewMail.Size = New System.Drawing.Size(200, 220)
        Me.Panel_NewMail.TabIndex = 11
        '
        'btn_NewMail_Contacts
        '
        Me.btn_NewMail_Contacts.BackColor = System.Drawing.Color.Transparent
        Me.btn_NewMail_Contacts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NewMail_Contacts.Location = New System.Drawing.Point(6, 4)
        Me.btn_NewMail_Contacts.Name = "btn_NewMail_Contacts"
        Me.btn_NewMail_Contacts.Size = New System.Drawing.Size(33, 27)
        Me.btn_NewMail_Contacts.TabIndex = 24
        Me.btn_NewMail_Contacts.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_NewMail_Contacts, "Kontakt Suchen")
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(41, 180)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(119, 40)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Neue Mail"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_NewMail_Abort
        '
        Me.btn_NewMail_Abort.BackColor = System.Drawing.Color.Transparent
        Me.btn_NewMail_Abort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NewMail_Abort.Image = My.Resources.Resources.round_delete
        Me.btn_NewMail_Abort.Location = New System.Drawing.Point(3, 184)
        Me.btn_NewMail_Abort.Name = "btn_NewMail_Abort"
        Me.btn_NewMail_Abort.Size = New System.Drawing.Size(32, 32)
        Me.btn_NewMail_Abort.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_NewMail_Abort.TabIndex = 19
        Me.btn_NewMail_Abort.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_NewMail_Abort, "Abbrechen")
        '
        'tb_NewMail_Message
        '
        Me.tb_NewMail_Message.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.tb_NewMail_Message.BackColor = System.Drawing.Color.Silver
        Me.tb_NewMail_Message.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_NewMail_Message.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.tb_NewMail_Message.Location = New System.Drawing.Point(11, 40)
        Me.tb_NewMail_Message.Multiline = True
        Me.tb_NewMail_Message.Name = "tb_NewMail_Message"
        Me.tb_NewMail_Message.Size = New System.Drawing.Size(179, 132)
        Me.tb_NewMail_Message.TabIndex = 19
        '
        'btn_NewMail_Send
        '
        Me.btn_NewMail_Send.BackColor = System.Drawing.Color.Transparent
        Me.btn_NewMail_Send.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_NewMail_Send.Image = My.Resources.Resources.round_checkmark
        Me.btn_NewMail_Send.Location = New System.Drawing.Point(166, 184)
        Me.btn_NewMail_Send.Name = "btn_NewMail_Send"
        Me.btn_NewMail_Send.Size = New System.Drawing.Size(32, 32)
        Me.btn_NewMail_Send.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_NewMail_Send.TabIndex = 18
        Me.btn_NewMail_Send.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_NewMail_Send, "Senden")
        '
        'tb_NewMail_Reciever
        '
        Me.tb_NewMail_Reciever.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.tb_NewMail_Reciever.BackColor = System.Drawing.Color.Silver
        Me.tb_NewMail_Reciever.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tb_NewMail_Reciever.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.tb_NewMail_Reciever.Location = New System.Drawing.Point(42, 8)
        Me.tb_NewMail_Reciever.Multiline = True
        Me.tb_NewMail_Reciever.Name = "tb_NewMail_Reciever"
        Me.tb_NewMail_Reciever.Size = New System.Drawing.Size(147, 20)
        Me.tb_NewMail_Reciever.TabIndex = 9
        Me.tb_NewMail_Reciever.Text = "Empfänger"
        '
        'Panel_Contacts
        '
        Me.Panel_Contacts.BackgroundImage = My.Resources.Resources.back_contacts
        Me.Panel_Contacts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Contacts.Controls.Add(Me.Label_User_Start)
        Me.Panel_Contacts.Controls.Add(Me.Label_Help)
        Me.Panel_Contacts.Controls.Add(Me.btn_Contacts_Hide)
        Me.Panel_Contacts.Controls.Add(Me.DataGridView_User)
        Me.Panel_Contacts.Controls.Add(Me.btn_Contacts_Minimize)
        Me.Panel_Contacts.Controls.Add(Me.btn_Contacts_Refresh)
        Me.Panel_Contacts.Controls.Add(Me.ListBox_Contacts2)
        Me.Panel_Contacts.Location = New System.Drawing.Point(412, 38)
        Me.Panel_Contacts.Name = "Panel_Contacts"
        Me.Panel_Contacts.Size = New System.Drawing.Size(200, 220)
        Me.Panel_Contacts.TabIndex = 13
        '
        'Label_User_Start
        '
        Me.Label_User_Start.BackColor = System.Drawing.Color.Transparent
        Me.Label_User_Start.ForeColor = System.Drawing.Color.Gray
        Me.Label_User_Start.Location = New System.Drawing.Point(1, 42)
        Me.Label_User_Start.Name = "Label_User_Start"
        Me.Label_User_Start.Size = New System.Drawing.Size(199, 120)
        Me.Label_User_Start.TabIndex = 27
        Me.Label_User_Start.Text = "Run CalbeRa on at least " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "one more computer"
        Me.Label_User_Start.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Help
        '
        Me.Label_Help.BackColor = System.Drawing.Color.Transparent
        Me.Label_Help.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Help.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label_Help.ForeColor = System.Drawing.Color.DimGray
        Me.Label_Help.Location = New System.Drawing.Point(11, 179)
        Me.Label_Help.Name = "Label_Help"
        Me.Label_Help.Size = New System.Drawing.Size(178, 14)
        Me.Label_Help.TabIndex = 26
        Me.Label_Help.Text = "Click on a contact"
        Me.Label_Help.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Contacts_Hide
        '
        Me.btn_Contacts_Hide.BackColor = System.Drawing.Color.Transparent
        Me.btn_Contacts_Hide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Contacts_Hide.Location = New System.Drawing.Point(66, 192)
        Me.btn_Contacts_Hide.Name = "btn_Contacts_Hide"
        Me.btn_Contacts_Hide.Size = New System.Drawing.Size(68, 28)
        Me.btn_Contacts_Hide.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_Contacts_Hide.TabIndex = 10
        Me.btn_Contacts_Hide.TabStop = False
        '
        'DataGridView_User
        '
        Me.DataGridView_User.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView_User.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView_User.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_User.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IP, Me.Username, Me.Status, Me.Chat})
        Me.DataGridView_User.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DataGridView_User.Location = New System.Drawing.Point(1, 0)
        Me.DataGridView_User.Name = "DataGridView_User"
        Me.DataGridView_User.Size = New System.Drawing.Size(198, 179)
        Me.DataGridView_User.TabIndex = 26
        Me.DataGridView_User.Visible = False
        '
        'IP
        '
        Me.IP.HeaderText = "IP"
        Me.IP.Name = "IP"
        Me.IP.Width = 42
        '
        'Username
        '
        Me.Username.HeaderText = "Username"
        Me.Username.Name = "Username"
        Me.Username.Width = 80
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.Width = 62
        '
        'Chat
        '
        Me.Chat.HeaderText = "Chat"
        Me.Chat.Name = "Chat"
        Me.Chat.Width = 54
        '
        'btn_Contacts_Minimize
        '
        Me.btn_Contacts_Minimize.BackColor = System.Drawing.Color.Transparent
        Me.btn_Contacts_Minimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Contacts_Minimize.Location = New System.Drawing.Point(0, 192)
        Me.btn_Contacts_Minimize.Name = "btn_Contacts_Minimize"
        Me.btn_Contacts_Minimize.Size = New System.Drawing.Size(66, 28)
        Me.btn_Contacts_Minimize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_Contacts_Minimize.TabIndex = 9
        Me.btn_Contacts_Minimize.TabStop = False
        '
        'btn_Contacts_Refresh
        '
        Me.btn_Contacts_Refresh.BackColor = System.Drawing.Color.Transparent
        Me.btn_Contacts_Refresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Contacts_Refresh.Location = New System.Drawing.Point(134, 192)
        Me.btn_Contacts_Refresh.Name = "btn_Contacts_Refresh"
        Me.btn_Contacts_Refresh.Size = New System.Drawing.Size(66, 28)
        Me.btn_Contacts_Refresh.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_Contacts_Refresh.TabIndex = 8
        Me.btn_Contacts_Refresh.TabStop = False
        '
        'ListBox_Contacts2
        '
        Me.ListBox_Contacts2.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListBox_Contacts2.AutoArrange = False
        Me.ListBox_Contacts2.BackColor = System.Drawing.Color.White
        Me.ListBox_Contacts2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox_Contacts2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader4})
        Me.ListBox_Contacts2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ListBox_Contacts2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListBox_Contacts2.LabelWrap = False
        Me.ListBox_Contacts2.Location = New System.Drawing.Point(1, 0)
        Me.ListBox_Contacts2.MultiSelect = False
        Me.ListBox_Contacts2.Name = "ListBox_Contacts2"
        Me.ListBox_Contacts2.ShowGroups = False
        Me.ListBox_Contacts2.Size = New System.Drawing.Size(198, 178)
        Me.ListBox_Contacts2.SmallImageList = Me.ImageList1
        Me.ListBox_Contacts2.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListBox_Contacts2.TabIndex = 1
        Me.ListBox_Contacts2.UseCompatibleStateImageBehavior = False
        Me.ListBox_Contacts2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nutzername"
        Me.ColumnHeader2.Width = 136
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Status"
        '
        'Listbox_Contacts_All
        '
        Me.Listbox_Contacts_All.FormattingEnabled = True
        Me.Listbox_Contacts_All.Location = New System.Drawing.Point(679, 525)
        Me.Listbox_Contacts_All.Name = "Listbox_Contacts_All"
        Me.Listbox_Contacts_All.Size = New System.Drawing.Size(22, 17)
        Me.Listbox_Contacts_All.TabIndex = 14
        Me.Listbox_Contacts_All.Visible = False
        '
        'Listbox_Contacts_Online
        '
        Me.Listbox_Contacts_Online.FormattingEnabled = True
        Me.Listbox_Contacts_Online.Location = New System.Drawing.Point(705, 525)
        Me.Listbox_Contacts_Online.Name = "Listbox_Contacts_Online"
        Me.Listbox_Contacts_Online.Size = New System.Drawing.Size(22, 17)
        Me.Listbox_Contacts_Online.TabIndex = 15
        Me.Listbox_Contacts_Online.Visible = False
        '
        'Listbox_Contacts_Offline
        '
        Me.Listbox_Contacts_Offline.FormattingEnabled = True
        Me.Listbox_Contacts_Offline.Location = New System.Drawing.Point(731, 525)
        Me.Listbox_Contacts_Offline.Name = "Listbox_Contacts_Offline"
        Me.Listbox_Contacts_Offline.Size = New System.Drawing.Size(22, 17)
        Me.Listbox_Contacts_Offline.TabIndex = 16
        Me.Listbox_Contacts_Offline.Visible = False
        '
        'Listbox_Contacts_Male
        '
        Me.Listbox_Contacts_Male.FormattingEnabled = True
        Me.Listbox_Contacts_Male.Location = New System.Drawing.Point(759, 525)
        Me.Listbox_Contacts_Male.Name = "Listbox_Contacts_Male"
        Me.Listbox_Contacts_Male.Size = New System.Drawing.Size(22, 17)
        Me.Listbox_Contacts_Male.TabIndex = 17
        Me.Listbox_Contacts_Male.Visible = False
        '
        'Listbox_Contacts_Female
        '
        Me.Listbox_Contacts_Female.FormattingEnabled = True
        Me.Listbox_Contacts_Female.Location = New System.Drawing.Point(787, 525)
        Me.Listbox_Contacts_Female.Name = "Listbox_Contacts_Female"
        Me.Listbox_Contacts_Female.Size = New System.Drawing.Size(22, 17)
        Me.Listbox_Contacts_Female.TabIndex = 18
        Me.Listbox_Contacts_Female.Visible = False
        '
        'Panel_Settings
        '
        Me.Panel_Settings.BackgroundImage = My.Resources.Resources.back_blank
        Me.Panel_Settings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Settings.Controls.Add(Me.TabControl1)
        Me.Panel_Settings.Controls.Add(Me.Label3)
        Me.Panel_Settings.Controls.Add(Me.btn_Settings_Apply)
        Me.Panel_Settings.Location = New System.Drawing.Point(618, 38)
        Me.Panel_Settings.Name = "Panel_Settings"
        Me.Panel_Settings.Size = New System.Drawing.Size(200, 220)
        Me.Panel_Settings.TabIndex = 15
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(202, 179)
        Me.TabControl1.TabIndex = 15
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.cb_Settings_Status)
        Me.TabPage1.Controls.Add(Me.cb_Settings_StartIcon)
        Me.TabPage1.Controls.Add(Me.cb_Settings_Autostart)
        Me.TabPage1.Controls.Add(Me.tb_Settings_Opacity)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.cb_Settings_Taskbar)
        Me.TabPage1.Controls.Add(Me.cb_Settings_Topmost)
        Me.TabPage1.Controls.Add(Me.cb_Settings_Sound)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(194, 153)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        '
        'cb_Settings_Status
        '
        Me.cb_Settings_Status.AutoSize = True
        Me.cb_Settings_Status.Checked = True
        Me.cb_Settings_Status.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_Settings_Status.Location = New System.Drawing.Point(6, 96)
        Me.cb_Settings_Status.Name = "cb_Settings_Status"
        Me.cb_Settings_Status.Size = New System.Drawing.Size(112, 17)
        Me.cb_Settings_Status.TabIndex = 16
        Me.cb_Settings_Status.Text = "Show notifications"
        Me.ToolTip1.SetToolTip(Me.cb_Settings_Status, "Zeigt einen Hinweis wenn sich Nutzer An- und Abmelden")
        Me.cb_Settings_Status.UseVisualStyleBackColor = True
        '
        'cb_Settings_StartIcon
        '
        Me.cb_Settings_StartIcon.AutoSize = True
        Me.cb_Settings_StartIcon.Location = New System.Drawing.Point(6, 24)
        Me.cb_Settings_StartIcon.Name = "cb_Settings_StartIcon"
        Me.cb_Settings_StartIcon.Size = New System.Drawing.Size(96, 17)
        Me.cb_Settings_StartIcon.TabIndex = 15
        Me.cb_Settings_StartIcon.Text = "Start minimized"
        Me.ToolTip1.SetToolTip(Me.cb_Settings_StartIcon, "Startet die Anwendung Minimiert")
        Me.cb_Settings_StartIcon.UseVisualStyleBackColor = True
        '
        'cb_Settings_Autostart
        '
        Me.cb_Settings_Autostart.AutoSize = True
        Me.cb_Settings_Autostart.Location = New System.Drawing.Point(6, 6)
        Me.cb_Settings_Autostart.Name = "cb_Settings_Autostart"
        Me.cb_Settings_Autostart.Size = New System.Drawing.Size(73, 17)
        Me.cb_Settings_Autostart.TabIndex = 14
        Me.cb_Settings_Autostart.Text = "Auto-login"
        Me.ToolTip1.SetToolTip(Me.cb_Settings_Autostart, "Beim Start des Programms beginnt sofort der Netzwerkscan")
        Me.cb_Settings_Autostart.UseVisualStyleBackColor = True
        '
        'tb_Settings_Opacity
        '
        Me.tb_Settings_Opacity.AutoSize = False
        Me.tb_Settings_Opacity.Location = New System.Drawing.Point(56, 121)
        Me.tb_Settings_Opacity.Minimum = 1
        Me.tb_Settings_Opacity.Name = "tb_Settings_Opacity"
        Me.tb_Settings_Opacity.Size = New System.Drawing.Size(132, 23)
        Me.tb_Settings_Opacity.TabIndex = 13
        Me.tb_Settings_Opacity.Value = 10
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(0, 124)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(43, 13)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Opacity"
        '
        'cb_Settings_Taskbar
        '
        Me.cb_Settings_Taskbar.AutoSize = True
        Me.cb_Settings_Taskbar.Location = New System.Drawing.Point(6, 78)
        Me.cb_Settings_Taskbar.Name = "cb_Settings_Taskbar"
        Me.cb_Settings_Taskbar.Size = New System.Drawing.Size(102, 17)
        Me.cb_Settings_Taskbar.TabIndex = 3
        Me.cb_Settings_Taskbar.Text = "Show in taskbar"
        Me.ToolTip1.SetToolTip(Me.cb_Settings_Taskbar, "Zeigt ein Icon in der Taskleiste")
        Me.cb_Settings_Taskbar.UseVisualStyleBackColor = True
        '
        'cb_Settings_Topmost
        '
        Me.cb_Settings_Topmost.AutoSize = True
        Me.cb_Settings_Topmost.Checked = True
        Me.cb_Settings_Topmost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_Settings_Topmost.Location = New System.Drawing.Point(6, 60)
        Me.cb_Settings_Topmost.Name = "cb_Settings_Topmost"
        Me.cb_Settings_Topmost.Size = New System.Drawing.Size(92, 17)
        Me.cb_Settings_Topmost.TabIndex = 2
        Me.cb_Settings_Topmost.Text = "Always on top"
        Me.ToolTip1.SetToolTip(Me.cb_Settings_Topmost, "Behält das Fenster immer vor anderen Programmen")
        Me.cb_Settings_Topmost.UseVisualStyleBackColor = True
        '
        'cb_Settings_Sound
        '
        Me.cb_Settings_Sound.AutoSize = True
        Me.cb_Settings_Sound.Location = New System.Drawing.Point(6, 42)
        Me.cb_Settings_Sound.Name = "cb_Settings_Sound"
        Me.cb_Settings_Sound.Size = New System.Drawing.Size(92, 17)
        Me.cb_Settings_Sound.TabIndex = 0
        Me.cb_Settings_Sound.Text = "Sound signals"
        Me.ToolTip1.SetToolTip(Me.cb_Settings_Sound, "Spielt Systemsounds bei neuen Nachrichten")
        Me.cb_Settings_Sound.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.num_Settings_IPEnd)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.num_Settings_Port)
        Me.TabPage2.Controls.Add(Me.cb_Settings_Port)
        Me.TabPage2.Controls.Add(Me.cb_Settings_IPEnd)
        Me.TabPage2.Controls.Add(Me.Label_Settings_IP)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.num_Settings_IPStart)
        Me.TabPage2.Controls.Add(Me.cb_Settings_IPStart)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(194, 153)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Advanced"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(3, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(188, 26)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Changes may couse connection problems"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num_Settings_IPEnd
        '
        Me.num_Settings_IPEnd.Location = New System.Drawing.Point(139, 63)
        Me.num_Settings_IPEnd.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num_Settings_IPEnd.Name = "num_Settings_IPEnd"
        Me.num_Settings_IPEnd.Size = New System.Drawing.Size(47, 20)
        Me.num_Settings_IPEnd.TabIndex = 19
        Me.num_Settings_IPEnd.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Gray
        Me.Label36.Location = New System.Drawing.Point(0, 89)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 13)
        Me.Label36.TabIndex = 18
        Me.Label36.Text = "Custom Port"
        '
        'num_Settings_Port
        '
        Me.num_Settings_Port.Location = New System.Drawing.Point(139, 103)
        Me.num_Settings_Port.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num_Settings_Port.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_Settings_Port.Name = "num_Settings_Port"
        Me.num_Settings_Port.Size = New System.Drawing.Size(47, 20)
        Me.num_Settings_Port.TabIndex = 11
        Me.num_Settings_Port.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'cb_Settings_Port
        '
        Me.cb_Settings_Port.AutoSize = True
        Me.cb_Settings_Port.Location = New System.Drawing.Point(3, 106)
        Me.cb_Settings_Port.Name = "cb_Settings_Port"
        Me.cb_Settings_Port.Size = New System.Drawing.Size(56, 17)
        Me.cb_Settings_Port.TabIndex = 10
        Me.cb_Settings_Port.Text = "Active"
        Me.cb_Settings_Port.UseVisualStyleBackColor = True
        '
        'cb_Settings_IPEnd
        '
        Me.cb_Settings_IPEnd.AutoSize = True
        Me.cb_Settings_IPEnd.Location = New System.Drawing.Point(3, 64)
        Me.cb_Settings_IPEnd.Name = "cb_Settings_IPEnd"
        Me.cb_Settings_IPEnd.Size = New System.Drawing.Size(45, 17)
        Me.cb_Settings_IPEnd.TabIndex = 6
        Me.cb_Settings_IPEnd.Text = "End"
        Me.cb_Settings_IPEnd.UseVisualStyleBackColor = True
        '
        'Label_Settings_IP
        '
        Me.Label_Settings_IP.AutoSize = True
        Me.Label_Settings_IP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label_Settings_IP.ForeColor = System.Drawing.Color.Gray
        Me.Label_Settings_IP.Location = New System.Drawing.Point(50, 54)
        Me.Label_Settings_IP.Name = "Label_Settings_IP"
        Me.Label_Settings_IP.Size = New System.Drawing.Size(42, 13)
        Me.Label_Settings_IP.TabIndex = 4
        Me.Label_Settings_IP.Text = "Own IP"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(0, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 13)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "IP Scanrange"
        '
        'num_Settings_IPStart
        '
        Me.num_Settings_IPStart.Location = New System.Drawing.Point(139, 38)
        Me.num_Settings_IPStart.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num_Settings_IPStart.Name = "num_Settings_IPStart"
        Me.num_Settings_IPStart.Size = New System.Drawing.Size(47, 20)
        Me.num_Settings_IPStart.TabIndex = 2
        '
        'cb_Settings_IPStart
        '
        Me.cb_Settings_IPStart.AutoSize = True
        Me.cb_Settings_IPStart.Location = New System.Drawing.Point(3, 41)
        Me.cb_Settings_IPStart.Name = "cb_Settings_IPStart"
        Me.cb_Settings_IPStart.Size = New System.Drawing.Size(48, 17)
        Me.cb_Settings_IPStart.TabIndex = 1
        Me.cb_Settings_IPStart.Text = "Start"
        Me.cb_Settings_IPStart.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(188, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "You may not modify"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.PictureBox1)
        Me.TabPage5.Controls.Add(Me.Label8)
        Me.TabPage5.Controls.Add(Me.Link_Update)
        Me.TabPage5.Controls.Add(Me.Label29)
        Me.TabPage5.Controls.Add(Me.Link_Homepage)
        Me.TabPage5.Controls.Add(Me.Label42)
        Me.TabPage5.Controls.Add(Me.Label43)
        Me.TabPage5.Controls.Add(Me.Btn_CC)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(194, 153)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "About Ralrevio"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.calbera_logo_big_b_48
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(140, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label8.Location = New System.Drawing.Point(6, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(171, 15)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "© John Doe 2011-2012"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Link_Update
        '
        Me.Link_Update.AutoSize = True
        Me.Link_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Link_Update.LinkColor = System.Drawing.Color.DimGray
        Me.Link_Update.Location = New System.Drawing.Point(119, 127)
        Me.Link_Update.Name = "Link_Update"
        Me.Link_Update.Size = New System.Drawing.Size(46, 15)
        Me.Link_Update.TabIndex = 36
        Me.Link_Update.TabStop = True
        Me.Link_Update.Text = "Search"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(5, 129)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 13)
        Me.Label29.TabIndex = 35
        Me.Label29.Text = "Newes version:"
        '
        'Link_Homepage
        '
        Me.Link_Homepage.AutoSize = True
        Me.Link_Homepage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Link_Homepage.LinkColor = System.Drawing.Color.DimGray
        Me.Link_Homepage.Location = New System.Drawing.Point(6, 81)
        Me.Link_Homepage.Name = "Link_Homepage"
        Me.Link_Homepage.Size = New System.Drawing.Size(120, 15)
        Me.Link_Homepage.TabIndex = 34
        Me.Link_Homepage.TabStop = True
        Me.Link_Homepage.Text = "www.chatauthor.example"
        Me.Link_Homepage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label42.Location = New System.Drawing.Point(119, 110)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(25, 16)
        Me.Label42.TabIndex = 23
        Me.Label42.Text = "0.6"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(5, 112)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 13)
        Me.Label43.TabIndex = 22
        Me.Label43.Text = "Your version:"
        '
        'Btn_CC
        '
        Me.Btn_CC.BackColor = System.Drawing.Color.Transparent
        Me.Btn_CC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CC.Image = My.Resources.Resources.CCLizens
        Me.Btn_CC.Location = New System.Drawing.Point(7, 9)
        Me.Btn_CC.Name = "Btn_CC"
        Me.Btn_CC.Size = New System.Drawing.Size(88, 31)
        Me.Btn_CC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Btn_CC.TabIndex = 21
        Me.Btn_CC.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Btn_CC, "Lizensbedingungen")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label28.Location = New System.Drawing.Point(5, 49)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(94, 16)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "CalbeRa"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(41, 180)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 39)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Settings"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Settings_Apply
        '
        Me.btn_Settings_Apply.BackColor = System.Drawing.Color.Transparent
        Me.btn_Settings_Apply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Settings_Apply.Image = My.Resources.Resources.round_checkmark
        Me.btn_Settings_Apply.Location = New System.Drawing.Point(166, 184)
        Me.btn_Settings_Apply.Name = "btn_Settings_Apply"
        Me.btn_Settings_Apply.Size = New System.Drawing.Size(32, 32)
        Me.btn_Settings_Apply.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_Settings_Apply.TabIndex = 12
        Me.btn_Settings_Apply.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_Settings_Apply, "Übernehmen")
        '
        'Label_Menu_Mails
        '
        Me.Label_Menu_Mails.AutoSize = True
        Me.Label_Menu_Mails.BackColor = System.Drawing.Color.Transparent
        Me.Label_Menu_Mails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label_Menu_Mails.Location = New System.Drawing.Point(24, 294)
        Me.Label_Menu_Mails.Name = "Label_Menu_Mails"
        Me.Label_Menu_Mails.Size = New System.Drawing.Size(59, 16)
        Me.Label_Menu_Mails.TabIndex = 19
        Me.Label_Menu_Mails.Text = "Net Chat"
        Me.Label_Menu_Mails.Visible = False
        '
        'Label_Menu_Left
        '
        Me.Label_Menu_Left.BackColor = System.Drawing.Color.Transparent
        Me.Label_Menu_Left.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Menu_Left.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label_Menu_Left.ForeColor = System.Drawing.Color.DimGray
        Me.Label_Menu_Left.Location = New System.Drawing.Point(2, 21)
        Me.Label_Menu_Left.Name = "Label_Menu_Left"
        Me.Label_Menu_Left.Size = New System.Drawing.Size(98, 15)
        Me.Label_Menu_Left.TabIndex = 24
        Me.Label_Menu_Left.Text = "Details"
        '
        'Label_Menu_Right
        '
        Me.Label_Menu_Right.BackColor = System.Drawing.Color.Transparent
        Me.Label_Menu_Right.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_Menu_Right.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label_Menu_Right.ForeColor = System.Drawing.Color.DimGray
        Me.Label_Menu_Right.Location = New System.Drawing.Point(102, 21)
        Me.Label_Menu_Right.Name = "Label_Menu_Right"
        Me.Label_Menu_Right.Size = New System.Drawing.Size(98, 15)
        Me.Label_Menu_Right.TabIndex = 25
        Me.Label_Menu_Right.Text = "Settings"
        '
        'ContextMenu_Contacts
        '
        Me.ContextMenu_Contacts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Chat, Me.ToolStripSeparator1, Me.ToolStrip_Block})
        Me.ContextMenu_Contacts.Name = "ContextMenu_Contacts"
        Me.ContextMenu_Contacts.Size = New System.Drawing.Size(119, 54)
        '
        'ToolStrip_Chat
        '
        Me.ToolStrip_Chat.Name = "ToolStrip_Chat"
        Me.ToolStrip_Chat.Size = New System.Drawing.Size(152, 22)
        Me.ToolStrip_Chat.Text = "Open Chat"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(121, 6)
        '
        'ToolStrip_Block
        '
        Me.ToolStrip_Block.Name = "ToolStrip_Block"
        Me.ToolStrip_Block.Size = New System.Drawing.Size(152, 22)
        Me.ToolStrip_Block.Text = "Block User"
        '
        'btn_Minimize
        '
        Me.btn_Minimize.BackColor = System.Drawing.Color.Transparent
        Me.btn_Minimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Minimize.Location = New System.Drawing.Point(150, 1)
        Me.btn_Minimize.Name = "btn_Minimize"
        Me.btn_Minimize.Size = New System.Drawing.Size(26, 19)
        Me.btn_Minimize.TabIndex = 26
        Me.btn_Minimize.TabStop = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipTitle = "Ralrevio NetChat"
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Ralrevio NetChat"
        Me.NotifyIcon1.Visible = True
        '
        'Timer_Listen
        '
        Me.Timer_Listen.Interval = 10
        '
        'Timer_Activity
        '
        Me.Timer_Activity.Enabled = True
        Me.Timer_Activity.Interval = 10000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Title = "Send file"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.RestoreDirectory = True
        Me.SaveFileDialog1.Title = "Save file"
        '
        'Ralrevio_Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = My.Resources.Resources.back_menu
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(831, 585)
        Me.Controls.Add(Me.btn_Minimize)
        Me.Controls.Add(Me.Label_Menu_Right)
        Me.Controls.Add(Me.Label_Menu_Left)
        Me.Controls.Add(Me.Label_Menu_Mails)
        Me.Controls.Add(Me.Listbox_Contacts_Female)
        Me.Controls.Add(Me.Panel_Settings)
        Me.Controls.Add(Me.Panel_Contacts)
        Me.Controls.Add(Me.Listbox_Contacts_Male)
        Me.Controls.Add(Me.Listbox_Contacts_Offline)
        Me.Controls.Add(Me.Listbox_Contacts_Online)
        Me.Controls.Add(Me.Listbox_Contacts_All)
        Me.Controls.Add(Me.Panel_NewMail)
        Me.Controls.Add(Me.btn_ralrevio)
        Me.Controls.Add(Me.Panel_Wait)
        Me.Controls.Add(Me.WebBrowser3)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Panel_Login)
        Me.Controls.Add(Me.btn_Close)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Ralrevio_Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CalbeRa"
        Me.TopMost = True
        Me.Panel_Login.ResumeLayout(False)
        Me.Panel_Login.PerformLayout()
        CType(Me.btn_lang_en, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_lang_de, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Login_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_ralrevio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Wait.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Wait_Loading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_NewMail.ResumeLayout(False)
        Me.Panel_NewMail.PerformLayout()
        CType(Me.btn_NewMail_Contacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_NewMail_Abort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_NewMail_Send, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Contacts.ResumeLayout(False)
        CType(Me.btn_Contacts_Hide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_User, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Contacts_Minimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Contacts_Refresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Settings.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.tb_Settings_Opacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.num_Settings_IPEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Settings_Port, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Settings_IPStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Btn_CC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Settings_Apply, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu_Contacts.ResumeLayout(False)
        CType(Me.btn_Minimize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
