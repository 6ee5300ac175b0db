<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class countdown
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(countdown))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.Labeleventname1 = New System.Windows.Forms.Label()
        Me.Labelcountdown1 = New System.Windows.Forms.Label()
        Me.Labelcountdown2 = New System.Windows.Forms.Label()
        Me.Labeleventname2 = New System.Windows.Forms.Label()
        Me.Labelcountdown3 = New System.Windows.Forms.Label()
        Me.Labeleventname3 = New System.Windows.Forms.Label()
        Me.Panelcountdown = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxeventname = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.PictureBoxbar3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxbar2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxbar1 = New System.Windows.Forms.PictureBox()
        Me.Buttonset1 = New System.Windows.Forms.Button()
        Me.Buttonset2 = New System.Windows.Forms.Button()
        Me.Buttonset3 = New System.Windows.Forms.Button()
        Me.Panelcountdown.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Back"
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = False
        Me.MenuItem2.Text = "Set Event"
        '
        'Labeleventname1
        '
        Me.Labeleventname1.ForeColor = System.Drawing.Color.LimeGreen
        Me.Labeleventname1.Location = New System.Drawing.Point(42, 6)
        Me.Labeleventname1.Name = "Labeleventname1"
        Me.Labeleventname1.Size = New System.Drawing.Size(137, 16)
        '
        'Labelcountdown1
        '
        Me.Labelcountdown1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Labelcountdown1.Location = New System.Drawing.Point(4, 24)
        Me.Labelcountdown1.Name = "Labelcountdown1"
        Me.Labelcountdown1.Size = New System.Drawing.Size(158, 16)
        '
        'Labelcountdown2
        '
        Me.Labelcountdown2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Labelcountdown2.Location = New System.Drawing.Point(4, 70)
        Me.Labelcountdown2.Name = "Labelcountdown2"
        Me.Labelcountdown2.Size = New System.Drawing.Size(158, 16)
        '
        'Labeleventname2
        '
        Me.Labeleventname2.ForeColor = System.Drawing.Color.LimeGreen
        Me.Labeleventname2.Location = New System.Drawing.Point(42, 52)
        Me.Labeleventname2.Name = "Labeleventname2"
        Me.Labeleventname2.Size = New System.Drawing.Size(170, 16)
        '
        'Labelcountdown3
        '
        Me.Labelcountdown3.ForeColor = System.Drawing.Color.Gainsboro
        Me.Labelcountdown3.Location = New System.Drawing.Point(4, 118)
        Me.Labelcountdown3.Name = "Labelcountdown3"
        Me.Labelcountdown3.Size = New System.Drawing.Size(153, 16)
        '
        'Labeleventname3
        '
        Me.Labeleventname3.ForeColor = System.Drawing.Color.LimeGreen
        Me.Labeleventname3.Location = New System.Drawing.Point(42, 99)
        Me.Labeleventname3.Name = "Labeleventname3"
        Me.Labeleventname3.Size = New System.Drawing.Size(158, 16)
        '
        'Panelcountdown
        '
        Me.Panelcountdown.Controls.Add(Me.Label5)
        Me.Panelcountdown.Controls.Add(Me.Label4)
        Me.Panelcountdown.Controls.Add(Me.Label3)
        Me.Panelcountdown.Controls.Add(Me.DateTimePicker1)
        Me.Panelcountdown.Controls.Add(Me.Label2)
        Me.Panelcountdown.Controls.Add(Me.TextBoxeventname)
        Me.Panelcountdown.Controls.Add(Me.Label1)
        Me.Panelcountdown.Location = New System.Drawing.Point(42, 8)
        Me.Panelcountdown.Name = "Panelcountdown"
        Me.Panelcountdown.Size = New System.Drawing.Size(158, 132)
        Me.Panelcountdown.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe Condensed", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(83, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 26)
        Me.Label5.Text = "Leave blank to delete event"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 14)
        Me.Label4.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe Condensed", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(5, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 14)
        Me.Label3.Text = "Use 24 hr clock to enter time"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "MM/dd/yyyy HH:mm:ss  "
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(6, 90)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(144, 22)
        Me.DateTimePicker1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 17)
        Me.Label2.Text = "Countdown to"
        '
        'TextBoxeventname
        '
        Me.TextBoxeventname.Location = New System.Drawing.Point(6, 43)
        Me.TextBoxeventname.Name = "TextBoxeventname"
        Me.TextBoxeventname.Size = New System.Drawing.Size(71, 21)
        Me.TextBoxeventname.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 16)
        Me.Label1.Text = "Event Name"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'PictureBoxbar3
        '
        Me.PictureBoxbar3.Image = CType(resources.GetObject("PictureBoxbar3.Image"), System.Drawing.Image)
        Me.PictureBoxbar3.Location = New System.Drawing.Point(0, 137)
        Me.PictureBoxbar3.Name = "PictureBoxbar3"
        Me.PictureBoxbar3.Size = New System.Drawing.Size(92, 3)
        Me.PictureBoxbar3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBoxbar2
        '
        Me.PictureBoxbar2.Image = CType(resources.GetObject("PictureBoxbar2.Image"), System.Drawing.Image)
        Me.PictureBoxbar2.Location = New System.Drawing.Point(0, 90)
        Me.PictureBoxbar2.Name = "PictureBoxbar2"
        Me.PictureBoxbar2.Size = New System.Drawing.Size(92, 3)
        Me.PictureBoxbar2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PictureBoxbar1
        '
        Me.PictureBoxbar1.Image = CType(resources.GetObject("PictureBoxbar1.Image"), System.Drawing.Image)
        Me.PictureBoxbar1.Location = New System.Drawing.Point(0, 43)
        Me.PictureBoxbar1.Name = "PictureBoxbar1"
        Me.PictureBoxbar1.Size = New System.Drawing.Size(92, 3)
        Me.PictureBoxbar1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Buttonset1
        '
        Me.Buttonset1.Location = New System.Drawing.Point(2, 2)
        Me.Buttonset1.Name = "Buttonset1"
        Me.Buttonset1.Size = New System.Drawing.Size(34, 20)
        Me.Buttonset1.TabIndex = 12
        Me.Buttonset1.Text = "Set"
        '
        'Buttonset2
        '
        Me.Buttonset2.Location = New System.Drawing.Point(2, 48)
        Me.Buttonset2.Name = "Buttonset2"
        Me.Buttonset2.Size = New System.Drawing.Size(34, 20)
        Me.Buttonset2.TabIndex = 13
        Me.Buttonset2.Text = "Set"
        '
        'Buttonset3
        '
        Me.Buttonset3.Location = New System.Drawing.Point(2, 95)
        Me.Buttonset3.Name = "Buttonset3"
        Me.Buttonset3.Size = New System.Drawing.Size(34, 20)
        Me.Buttonset3.TabIndex = 14
        Me.Buttonset3.Text = "Set"
        '
        'countdown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Buttonset3)
        Me.Controls.Add(Me.Buttonset2)
        Me.Controls.Add(Me.Buttonset1)
        Me.Controls.Add(Me.Panelcountdown)
        Me.Controls.Add(Me.PictureBoxbar3)
        Me.Controls.Add(Me.PictureBoxbar2)
        Me.Controls.Add(Me.PictureBoxbar1)
        Me.Controls.Add(Me.Labelcountdown3)
        Me.Controls.Add(Me.Labeleventname3)
        Me.Controls.Add(Me.Labelcountdown2)
        Me.Controls.Add(Me.Labeleventname2)
        Me.Controls.Add(Me.Labelcountdown1)
        Me.Controls.Add(Me.Labeleventname1)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "countdown"
        Me.Text = "Countdown timers"
        Me.Panelcountdown.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Labeleventname1 As System.Windows.Forms.Label
    Friend WithEvents Labelcountdown1 As System.Windows.Forms.Label
    Friend WithEvents Labelcountdown2 As System.Windows.Forms.Label
    Friend WithEvents Labeleventname2 As System.Windows.Forms.Label
    Friend WithEvents Labelcountdown3 As System.Windows.Forms.Label
    Friend WithEvents Labeleventname3 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxbar1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxbar2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxbar3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panelcountdown As System.Windows.Forms.Panel
    Friend WithEvents TextBoxeventname As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Buttonset1 As System.Windows.Forms.Button
    Friend WithEvents Buttonset2 As System.Windows.Forms.Button
    Friend WithEvents Buttonset3 As System.Windows.Forms.Button
End Class
