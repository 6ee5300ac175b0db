<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formmain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(formmain))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.LabelOption = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Labelreboot = New System.Windows.Forms.Label
        Me.Labelscreenoff = New System.Windows.Forms.Label
        Me.PictureBoxreboot = New System.Windows.Forms.PictureBox
        Me.PictureBoxscreenoff = New System.Windows.Forms.PictureBox
        Me.labelbatt4 = New System.Windows.Forms.Label
        Me.labelbatt3 = New System.Windows.Forms.Label
        Me.labelpaneltitle = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.labelbatt1 = New System.Windows.Forms.Label
        Me.labelbatt2 = New System.Windows.Forms.Label
        Me.PictureBoxgo = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "About"
        '
        'LabelOption
        '
        Me.LabelOption.Font = New System.Drawing.Font("Segoe Condensed", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LabelOption.ForeColor = System.Drawing.Color.White
        Me.LabelOption.Location = New System.Drawing.Point(22, 131)
        Me.LabelOption.Name = "LabelOption"
        Me.LabelOption.Size = New System.Drawing.Size(185, 24)
        Me.LabelOption.Text = "Power Tools"
        Me.LabelOption.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(22, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(184, 146)
        Me.Panel1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Labelreboot)
        Me.Panel2.Controls.Add(Me.Labelscreenoff)
        Me.Panel2.Controls.Add(Me.PictureBoxreboot)
        Me.Panel2.Controls.Add(Me.PictureBoxscreenoff)
        Me.Panel2.Controls.Add(Me.labelbatt4)
        Me.Panel2.Controls.Add(Me.labelbatt3)
        Me.Panel2.Controls.Add(Me.labelpaneltitle)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.labelbatt1)
        Me.Panel2.Controls.Add(Me.labelbatt2)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(178, 140)
        '
        'Labelreboot
        '
        Me.Labelreboot.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelreboot.ForeColor = System.Drawing.Color.White
        Me.Labelreboot.Location = New System.Drawing.Point(70, 125)
        Me.Labelreboot.Name = "Labelreboot"
        Me.Labelreboot.Size = New System.Drawing.Size(57, 12)
        Me.Labelreboot.Text = "Reboot"
        Me.Labelreboot.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Labelscreenoff
        '
        Me.Labelscreenoff.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Labelscreenoff.ForeColor = System.Drawing.Color.White
        Me.Labelscreenoff.Location = New System.Drawing.Point(6, 125)
        Me.Labelscreenoff.Name = "Labelscreenoff"
        Me.Labelscreenoff.Size = New System.Drawing.Size(57, 12)
        Me.Labelscreenoff.Text = "Screen off"
        Me.Labelscreenoff.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBoxreboot
        '
        Me.PictureBoxreboot.Image = CType(resources.GetObject("PictureBoxreboot.Image"), System.Drawing.Image)
        Me.PictureBoxreboot.Location = New System.Drawing.Point(86, 94)
        Me.PictureBoxreboot.Name = "PictureBoxreboot"
        Me.PictureBoxreboot.Size = New System.Drawing.Size(28, 28)
        Me.PictureBoxreboot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBoxscreenoff
        '
        Me.PictureBoxscreenoff.Image = CType(resources.GetObject("PictureBoxscreenoff.Image"), System.Drawing.Image)
        Me.PictureBoxscreenoff.Location = New System.Drawing.Point(22, 94)
        Me.PictureBoxscreenoff.Name = "PictureBoxscreenoff"
        Me.PictureBoxscreenoff.Size = New System.Drawing.Size(28, 28)
        Me.PictureBoxscreenoff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'labelbatt4
        '
        Me.labelbatt4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.labelbatt4.ForeColor = System.Drawing.Color.White
        Me.labelbatt4.Location = New System.Drawing.Point(5, 80)
        Me.labelbatt4.Name = "labelbatt4"
        Me.labelbatt4.Size = New System.Drawing.Size(177, 11)
        '
        'labelbatt3
        '
        Me.labelbatt3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.labelbatt3.ForeColor = System.Drawing.Color.White
        Me.labelbatt3.Location = New System.Drawing.Point(4, 61)
        Me.labelbatt3.Name = "labelbatt3"
        Me.labelbatt3.Size = New System.Drawing.Size(177, 11)
        '
        'labelpaneltitle
        '
        Me.labelpaneltitle.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.labelpaneltitle.ForeColor = System.Drawing.Color.White
        Me.labelpaneltitle.Location = New System.Drawing.Point(3, 2)
        Me.labelpaneltitle.Name = "labelpaneltitle"
        Me.labelpaneltitle.Size = New System.Drawing.Size(178, 14)
        Me.labelpaneltitle.Text = "Based on current power consumption"
        Me.labelpaneltitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(145, 117)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 20)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "OK"
        '
        'labelbatt1
        '
        Me.labelbatt1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.labelbatt1.ForeColor = System.Drawing.Color.White
        Me.labelbatt1.Location = New System.Drawing.Point(5, 22)
        Me.labelbatt1.Name = "labelbatt1"
        Me.labelbatt1.Size = New System.Drawing.Size(176, 11)
        '
        'labelbatt2
        '
        Me.labelbatt2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.labelbatt2.ForeColor = System.Drawing.Color.White
        Me.labelbatt2.Location = New System.Drawing.Point(5, 41)
        Me.labelbatt2.Name = "labelbatt2"
        Me.labelbatt2.Size = New System.Drawing.Size(176, 11)
        '
        'PictureBoxgo
        '
        Me.PictureBoxgo.Location = New System.Drawing.Point(59, 155)
        Me.PictureBoxgo.Name = "PictureBoxgo"
        Me.PictureBoxgo.Size = New System.Drawing.Size(114, 30)
        Me.PictureBoxgo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(197, 88)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(144, 88)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(98, 88)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(52, 88)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(6, 88)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(197, 45)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(144, 45)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(98, 45)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(52, 45)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(6, 45)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(197, 2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(144, 2)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(98, 2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(49, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'formmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.PictureBoxgo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.LabelOption)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Menu = Me.mainMenu1
        Me.Name = "formmain"
        Me.Text = "BrariVio Pocket Plus"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelOption As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents labelbatt4 As System.Windows.Forms.Label
    Friend WithEvents labelbatt3 As System.Windows.Forms.Label
    Friend WithEvents labelpaneltitle As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents labelbatt1 As System.Windows.Forms.Label
    Friend WithEvents labelbatt2 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxgo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxreboot As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxscreenoff As System.Windows.Forms.PictureBox
    Friend WithEvents Labelreboot As System.Windows.Forms.Label
    Friend WithEvents Labelscreenoff As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
