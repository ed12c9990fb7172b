<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Setup))
        Me.PA1 = New System.Windows.Forms.TextBox()
        Me.PA2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.change = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.OK1 = New System.Windows.Forms.PictureBox()
        Me.OK2 = New System.Windows.Forms.PictureBox()
        Me.nextt = New System.Windows.Forms.PictureBox()
        Me.NEXTT1 = New System.Windows.Forms.Label()
        Me.step1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Assistantpanel = New System.Windows.Forms.Panel()
        Me.on1 = New System.Windows.Forms.PictureBox()
        Me.off = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tip1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Tip2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.passmatch = New System.Windows.Forms.Label()
        Me.count1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lic = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.syskey = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.change.SuspendLayout()
        CType(Me.OK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nextt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Assistantpanel.SuspendLayout()
        CType(Me.on1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.off, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tip1.SuspendLayout()
        Me.Tip2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PA1
        '
        Me.PA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PA1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PA1.Location = New System.Drawing.Point(107, 238)
        Me.PA1.Name = "PA1"
        Me.PA1.Size = New System.Drawing.Size(207, 28)
        Me.PA1.TabIndex = 0
        '
        'PA2
        '
        Me.PA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PA2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PA2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PA2.Location = New System.Drawing.Point(455, 238)
        Me.PA2.Name = "PA2"
        Me.PA2.Size = New System.Drawing.Size(207, 28)
        Me.PA2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(-1, 198)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 14)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "STEP 1 - CREATE A MASTER/EMERGENCY PASSWORD"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(50, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "PASSWORD"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(360, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "RETYPE PASSWORD"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(-30, 238)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(787, 28)
        Me.Panel1.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(660, 181)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 31)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(-1, 349)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(225, 14)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "STEP 2 - TYPE YOUR NORMAL PASSWORD"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.TextBox3)
        Me.Panel2.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Panel2.Location = New System.Drawing.Point(-40, 380)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(787, 28)
        Me.Panel2.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.DarkGray
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(44, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(274, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "NORMAL PASSWORD FOR YOUR SYSTEM LOCK"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Silver
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(326, 0)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(420, 28)
        Me.TextBox3.TabIndex = 10
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(700, 7)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(20, 23)
        Me.AxWindowsMediaPlayer1.TabIndex = 28
        '
        'change
        '
        Me.change.BackColor = System.Drawing.Color.CornflowerBlue
        Me.change.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.change.Controls.Add(Me.Label10)
        Me.change.Location = New System.Drawing.Point(238, 484)
        Me.change.Name = "change"
        Me.change.Size = New System.Drawing.Size(217, 31)
        Me.change.TabIndex = 31
        Me.change.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(6, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(203, 16)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "CHANGE INTELLIGENT LOCK"
        '
        'OK1
        '
        Me.OK1.BackgroundImage = CType(resources.GetObject("OK1.BackgroundImage"), System.Drawing.Image)
        Me.OK1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OK1.Location = New System.Drawing.Point(90, 122)
        Me.OK1.Name = "OK1"
        Me.OK1.Size = New System.Drawing.Size(34, 39)
        Me.OK1.TabIndex = 10
        Me.OK1.TabStop = False
        Me.OK1.Visible = False
        '
        'OK2
        '
        Me.OK2.BackgroundImage = CType(resources.GetObject("OK2.BackgroundImage"), System.Drawing.Image)
        Me.OK2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OK2.Location = New System.Drawing.Point(338, 122)
        Me.OK2.Name = "OK2"
        Me.OK2.Size = New System.Drawing.Size(34, 39)
        Me.OK2.TabIndex = 11
        Me.OK2.TabStop = False
        Me.OK2.Visible = False
        '
        'nextt
        '
        Me.nextt.BackColor = System.Drawing.Color.CornflowerBlue
        Me.nextt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nextt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nextt.Location = New System.Drawing.Point(239, 486)
        Me.nextt.Name = "nextt"
        Me.nextt.Size = New System.Drawing.Size(217, 96)
        Me.nextt.TabIndex = 12
        Me.nextt.TabStop = False
        Me.nextt.Visible = False
        '
        'NEXTT1
        '
        Me.NEXTT1.AutoSize = True
        Me.NEXTT1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.NEXTT1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NEXTT1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEXTT1.ForeColor = System.Drawing.Color.White
        Me.NEXTT1.Location = New System.Drawing.Point(314, 492)
        Me.NEXTT1.Name = "NEXTT1"
        Me.NEXTT1.Size = New System.Drawing.Size(53, 19)
        Me.NEXTT1.TabIndex = 13
        Me.NEXTT1.Text = "NEXT"
        Me.NEXTT1.Visible = False
        '
        'step1
        '
        Me.step1.AutoSize = True
        Me.step1.Location = New System.Drawing.Point(23, 435)
        Me.step1.Name = "step1"
        Me.step1.Size = New System.Drawing.Size(39, 13)
        Me.step1.TabIndex = 29
        Me.step1.Text = "Label6"
        Me.step1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(7, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(66, 54)
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'Assistantpanel
        '
        Me.Assistantpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Assistantpanel.BackgroundImage = CType(resources.GetObject("Assistantpanel.BackgroundImage"), System.Drawing.Image)
        Me.Assistantpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Assistantpanel.Controls.Add(Me.PictureBox2)
        Me.Assistantpanel.Location = New System.Drawing.Point(633, 86)
        Me.Assistantpanel.Name = "Assistantpanel"
        Me.Assistantpanel.Size = New System.Drawing.Size(72, 54)
        Me.Assistantpanel.TabIndex = 31
        '
        'on1
        '
        Me.on1.BackgroundImage = CType(resources.GetObject("on1.BackgroundImage"), System.Drawing.Image)
        Me.on1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.on1.Location = New System.Drawing.Point(579, 186)
        Me.on1.Name = "on1"
        Me.on1.Size = New System.Drawing.Size(56, 27)
        Me.on1.TabIndex = 32
        Me.on1.TabStop = False
        '
        'off
        '
        Me.off.BackgroundImage = CType(resources.GetObject("off.BackgroundImage"), System.Drawing.Image)
        Me.off.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.off.Location = New System.Drawing.Point(579, 186)
        Me.off.Name = "off"
        Me.off.Size = New System.Drawing.Size(56, 28)
        Me.off.TabIndex = 33
        Me.off.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(574, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 9)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "AUTO ASSIST"
        '
        'tip1
        '
        Me.tip1.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.tip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tip1.Controls.Add(Me.Label7)
        Me.tip1.Location = New System.Drawing.Point(-5, 264)
        Me.tip1.Name = "tip1"
        Me.tip1.Size = New System.Drawing.Size(731, 25)
        Me.tip1.TabIndex = 35
        Me.tip1.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(102, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(535, 14)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Create an emergency password so that you can bypass the smart lock in case of an " & _
            "emergency"
        '
        'Tip2
        '
        Me.Tip2.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Tip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tip2.Controls.Add(Me.Label8)
        Me.Tip2.Location = New System.Drawing.Point(-5, 407)
        Me.Tip2.Name = "Tip2"
        Me.Tip2.Size = New System.Drawing.Size(731, 25)
        Me.Tip2.TabIndex = 36
        Me.Tip2.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(239, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(259, 14)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Type your usual password for locking your pc"
        '
        'passmatch
        '
        Me.passmatch.AutoSize = True
        Me.passmatch.Location = New System.Drawing.Point(559, 483)
        Me.passmatch.Name = "passmatch"
        Me.passmatch.Size = New System.Drawing.Size(22, 13)
        Me.passmatch.TabIndex = 37
        Me.passmatch.Text = "not"
        Me.passmatch.Visible = False
        '
        'count1
        '
        Me.count1.AutoSize = True
        Me.count1.Location = New System.Drawing.Point(503, 186)
        Me.count1.Name = "count1"
        Me.count1.Size = New System.Drawing.Size(13, 13)
        Me.count1.TabIndex = 43
        Me.count1.Text = "0"
        Me.count1.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Silver
        Me.Label9.Location = New System.Drawing.Point(675, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 15)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "X"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Location = New System.Drawing.Point(526, 450)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(160, 45)
        Me.PictureBox3.TabIndex = 67
        Me.PictureBox3.TabStop = False
        '
        'lic
        '
        Me.lic.AutoSize = True
        Me.lic.BackColor = System.Drawing.Color.Transparent
        Me.lic.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lic.ForeColor = System.Drawing.Color.DarkGray
        Me.lic.Location = New System.Drawing.Point(535, 54)
        Me.lic.Name = "lic"
        Me.lic.Size = New System.Drawing.Size(88, 14)
        Me.lic.TabIndex = 68
        Me.lic.Text = "Licenced Version"
        Me.lic.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.LightGray
        Me.Label12.Location = New System.Drawing.Point(1, 472)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(183, 26)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "Copyright@2014 MireDor," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All right Reserved,"
        '
        'email
        '
        Me.email.AutoSize = True
        Me.email.Location = New System.Drawing.Point(630, 350)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(45, 13)
        Me.email.TabIndex = 71
        Me.email.Text = "Label10"
        Me.email.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'syskey
        '
        Me.syskey.AutoSize = True
        Me.syskey.Location = New System.Drawing.Point(394, 349)
        Me.syskey.Name = "syskey"
        Me.syskey.Size = New System.Drawing.Size(39, 13)
        Me.syskey.TabIndex = 78
        Me.syskey.Text = "Label5"
        Me.syskey.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel4.Location = New System.Drawing.Point(63, 24)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(149, 44)
        Me.Panel4.TabIndex = 79
        '
        'Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(706, 515)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.syskey)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.change)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lic)
        Me.Controls.Add(Me.Assistantpanel)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.count1)
        Me.Controls.Add(Me.passmatch)
        Me.Controls.Add(Me.Tip2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.off)
        Me.Controls.Add(Me.on1)
        Me.Controls.Add(Me.step1)
        Me.Controls.Add(Me.NEXTT1)
        Me.Controls.Add(Me.OK2)
        Me.Controls.Add(Me.OK1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PA1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PA2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.nextt)
        Me.Controls.Add(Me.tip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Setup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.change.ResumeLayout(False)
        Me.change.PerformLayout()
        CType(Me.OK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nextt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Assistantpanel.ResumeLayout(False)
        CType(Me.on1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.off, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tip1.ResumeLayout(False)
        Me.tip1.PerformLayout()
        Me.Tip2.ResumeLayout(False)
        Me.Tip2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PA1 As System.Windows.Forms.TextBox
    Friend WithEvents PA2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OK1 As System.Windows.Forms.PictureBox
    Friend WithEvents OK2 As System.Windows.Forms.PictureBox
    Friend WithEvents nextt As System.Windows.Forms.PictureBox
    Friend WithEvents NEXTT1 As System.Windows.Forms.Label
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents step1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Assistantpanel As System.Windows.Forms.Panel
    Friend WithEvents on1 As System.Windows.Forms.PictureBox
    Friend WithEvents off As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tip1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Tip2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents passmatch As System.Windows.Forms.Label
    Friend WithEvents count1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lic As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents change As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents syskey As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
End Class
