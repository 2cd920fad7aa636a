<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                NotifyIcon1.Dispose() 'Mono's NotifyIcon(IContainer) does not join components; undisposed, its finalizer hangs the exit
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.txtport = New System.Windows.Forms.TextBox()
        Me.txtGameServerIP = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRconPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnstop = New System.Windows.Forms.Button()
        Me.txtmaxping = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btndumpuser = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtreason = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtclientnumber = New System.Windows.Forms.TextBox()
        Me.btnban = New System.Windows.Forms.Button()
        Me.btnkick = New System.Windows.Forms.Button()
        Me.btnkickall = New System.Windows.Forms.Button()
        Me.btnserverinfo = New System.Windows.Forms.Button()
        Me.btnrestart = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chaskfirst = New System.Windows.Forms.CheckBox()
        Me.btnrefresh = New System.Windows.Forms.Button()
        Me.btnmessagecenter = New System.Windows.Forms.Button()
        Me.lblbancount = New System.Windows.Forms.Label()
        Me.lblkickcount = New System.Windows.Forms.Label()
        Me.lblhighpingkicks = New System.Windows.Forms.Label()
        Me.lblaverageping = New System.Windows.Forms.Label()
        Me.lblplayercount = New System.Windows.Forms.Label()
        Me.lblhostname = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNotifie = New System.Windows.Forms.RichTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PlayerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ping = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Score = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbldumpuseraxis = New System.Windows.Forms.Label()
        Me.lbldumpuserallies = New System.Windows.Forms.Label()
        Me.lbldumpuserrate = New System.Windows.Forms.Label()
        Me.lbldumpuserqport = New System.Windows.Forms.Label()
        Me.lbldumpuserip = New System.Windows.Forms.Label()
        Me.lbldumpusername = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnmapchange = New System.Windows.Forms.Button()
        Me.btnchange = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chmapchange = New System.Windows.Forms.ComboBox()
        Me.chgametype = New System.Windows.Forms.ComboBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtAdmin = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtmessage = New System.Windows.Forms.TextBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.btndontdothisaction = New System.Windows.Forms.Button()
        Me.lsttodojobs = New System.Windows.Forms.ListBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btnsend = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.BannedIp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BannedName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Reason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(294, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 13)
        Me.Label9.TabIndex = 22
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(232, 69)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 23)
        Me.btnStart.TabIndex = 20
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'txtport
        '
        Me.txtport.Location = New System.Drawing.Point(124, 49)
        Me.txtport.Name = "txtport"
        Me.txtport.Size = New System.Drawing.Size(87, 20)
        Me.txtport.TabIndex = 15
        '
        'txtGameServerIP
        '
        Me.txtGameServerIP.Location = New System.Drawing.Point(124, 19)
        Me.txtGameServerIP.Name = "txtGameServerIP"
        Me.txtGameServerIP.Size = New System.Drawing.Size(87, 20)
        Me.txtGameServerIP.TabIndex = 14
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(17, 26)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(91, 14)
        Me.label1.TabIndex = 18
        Me.label1.Text = "Game server IP:"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(17, 78)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(94, 14)
        Me.label2.TabIndex = 19
        Me.label2.Text = "RCON Password:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 14)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Game Server Port:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtRconPassword
        '
        Me.txtRconPassword.Location = New System.Drawing.Point(124, 75)
        Me.txtRconPassword.Name = "txtRconPassword"
        Me.txtRconPassword.Size = New System.Drawing.Size(87, 20)
        Me.txtRconPassword.TabIndex = 16
        Me.txtRconPassword.UseSystemPasswordChar = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.btnstop)
        Me.GroupBox1.Controls.Add(Me.btnStart)
        Me.GroupBox1.Controls.Add(Me.txtmaxping)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.label1)
        Me.GroupBox1.Controls.Add(Me.txtRconPassword)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.label2)
        Me.GroupBox1.Controls.Add(Me.txtGameServerIP)
        Me.GroupBox1.Controls.Add(Me.txtport)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(572, 101)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Server settings"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"30 Sec", "1 Min", "1.5 Min", "2 Min", "2.5 Min", "3 Min", "3.5 Min", "4 Min", "4.5 Min", "5 Min"})
        Me.ComboBox1.Location = New System.Drawing.Point(297, 44)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox1.TabIndex = 27
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(396, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(158, 60)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "When pressing start " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you will activate the timer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " that loads every x seconds " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " the playerlist"
        '
        'btnstop
        '
        Me.btnstop.Location = New System.Drawing.Point(307, 69)
        Me.btnstop.Name = "btnstop"
        Me.btnstop.Size = New System.Drawing.Size(75, 23)
        Me.btnstop.TabIndex = 20
        Me.btnstop.Text = "Stop"
        Me.btnstop.UseVisualStyleBackColor = True
        '
        'txtmaxping
        '
        Me.txtmaxping.Location = New System.Drawing.Point(297, 18)
        Me.txtmaxping.Name = "txtmaxping"
        Me.txtmaxping.Size = New System.Drawing.Size(70, 20)
        Me.txtmaxping.TabIndex = 24
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(217, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(77, 13)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "Auto message "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(231, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Max PIng"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel7})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 664)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1347, 21)
        Me.StatusStrip1.TabIndex = 25
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(104, 16)
        Me.ToolStripStatusLabel1.Text = "Xfire: serveradmin "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(42, 16)
        Me.ToolStripStatusLabel2.Text = "Server:"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(400, 16)
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(47, 16)
        Me.ToolStripStatusLabel4.Text = "Players:"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.AutoSize = False
        Me.ToolStripStatusLabel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(50, 16)
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(77, 16)
        Me.ToolStripStatusLabel6.Text = "Current Map:"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(612, 16)
        Me.ToolStripStatusLabel7.Spring = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btndumpuser)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtreason)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtclientnumber)
        Me.GroupBox2.Controls.Add(Me.btnban)
        Me.GroupBox2.Controls.Add(Me.btnkick)
        Me.GroupBox2.Controls.Add(Me.btnkickall)
        Me.GroupBox2.Controls.Add(Me.btnserverinfo)
        Me.GroupBox2.Controls.Add(Me.btnrestart)
        Me.GroupBox2.Location = New System.Drawing.Point(596, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(372, 100)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Server Commands"
        '
        'btndumpuser
        '
        Me.btndumpuser.Location = New System.Drawing.Point(124, 69)
        Me.btndumpuser.Name = "btndumpuser"
        Me.btndumpuser.Size = New System.Drawing.Size(75, 23)
        Me.btndumpuser.TabIndex = 31
        Me.btndumpuser.Text = "Dumpuser "
        Me.btndumpuser.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(202, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 13)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Reason for kick or ban"
        '
        'txtreason
        '
        Me.txtreason.Location = New System.Drawing.Point(205, 29)
        Me.txtreason.Name = "txtreason"
        Me.txtreason.Size = New System.Drawing.Size(161, 20)
        Me.txtreason.TabIndex = 29
        Me.txtreason.Text = "admin did not give a reason"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(280, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "ClientNumber"
        '
        'txtclientnumber
        '
        Me.txtclientnumber.Location = New System.Drawing.Point(205, 52)
        Me.txtclientnumber.Name = "txtclientnumber"
        Me.txtclientnumber.Size = New System.Drawing.Size(69, 20)
        Me.txtclientnumber.TabIndex = 27
        '
        'btnban
        '
        Me.btnban.Location = New System.Drawing.Point(124, 46)
        Me.btnban.Name = "btnban"
        Me.btnban.Size = New System.Drawing.Size(75, 23)
        Me.btnban.TabIndex = 27
        Me.btnban.Text = "Ban"
        Me.btnban.UseVisualStyleBackColor = True
        '
        'btnkick
        '
        Me.btnkick.Location = New System.Drawing.Point(124, 20)
        Me.btnkick.Name = "btnkick"
        Me.btnkick.Size = New System.Drawing.Size(75, 23)
        Me.btnkick.TabIndex = 27
        Me.btnkick.Text = "Kick"
        Me.btnkick.UseVisualStyleBackColor = True
        '
        'btnkickall
        '
        Me.btnkickall.Location = New System.Drawing.Point(6, 71)
        Me.btnkickall.Name = "btnkickall"
        Me.btnkickall.Size = New System.Drawing.Size(105, 23)
        Me.btnkickall.TabIndex = 0
        Me.btnkickall.Text = "Kick All" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnkickall.UseVisualStyleBackColor = True
        '
        'btnserverinfo
        '
        Me.btnserverinfo.Location = New System.Drawing.Point(6, 45)
        Me.btnserverinfo.Name = "btnserverinfo"
        Me.btnserverinfo.Size = New System.Drawing.Size(105, 23)
        Me.btnserverinfo.TabIndex = 0
        Me.btnserverinfo.Text = "Serverinfo "
        Me.btnserverinfo.UseVisualStyleBackColor = True
        '
        'btnrestart
        '
        Me.btnrestart.Location = New System.Drawing.Point(6, 19)
        Me.btnrestart.Name = "btnrestart"
        Me.btnrestart.Size = New System.Drawing.Size(105, 23)
        Me.btnrestart.TabIndex = 0
        Me.btnrestart.Text = "Restart Server"
        Me.btnrestart.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chaskfirst)
        Me.GroupBox3.Controls.Add(Me.btnrefresh)
        Me.GroupBox3.Controls.Add(Me.btnmessagecenter)
        Me.GroupBox3.Controls.Add(Me.lblbancount)
        Me.GroupBox3.Controls.Add(Me.lblkickcount)
        Me.GroupBox3.Controls.Add(Me.lblhighpingkicks)
        Me.GroupBox3.Controls.Add(Me.lblaverageping)
        Me.GroupBox3.Controls.Add(Me.lblplayercount)
        Me.GroupBox3.Controls.Add(Me.lblhostname)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Location = New System.Drawing.Point(596, 119)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(372, 249)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Info /  Options"
        '
        'chaskfirst
        '
        Me.chaskfirst.AutoSize = True
        Me.chaskfirst.Location = New System.Drawing.Point(9, 143)
        Me.chaskfirst.Name = "chaskfirst"
        Me.chaskfirst.Size = New System.Drawing.Size(149, 17)
        Me.chaskfirst.TabIndex = 29
        Me.chaskfirst.Text = "ask first for high ping kick "
        Me.chaskfirst.UseVisualStyleBackColor = True
        '
        'btnrefresh
        '
        Me.btnrefresh.Location = New System.Drawing.Point(9, 175)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(360, 23)
        Me.btnrefresh.TabIndex = 3
        Me.btnrefresh.Text = "Refresh And kick/highping counts  0"
        Me.btnrefresh.UseVisualStyleBackColor = True
        '
        'btnmessagecenter
        '
        Me.btnmessagecenter.Location = New System.Drawing.Point(6, 204)
        Me.btnmessagecenter.Name = "btnmessagecenter"
        Me.btnmessagecenter.Size = New System.Drawing.Size(360, 23)
        Me.btnmessagecenter.TabIndex = 2
        Me.btnmessagecenter.Text = "MessageCenter"
        Me.btnmessagecenter.UseVisualStyleBackColor = True
        '
        'lblbancount
        '
        Me.lblbancount.Location = New System.Drawing.Point(77, 126)
        Me.lblbancount.Name = "lblbancount"
        Me.lblbancount.Size = New System.Drawing.Size(289, 14)
        Me.lblbancount.TabIndex = 1
        '
        'lblkickcount
        '
        Me.lblkickcount.Location = New System.Drawing.Point(77, 106)
        Me.lblkickcount.Name = "lblkickcount"
        Me.lblkickcount.Size = New System.Drawing.Size(289, 14)
        Me.lblkickcount.TabIndex = 1
        '
        'lblhighpingkicks
        '
        Me.lblhighpingkicks.Location = New System.Drawing.Point(134, 86)
        Me.lblhighpingkicks.Name = "lblhighpingkicks"
        Me.lblhighpingkicks.Size = New System.Drawing.Size(232, 14)
        Me.lblhighpingkicks.TabIndex = 1
        '
        'lblaverageping
        '
        Me.lblaverageping.Location = New System.Drawing.Point(92, 66)
        Me.lblaverageping.Name = "lblaverageping"
        Me.lblaverageping.Size = New System.Drawing.Size(274, 14)
        Me.lblaverageping.TabIndex = 1
        '
        'lblplayercount
        '
        Me.lblplayercount.Location = New System.Drawing.Point(63, 46)
        Me.lblplayercount.Name = "lblplayercount"
        Me.lblplayercount.Size = New System.Drawing.Size(303, 14)
        Me.lblplayercount.TabIndex = 1
        '
        'lblhostname
        '
        Me.lblhostname.Location = New System.Drawing.Point(77, 26)
        Me.lblhostname.Name = "lblhostname"
        Me.lblhostname.Size = New System.Drawing.Size(289, 14)
        Me.lblhostname.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 125)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 15)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Total Ban's:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 105)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Total Kicks:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 15)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Total high Ping kicks:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Average Ping:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Players:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Hostname:"
        '
        'txtNotifie
        '
        Me.txtNotifie.BackColor = System.Drawing.SystemColors.WindowText
        Me.txtNotifie.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotifie.ForeColor = System.Drawing.Color.White
        Me.txtNotifie.Location = New System.Drawing.Point(12, 532)
        Me.txtNotifie.Name = "txtNotifie"
        Me.txtNotifie.Size = New System.Drawing.Size(578, 129)
        Me.txtNotifie.TabIndex = 29
        Me.txtNotifie.Text = ""
        '
        'Timer1
        '
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.PlayerName, Me.Ip, Me.Ping, Me.Score})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 119)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Size = New System.Drawing.Size(572, 395)
        Me.DataGridView1.TabIndex = 30
        '
        'ID
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Cordia New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Lime
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ID.DefaultCellStyle = DataGridViewCellStyle5
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 30
        '
        'PlayerName
        '
        Me.PlayerName.HeaderText = "Name"
        Me.PlayerName.Name = "PlayerName"
        Me.PlayerName.ReadOnly = True
        Me.PlayerName.Width = 220
        '
        'Ip
        '
        Me.Ip.HeaderText = "IP"
        Me.Ip.Name = "Ip"
        Me.Ip.ReadOnly = True
        Me.Ip.Width = 175
        '
        'Ping
        '
        Me.Ping.HeaderText = "Ping"
        Me.Ping.Name = "Ping"
        Me.Ping.ReadOnly = True
        Me.Ping.Width = 50
        '
        'Score
        '
        Me.Score.HeaderText = "Score"
        Me.Score.Name = "Score"
        Me.Score.ReadOnly = True
        Me.Score.Width = 50
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbldumpuseraxis)
        Me.GroupBox4.Controls.Add(Me.lbldumpuserallies)
        Me.GroupBox4.Controls.Add(Me.lbldumpuserrate)
        Me.GroupBox4.Controls.Add(Me.lbldumpuserqport)
        Me.GroupBox4.Controls.Add(Me.lbldumpuserip)
        Me.GroupBox4.Controls.Add(Me.lbldumpusername)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Location = New System.Drawing.Point(596, 374)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(366, 140)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Dumpuser info"
        '
        'lbldumpuseraxis
        '
        Me.lbldumpuseraxis.Location = New System.Drawing.Point(92, 120)
        Me.lbldumpuseraxis.Name = "lbldumpuseraxis"
        Me.lbldumpuseraxis.Size = New System.Drawing.Size(244, 13)
        Me.lbldumpuseraxis.TabIndex = 1
        '
        'lbldumpuserallies
        '
        Me.lbldumpuserallies.Location = New System.Drawing.Point(106, 97)
        Me.lbldumpuserallies.Name = "lbldumpuserallies"
        Me.lbldumpuserallies.Size = New System.Drawing.Size(244, 13)
        Me.lbldumpuserallies.TabIndex = 1
        '
        'lbldumpuserrate
        '
        Me.lbldumpuserrate.Location = New System.Drawing.Point(41, 71)
        Me.lbldumpuserrate.Name = "lbldumpuserrate"
        Me.lbldumpuserrate.Size = New System.Drawing.Size(116, 13)
        Me.lbldumpuserrate.TabIndex = 1
        '
        'lbldumpuserqport
        '
        Me.lbldumpuserqport.Location = New System.Drawing.Point(244, 48)
        Me.lbldumpuserqport.Name = "lbldumpuserqport"
        Me.lbldumpuserqport.Size = New System.Drawing.Size(116, 13)
        Me.lbldumpuserqport.TabIndex = 1
        '
        'lbldumpuserip
        '
        Me.lbldumpuserip.Location = New System.Drawing.Point(24, 48)
        Me.lbldumpuserip.Name = "lbldumpuserip"
        Me.lbldumpuserip.Size = New System.Drawing.Size(175, 13)
        Me.lbldumpuserip.TabIndex = 1
        '
        'lbldumpusername
        '
        Me.lbldumpusername.Location = New System.Drawing.Point(41, 25)
        Me.lbldumpusername.Name = "lbldumpusername"
        Me.lbldumpusername.Size = New System.Drawing.Size(319, 13)
        Me.lbldumpusername.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Playermodel Axis:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 97)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Playermodel Allies:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 71)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Rate:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(202, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(36, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Qport:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "IP:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Naam:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnmapchange)
        Me.GroupBox5.Controls.Add(Me.btnchange)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.chmapchange)
        Me.GroupBox5.Controls.Add(Me.chgametype)
        Me.GroupBox5.Location = New System.Drawing.Point(596, 520)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(372, 62)
        Me.GroupBox5.TabIndex = 32
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Map Change"
        '
        'btnmapchange
        '
        Me.btnmapchange.Location = New System.Drawing.Point(291, 30)
        Me.btnmapchange.Name = "btnmapchange"
        Me.btnmapchange.Size = New System.Drawing.Size(75, 23)
        Me.btnmapchange.TabIndex = 2
        Me.btnmapchange.Text = "Change Map"
        Me.btnmapchange.UseVisualStyleBackColor = True
        '
        'btnchange
        '
        Me.btnchange.Location = New System.Drawing.Point(104, 32)
        Me.btnchange.Name = "btnchange"
        Me.btnchange.Size = New System.Drawing.Size(53, 23)
        Me.btnchange.TabIndex = 2
        Me.btnchange.Text = "Change Map"
        Me.btnchange.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(161, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Tag = "e"
        Me.Label22.Text = "Mapchange"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Gametype change"
        '
        'chmapchange
        '
        Me.chmapchange.FormattingEnabled = True
        Me.chmapchange.Items.AddRange(New Object() {"dm/mohdm1", "dm/mohdm2", "dm/mohdm3", "dm/mohdm4", "dm/mohdm5", "dm/mohdm6", "dm/mohdm7", "", "obj/obj_team1", "obj/obj_team2", "obj/obj_team3", "obj/obj_team4"})
        Me.chmapchange.Location = New System.Drawing.Point(164, 32)
        Me.chmapchange.Name = "chmapchange"
        Me.chmapchange.Size = New System.Drawing.Size(121, 21)
        Me.chmapchange.TabIndex = 0
        '
        'chgametype
        '
        Me.chgametype.FormattingEnabled = True
        Me.chgametype.Items.AddRange(New Object() {"g_gametype 1", "g_gametype 2", "g_gametype 3", "g_gametype 4"})
        Me.chgametype.Location = New System.Drawing.Point(6, 32)
        Me.chgametype.Name = "chgametype"
        Me.chgametype.Size = New System.Drawing.Size(94, 21)
        Me.chgametype.TabIndex = 0
        '
        'Timer2
        '
        Me.Timer2.Interval = 3000
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.txtAdmin)
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Controls.Add(Me.txtmessage)
        Me.GroupBox6.Location = New System.Drawing.Point(596, 579)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(369, 82)
        Me.GroupBox6.TabIndex = 34
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Say"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(13, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 13)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Message"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(117, 13)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "Admin That is speaking"
        '
        'txtAdmin
        '
        Me.txtAdmin.Location = New System.Drawing.Point(135, 21)
        Me.txtAdmin.Name = "txtAdmin"
        Me.txtAdmin.Size = New System.Drawing.Size(98, 20)
        Me.txtAdmin.TabIndex = 6
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(296, 45)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(62, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Say"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtmessage
        '
        Me.txtmessage.Location = New System.Drawing.Point(64, 47)
        Me.txtmessage.Name = "txtmessage"
        Me.txtmessage.Size = New System.Drawing.Size(221, 20)
        Me.txtmessage.TabIndex = 4
        '
        'Timer3
        '
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btndontdothisaction)
        Me.GroupBox7.Controls.Add(Me.lsttodojobs)
        Me.GroupBox7.Location = New System.Drawing.Point(974, 13)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(361, 246)
        Me.GroupBox7.TabIndex = 35
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "To Do Jobs"
        '
        'btndontdothisaction
        '
        Me.btndontdothisaction.Location = New System.Drawing.Point(6, 217)
        Me.btndontdothisaction.Name = "btndontdothisaction"
        Me.btndontdothisaction.Size = New System.Drawing.Size(349, 23)
        Me.btndontdothisaction.TabIndex = 1
        Me.btndontdothisaction.Text = " DELETE THIS ACTION !"
        Me.btndontdothisaction.UseVisualStyleBackColor = True
        '
        'lsttodojobs
        '
        Me.lsttodojobs.FormattingEnabled = True
        Me.lsttodojobs.Location = New System.Drawing.Point(6, 17)
        Me.lsttodojobs.Name = "lsttodojobs"
        Me.lsttodojobs.Size = New System.Drawing.Size(349, 199)
        Me.lsttodojobs.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.btnsend)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.TextBox1)
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox8.Location = New System.Drawing.Point(974, 600)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(361, 61)
        Me.GroupBox8.TabIndex = 36
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "control"
        '
        'btnsend
        '
        Me.btnsend.Location = New System.Drawing.Point(266, 35)
        Me.btnsend.Name = "btnsend"
        Me.btnsend.Size = New System.Drawing.Size(75, 23)
        Me.btnsend.TabIndex = 35
        Me.btnsend.Text = "Send"
        Me.btnsend.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(6, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 14)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "Rcon Command"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(6, 37)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(254, 20)
        Me.TextBox1.TabIndex = 32
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipText = "Still running"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Gameservertool"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(98, 26)
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'Timer4
        '
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BannedIp, Me.BannedName, Me.Reason})
        Me.DataGridView2.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(349, 303)
        Me.DataGridView2.TabIndex = 2
        '
        'BannedIp
        '
        Me.BannedIp.HeaderText = "IP"
        Me.BannedIp.Name = "BannedIp"
        '
        'BannedName
        '
        Me.BannedName.HeaderText = "Naam"
        Me.BannedName.Name = "BannedName"
        Me.BannedName.Width = 200
        '
        'Reason
        '
        Me.Reason.HeaderText = "Reason"
        Me.Reason.Name = "Reason"
        Me.Reason.Width = 300
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.DataGridView2)
        Me.GroupBox9.Location = New System.Drawing.Point(974, 265)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(361, 329)
        Me.GroupBox9.TabIndex = 37
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Banned players"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1347, 685)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.txtNotifie)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GameServer Command Tools"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents btnStart As System.Windows.Forms.Button
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtmaxping As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents btnstop As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnserverinfo As System.Windows.Forms.Button
    Friend WithEvents btnrestart As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtclientnumber As System.Windows.Forms.TextBox
    Friend WithEvents btnban As System.Windows.Forms.Button
    Friend WithEvents btnkick As System.Windows.Forms.Button
    Friend WithEvents btnkickall As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblbancount As System.Windows.Forms.Label
    Friend WithEvents lblkickcount As System.Windows.Forms.Label
    Friend WithEvents lblhighpingkicks As System.Windows.Forms.Label
    Friend WithEvents lblaverageping As System.Windows.Forms.Label
    Friend WithEvents lblplayercount As System.Windows.Forms.Label
    Friend WithEvents lblhostname As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNotifie As System.Windows.Forms.RichTextBox
    Friend WithEvents btnmessagecenter As System.Windows.Forms.Button
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chaskfirst As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtreason As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btndumpuser As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbldumpusername As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbldumpuseraxis As System.Windows.Forms.Label
    Friend WithEvents lbldumpuserallies As System.Windows.Forms.Label
    Friend WithEvents lbldumpuserrate As System.Windows.Forms.Label
    Friend WithEvents lbldumpuserqport As System.Windows.Forms.Label
    Friend WithEvents lbldumpuserip As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents btnmapchange As System.Windows.Forms.Button
    Friend WithEvents btnchange As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chmapchange As System.Windows.Forms.ComboBox
    Friend WithEvents chgametype As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents txtport As System.Windows.Forms.TextBox
    Public WithEvents txtGameServerIP As System.Windows.Forms.TextBox
    Public WithEvents txtRconPassword As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtAdmin As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txtmessage As System.Windows.Forms.TextBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btndontdothisaction As System.Windows.Forms.Button
    Friend WithEvents lsttodojobs As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsend As System.Windows.Forms.Button
    Private WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlayerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ping As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Score As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents BannedIp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BannedName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Reason As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
