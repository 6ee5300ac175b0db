Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class unitconv
    Inherits System.Windows.Forms.Form

    'Required by the Visual Basic Form Designer
    Private components As System.ComponentModel.IContainer

    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ComboBoxunits As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.ComboBoxunits = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        ' 
        ' mainMenu1
        ' 
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        ' 
        ' MenuItem1
        ' 
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.Text = "Options"
        ' 
        ' MenuItem3
        ' 
        Me.MenuItem3.Text = "Switch"
        ' 
        ' MenuItem4
        ' 
        Me.MenuItem4.Text = "Exit"
        ' 
        ' MenuItem2
        ' 
        Me.MenuItem2.Text = "Convert"
        ' 
        ' ComboBoxunits
        ' 
        Me.ComboBoxunits.Items.Add("Acre / Sq Feet")
        Me.ComboBoxunits.Items.Add("Acre / Sq Meters")
        Me.ComboBoxunits.Items.Add("Cups / Ounces")
        Me.ComboBoxunits.Items.Add("Cups / Tablespoons")
        Me.ComboBoxunits.Items.Add("Cups / Teaspoons")
        Me.ComboBoxunits.Items.Add("Fahrenheit / Celsius")
        Me.ComboBoxunits.Items.Add("Feet / Inches")
        Me.ComboBoxunits.Items.Add("Feet / Meters")
        Me.ComboBoxunits.Items.Add("Gallons / Liters")
        Me.ComboBoxunits.Items.Add("Gallons / Pounds")
        Me.ComboBoxunits.Items.Add("Inches / Centimeters")
        Me.ComboBoxunits.Items.Add("Inches / Millimeters")
        Me.ComboBoxunits.Items.Add("Kilometers / Miles")
        Me.ComboBoxunits.Items.Add("Knots / Miles")
        Me.ComboBoxunits.Items.Add("Liters / Quarts")
        Me.ComboBoxunits.Items.Add("Miles / feet")
        Me.ComboBoxunits.Items.Add("Ounces / Grams")
        Me.ComboBoxunits.Items.Add("Ounces / Pounds")
        Me.ComboBoxunits.Items.Add("Pints / Liters")
        Me.ComboBoxunits.Items.Add("Pounds / Kilos")
        Me.ComboBoxunits.Items.Add("Quarts / Pounds")
        Me.ComboBoxunits.Items.Add("Tons / Pounds")
        Me.ComboBoxunits.Items.Add("Watts / BTU hour")
        Me.ComboBoxunits.Items.Add("Watts / Horsepower")
        Me.ComboBoxunits.Items.Add("Yards / Feet")
        Me.ComboBoxunits.Items.Add("Yards / Meters")
        Me.ComboBoxunits.Location = New System.Drawing.Point(12, 14)
        Me.ComboBoxunits.Name = "ComboBoxunits"
        Me.ComboBoxunits.Size = New System.Drawing.Size(136, 22)
        Me.ComboBoxunits.TabIndex = 0
        ' 
        ' Label1
        ' 
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 22)
        Me.Label1.Text = "Label1"
        ' 
        ' Label2
        ' 
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 22)
        Me.Label2.Text = "Label2"
        ' 
        ' TextBox1
        ' 
        Me.TextBox1.Location = New System.Drawing.Point(94, 52)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(54, 21)
        Me.TextBox1.TabIndex = 4
        ' 
        ' TextBox2
        ' 
        Me.TextBox2.BackColor = System.Drawing.Color.RosyBrown
        Me.TextBox2.Location = New System.Drawing.Point(94, 84)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(54, 21)
        Me.TextBox2.TabIndex = 5
        ' 
        ' unitconv
        ' 
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0F, 96.0F)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxunits)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "unitconv"
        Me.Text = "Unit Converter"
        Me.ResumeLayout(False)
    End Sub
End Class
