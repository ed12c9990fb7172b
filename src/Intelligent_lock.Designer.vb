<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Intelligent_lock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Intelligent_lock))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PA1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PA2 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PA3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PA4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PASS = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PA1T = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PA2T = New System.Windows.Forms.TextBox()
        Me.PA3T = New System.Windows.Forms.TextBox()
        Me.PA4T = New System.Windows.Forms.TextBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.NEXTT1 = New System.Windows.Forms.Label()
        Me.nextt = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.off = New System.Windows.Forms.PictureBox()
        Me.Assistantpanel = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.OK2 = New System.Windows.Forms.PictureBox()
        Me.OK1 = New System.Windows.Forms.PictureBox()
        Me.on1 = New System.Windows.Forms.PictureBox()
        Me.count = New System.Windows.Forms.Label()
        Me.tip1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lic = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Locknow = New System.Windows.Forms.PictureBox()
        Me.locn = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.nextt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.off, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Assistantpanel.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.on1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tip1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Locknow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(411, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "TYPE 2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(50, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "TYPE 1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(660, 181)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 31)
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'PA1
        '
        Me.PA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PA1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PA1.Location = New System.Drawing.Point(91, 278)
        Me.PA1.Name = "PA1"
        Me.PA1.Size = New System.Drawing.Size(207, 28)
        Me.PA1.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(2, 219)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(643, 14)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "STEP 3 - TYPE YOUR NORMAL PASSWORD 4 TIMES SO THAT THE  LOCK CAN IDENTIFY YOUR PA" & _
    "SSWORD TYPING PATTERN."
        '
        'PA2
        '
        Me.PA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PA2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PA2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PA2.Location = New System.Drawing.Point(439, 278)
        Me.PA2.Name = "PA2"
        Me.PA2.Size = New System.Drawing.Size(207, 28)
        Me.PA2.TabIndex = 11
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(-46, 278)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(787, 28)
        Me.Panel1.TabIndex = 13
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Controls.Add(Me.PA3)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.PA4)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Panel2.Location = New System.Drawing.Point(-48, 380)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(787, 28)
        Me.Panel2.TabIndex = 17
        '
        'PA3
        '
        Me.PA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PA3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PA3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PA3.Location = New System.Drawing.Point(139, 0)
        Me.PA3.Name = "PA3"
        Me.PA3.Size = New System.Drawing.Size(207, 28)
        Me.PA3.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(50, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "TYPE 3"
        '
        'PA4
        '
        Me.PA4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PA4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PA4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PA4.Location = New System.Drawing.Point(487, 0)
        Me.PA4.Name = "PA4"
        Me.PA4.Size = New System.Drawing.Size(207, 28)
        Me.PA4.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(413, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 15)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "TYPE 4"
        '
        'Timer1
        '
        '
        'PASS
        '
        Me.PASS.AutoSize = True
        Me.PASS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PASS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PASS.Location = New System.Drawing.Point(49, 248)
        Me.PASS.Name = "PASS"
        Me.PASS.Size = New System.Drawing.Size(63, 20)
        Me.PASS.TabIndex = 18
        Me.PASS.Text = "Label4"
        Me.PASS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.DarkGray
        Me.Label4.Location = New System.Drawing.Point(3, 252)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 16)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "TYPE          "
        '
        'PA1T
        '
        Me.PA1T.Location = New System.Drawing.Point(91, 258)
        Me.PA1T.Name = "PA1T"
        Me.PA1T.Size = New System.Drawing.Size(52, 20)
        Me.PA1T.TabIndex = 20
        Me.PA1T.Visible = False
        '
        'Timer2
        '
        '
        'PA2T
        '
        Me.PA2T.Location = New System.Drawing.Point(439, 258)
        Me.PA2T.Name = "PA2T"
        Me.PA2T.Size = New System.Drawing.Size(52, 20)
        Me.PA2T.TabIndex = 21
        Me.PA2T.Visible = False
        '
        'PA3T
        '
        Me.PA3T.Location = New System.Drawing.Point(91, 360)
        Me.PA3T.Name = "PA3T"
        Me.PA3T.Size = New System.Drawing.Size(52, 20)
        Me.PA3T.TabIndex = 22
        Me.PA3T.Visible = False
        '
        'PA4T
        '
        Me.PA4T.Location = New System.Drawing.Point(439, 360)
        Me.PA4T.Name = "PA4T"
        Me.PA4T.Size = New System.Drawing.Size(52, 20)
        Me.PA4T.TabIndex = 23
        Me.PA4T.Visible = False
        '
        'Timer3
        '
        '
        'Timer4
        '
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(473, 472)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(52, 20)
        Me.TextBox1.TabIndex = 24
        Me.TextBox1.Visible = False
        '
        'NEXTT1
        '
        Me.NEXTT1.AutoSize = True
        Me.NEXTT1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.NEXTT1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NEXTT1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEXTT1.ForeColor = System.Drawing.Color.White
        Me.NEXTT1.Location = New System.Drawing.Point(322, 493)
        Me.NEXTT1.Name = "NEXTT1"
        Me.NEXTT1.Size = New System.Drawing.Size(53, 19)
        Me.NEXTT1.TabIndex = 26
        Me.NEXTT1.Text = "NEXT"
        Me.NEXTT1.Visible = False
        '
        'nextt
        '
        Me.nextt.BackColor = System.Drawing.Color.CornflowerBlue
        Me.nextt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nextt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nextt.Location = New System.Drawing.Point(239, 486)
        Me.nextt.Name = "nextt"
        Me.nextt.Size = New System.Drawing.Size(219, 78)
        Me.nextt.TabIndex = 25
        Me.nextt.TabStop = False
        Me.nextt.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(574, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 9)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "AUTO ASSIST"
        '
        'off
        '
        Me.off.BackgroundImage = CType(resources.GetObject("off.BackgroundImage"), System.Drawing.Image)
        Me.off.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.off.Cursor = System.Windows.Forms.Cursors.Hand
        Me.off.Location = New System.Drawing.Point(579, 186)
        Me.off.Name = "off"
        Me.off.Size = New System.Drawing.Size(56, 28)
        Me.off.TabIndex = 36
        Me.off.TabStop = False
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
        Me.Assistantpanel.TabIndex = 35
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
        'OK2
        '
        Me.OK2.BackgroundImage = CType(resources.GetObject("OK2.BackgroundImage"), System.Drawing.Image)
        Me.OK2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OK2.Location = New System.Drawing.Point(338, 122)
        Me.OK2.Name = "OK2"
        Me.OK2.Size = New System.Drawing.Size(34, 39)
        Me.OK2.TabIndex = 39
        Me.OK2.TabStop = False
        Me.OK2.Visible = False
        '
        'OK1
        '
        Me.OK1.BackgroundImage = CType(resources.GetObject("OK1.BackgroundImage"), System.Drawing.Image)
        Me.OK1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OK1.Location = New System.Drawing.Point(90, 122)
        Me.OK1.Name = "OK1"
        Me.OK1.Size = New System.Drawing.Size(34, 39)
        Me.OK1.TabIndex = 38
        Me.OK1.TabStop = False
        Me.OK1.Visible = False
        '
        'on1
        '
        Me.on1.BackgroundImage = CType(resources.GetObject("on1.BackgroundImage"), System.Drawing.Image)
        Me.on1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.on1.Location = New System.Drawing.Point(579, 187)
        Me.on1.Name = "on1"
        Me.on1.Size = New System.Drawing.Size(56, 27)
        Me.on1.TabIndex = 40
        Me.on1.TabStop = False
        '
        'count
        '
        Me.count.AutoSize = True
        Me.count.Location = New System.Drawing.Point(546, 454)
        Me.count.Name = "count"
        Me.count.Size = New System.Drawing.Size(13, 13)
        Me.count.TabIndex = 41
        Me.count.Text = "0"
        Me.count.Visible = False
        '
        'tip1
        '
        Me.tip1.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.tip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tip1.Controls.Add(Me.Label8)
        Me.tip1.Controls.Add(Me.PictureBox3)
        Me.tip1.Location = New System.Drawing.Point(-2, 414)
        Me.tip1.Name = "tip1"
        Me.tip1.Size = New System.Drawing.Size(731, 25)
        Me.tip1.TabIndex = 42
        Me.tip1.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(334, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "RESET"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Location = New System.Drawing.Point(321, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(68, 25)
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Location = New System.Drawing.Point(-6, 440)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(31, 29)
        Me.Panel3.TabIndex = 44
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label9.Location = New System.Drawing.Point(7, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 26)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "<"
        '
        'Timer5
        '
        Me.Timer5.Interval = 500
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Silver
        Me.Label10.Location = New System.Drawing.Point(675, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 15)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "X"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Location = New System.Drawing.Point(526, 450)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(160, 45)
        Me.PictureBox4.TabIndex = 68
        Me.PictureBox4.TabStop = False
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
        Me.lic.TabIndex = 0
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
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "Copyright@2014 MireDor," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All right Reserved,"
        '
        'Locknow
        '
        Me.Locknow.BackColor = System.Drawing.Color.Transparent
        Me.Locknow.BackgroundImage = CType(resources.GetObject("Locknow.BackgroundImage"), System.Drawing.Image)
        Me.Locknow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Locknow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Locknow.Location = New System.Drawing.Point(326, 442)
        Me.Locknow.Name = "Locknow"
        Me.Locknow.Size = New System.Drawing.Size(53, 50)
        Me.Locknow.TabIndex = 72
        Me.Locknow.TabStop = False
        Me.Locknow.Visible = False
        '
        'locn
        '
        Me.locn.AutoSize = True
        Me.locn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.locn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.locn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.locn.Location = New System.Drawing.Point(314, 492)
        Me.locn.Name = "locn"
        Me.locn.Size = New System.Drawing.Size(83, 13)
        Me.locn.TabIndex = 73
        Me.locn.Text = "Activate Now"
        Me.locn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.locn.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel4.Location = New System.Drawing.Point(69, 24)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(149, 44)
        Me.Panel4.TabIndex = 74
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(648, 8)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(20, 23)
        Me.AxWindowsMediaPlayer1.TabIndex = 27
        '
        'Intelligent_lock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(706, 515)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Locknow)
        Me.Controls.Add(Me.locn)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lic)
        Me.Controls.Add(Me.Assistantpanel)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tip1)
        Me.Controls.Add(Me.count)
        Me.Controls.Add(Me.OK2)
        Me.Controls.Add(Me.OK1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.off)
        Me.Controls.Add(Me.NEXTT1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PA4T)
        Me.Controls.Add(Me.PA3T)
        Me.Controls.Add(Me.PA2T)
        Me.Controls.Add(Me.PA1T)
        Me.Controls.Add(Me.PASS)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PA1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PA2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.on1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.nextt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Intelligent_lock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Intelligent_lock"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.nextt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.off, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Assistantpanel.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.on1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tip1.ResumeLayout(False)
        Me.tip1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Locknow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PA1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PA2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PA3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PA4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PASS As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PA1T As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PA2T As System.Windows.Forms.TextBox
    Friend WithEvents PA3T As System.Windows.Forms.TextBox
    Friend WithEvents PA4T As System.Windows.Forms.TextBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NEXTT1 As System.Windows.Forms.Label
    Friend WithEvents nextt As System.Windows.Forms.PictureBox
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents off As System.Windows.Forms.PictureBox
    Friend WithEvents Assistantpanel As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents OK2 As System.Windows.Forms.PictureBox
    Friend WithEvents OK1 As System.Windows.Forms.PictureBox
    Friend WithEvents on1 As System.Windows.Forms.PictureBox
    Friend WithEvents count As System.Windows.Forms.Label
    Friend WithEvents tip1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lic As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Locknow As System.Windows.Forms.PictureBox
    Friend WithEvents locn As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
End Class
