<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(settings))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.on1 = New System.Windows.Forms.PictureBox()
        Me.off = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.speeon = New System.Windows.Forms.PictureBox()
        Me.speeoff = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cuson = New System.Windows.Forms.PictureBox()
        Me.cusoff = New System.Windows.Forms.PictureBox()
        Me.Picadd = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.shton = New System.Windows.Forms.PictureBox()
        Me.shtoff = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Hidpasson = New System.Windows.Forms.PictureBox()
        Me.hidepassoff = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.on1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.off, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.speeon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.speeoff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.cuson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cusoff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.shton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shtoff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.Hidpasson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hidepassoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.on1)
        Me.Panel1.Controls.Add(Me.off)
        Me.Panel1.Location = New System.Drawing.Point(179, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(59, 32)
        Me.Panel1.TabIndex = 42
        '
        'on1
        '
        Me.on1.BackgroundImage = CType(resources.GetObject("on1.BackgroundImage"), System.Drawing.Image)
        Me.on1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.on1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.on1.Location = New System.Drawing.Point(3, 3)
        Me.on1.Name = "on1"
        Me.on1.Size = New System.Drawing.Size(56, 27)
        Me.on1.TabIndex = 41
        Me.on1.TabStop = False
        '
        'off
        '
        Me.off.BackgroundImage = CType(resources.GetObject("off.BackgroundImage"), System.Drawing.Image)
        Me.off.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.off.Cursor = System.Windows.Forms.Cursors.Hand
        Me.off.Location = New System.Drawing.Point(3, 2)
        Me.off.Name = "off"
        Me.off.Size = New System.Drawing.Size(56, 28)
        Me.off.TabIndex = 37
        Me.off.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.speeon)
        Me.Panel2.Controls.Add(Me.speeoff)
        Me.Panel2.Location = New System.Drawing.Point(179, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(59, 32)
        Me.Panel2.TabIndex = 43
        '
        'speeon
        '
        Me.speeon.BackgroundImage = CType(resources.GetObject("speeon.BackgroundImage"), System.Drawing.Image)
        Me.speeon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.speeon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.speeon.Location = New System.Drawing.Point(3, 3)
        Me.speeon.Name = "speeon"
        Me.speeon.Size = New System.Drawing.Size(56, 27)
        Me.speeon.TabIndex = 41
        Me.speeon.TabStop = False
        Me.speeon.Visible = False
        '
        'speeoff
        '
        Me.speeoff.BackgroundImage = CType(resources.GetObject("speeoff.BackgroundImage"), System.Drawing.Image)
        Me.speeoff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.speeoff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.speeoff.Location = New System.Drawing.Point(3, 2)
        Me.speeoff.Name = "speeoff"
        Me.speeoff.Size = New System.Drawing.Size(56, 28)
        Me.speeoff.TabIndex = 37
        Me.speeoff.TabStop = False
        Me.speeoff.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Location = New System.Drawing.Point(28, 57)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(249, 37)
        Me.Panel3.TabIndex = 48
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGray
        Me.Label3.Location = New System.Drawing.Point(25, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Enable Lock"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Location = New System.Drawing.Point(28, 100)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(249, 34)
        Me.Panel4.TabIndex = 49
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkGray
        Me.Label4.Location = New System.Drawing.Point(25, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Enable Speech on Lock"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Eras Bold ITC", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(133, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 18)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "SETTINGS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(269, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 15)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "X"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "Select Image"
        Me.OpenFileDialog1.Filter = "JPEG Files (*.jpeg)|*.jpeg|PNG Files (*.png)|*.png|JPG Files (*.jpg)|*.jpg|GIF Fil" & _
    "es (*.gif)|*.gif"
        Me.OpenFileDialog1.FilterIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Location = New System.Drawing.Point(28, 140)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(249, 33)
        Me.Panel5.TabIndex = 56
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkGray
        Me.Label5.Location = New System.Drawing.Point(25, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Custom Lock image"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cuson)
        Me.Panel6.Controls.Add(Me.cusoff)
        Me.Panel6.Location = New System.Drawing.Point(179, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(59, 32)
        Me.Panel6.TabIndex = 43
        '
        'cuson
        '
        Me.cuson.BackgroundImage = CType(resources.GetObject("cuson.BackgroundImage"), System.Drawing.Image)
        Me.cuson.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cuson.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cuson.Location = New System.Drawing.Point(3, 3)
        Me.cuson.Name = "cuson"
        Me.cuson.Size = New System.Drawing.Size(56, 27)
        Me.cuson.TabIndex = 44
        Me.cuson.TabStop = False
        Me.cuson.Visible = False
        '
        'cusoff
        '
        Me.cusoff.BackgroundImage = CType(resources.GetObject("cusoff.BackgroundImage"), System.Drawing.Image)
        Me.cusoff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cusoff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cusoff.Location = New System.Drawing.Point(3, 2)
        Me.cusoff.Name = "cusoff"
        Me.cusoff.Size = New System.Drawing.Size(56, 28)
        Me.cusoff.TabIndex = 37
        Me.cusoff.TabStop = False
        Me.cusoff.Visible = False
        '
        'Picadd
        '
        Me.Picadd.Enabled = False
        Me.Picadd.Location = New System.Drawing.Point(92, 270)
        Me.Picadd.Name = "Picadd"
        Me.Picadd.ReadOnly = True
        Me.Picadd.Size = New System.Drawing.Size(192, 20)
        Me.Picadd.TabIndex = 57
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Location = New System.Drawing.Point(28, 90)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(249, 34)
        Me.Panel7.TabIndex = 49
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(25, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Speech "
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Location = New System.Drawing.Point(28, 179)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(249, 33)
        Me.Panel8.TabIndex = 58
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkGray
        Me.Label7.Location = New System.Drawing.Point(25, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(143, 15)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Enable Smart Shutdown"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.shton)
        Me.Panel9.Controls.Add(Me.shtoff)
        Me.Panel9.Location = New System.Drawing.Point(179, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(59, 32)
        Me.Panel9.TabIndex = 43
        '
        'shton
        '
        Me.shton.BackgroundImage = CType(resources.GetObject("shton.BackgroundImage"), System.Drawing.Image)
        Me.shton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.shton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shton.Location = New System.Drawing.Point(3, 3)
        Me.shton.Name = "shton"
        Me.shton.Size = New System.Drawing.Size(56, 27)
        Me.shton.TabIndex = 44
        Me.shton.TabStop = False
        Me.shton.Visible = False
        '
        'shtoff
        '
        Me.shtoff.BackgroundImage = CType(resources.GetObject("shtoff.BackgroundImage"), System.Drawing.Image)
        Me.shtoff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.shtoff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.shtoff.Location = New System.Drawing.Point(3, 2)
        Me.shtoff.Name = "shtoff"
        Me.shtoff.Size = New System.Drawing.Size(56, 28)
        Me.shtoff.TabIndex = 37
        Me.shtoff.TabStop = False
        Me.shtoff.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 400
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Controls.Add(Me.Label8)
        Me.Panel11.Location = New System.Drawing.Point(28, 219)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(249, 33)
        Me.Panel11.TabIndex = 62
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Hidpasson)
        Me.Panel12.Controls.Add(Me.hidepassoff)
        Me.Panel12.Location = New System.Drawing.Point(179, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(59, 32)
        Me.Panel12.TabIndex = 43
        '
        'Hidpasson
        '
        Me.Hidpasson.BackgroundImage = CType(resources.GetObject("Hidpasson.BackgroundImage"), System.Drawing.Image)
        Me.Hidpasson.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Hidpasson.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Hidpasson.Location = New System.Drawing.Point(3, 3)
        Me.Hidpasson.Name = "Hidpasson"
        Me.Hidpasson.Size = New System.Drawing.Size(56, 27)
        Me.Hidpasson.TabIndex = 44
        Me.Hidpasson.TabStop = False
        Me.Hidpasson.Visible = False
        '
        'hidepassoff
        '
        Me.hidepassoff.BackgroundImage = CType(resources.GetObject("hidepassoff.BackgroundImage"), System.Drawing.Image)
        Me.hidepassoff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.hidepassoff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.hidepassoff.Location = New System.Drawing.Point(3, 2)
        Me.hidepassoff.Name = "hidepassoff"
        Me.hidepassoff.Size = New System.Drawing.Size(56, 28)
        Me.hidepassoff.TabIndex = 37
        Me.hidepassoff.TabStop = False
        Me.hidepassoff.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkGray
        Me.Label8.Location = New System.Drawing.Point(25, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 15)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Hide Password Text Box"
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(285, 146)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox6.TabIndex = 55
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Gray
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(-3, 301)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(373, 8)
        Me.PictureBox5.TabIndex = 50
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(46, 14)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(43, 38)
        Me.PictureBox3.TabIndex = 47
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(-3, -18)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(328, 29)
        Me.PictureBox4.TabIndex = 46
        Me.PictureBox4.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.BackgroundImage = CType(resources.GetObject("Panel10.BackgroundImage"), System.Drawing.Image)
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel10.Controls.Add(Me.Button1)
        Me.Panel10.Location = New System.Drawing.Point(-3, 259)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(315, 43)
        Me.Panel10.TabIndex = 61
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.ForeColor = System.Drawing.Color.Gray
        Me.Button1.Location = New System.Drawing.Point(14, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "Select"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(309, 307)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Picadd)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "settings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "settings"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        CType(Me.on1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.off, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.speeon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.speeoff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        CType(Me.cuson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cusoff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        CType(Me.shton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shtoff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        CType(Me.Hidpasson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hidepassoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents off As System.Windows.Forms.PictureBox
    Friend WithEvents on1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents speeon As System.Windows.Forms.PictureBox
    Friend WithEvents speeoff As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents cuson As System.Windows.Forms.PictureBox
    Friend WithEvents cusoff As System.Windows.Forms.PictureBox
    Friend WithEvents Picadd As System.Windows.Forms.TextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents shton As System.Windows.Forms.PictureBox
    Friend WithEvents shtoff As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Hidpasson As System.Windows.Forms.PictureBox
    Friend WithEvents hidepassoff As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
