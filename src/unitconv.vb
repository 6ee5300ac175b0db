Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.VisualBasic
Public Class unitconv
    ''' <summary>
    ''' Conversion direction: 0 converts the Label1 unit into the Label2 unit, 1 converts back. Any
    ''' other value matches no branch in MenuItem2_Click, so the result shown stays 0.
    ''' </summary>
    Public switch As Integer = 0

    ''' <summary>
    ''' Centering uses the full form Width. "/" is floating division, and the result is rounded when
    ''' stored in the Integer Left: with width 240 and combo width 136 the combo lands at 52.
    ''' </summary>
    Private Sub unitconv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'center the controls on the form

        ComboBoxunits.Left = (Me.Width - ComboBoxunits.Width) / 2
        Label1.Left = (Me.Width - (Label1.Width + TextBox1.Width)) / 2
        Label2.Left = (Me.Width - (Label2.Width + TextBox1.Width)) / 2
        ' The text boxes are placed from the labels' new right edges, so they must follow the
        ' label moves above.
        TextBox1.Left = Label1.Right + 5
        TextBox2.Left = Label2.Right + 5

        ComboBoxunits.Text = "Acre"
        ' Preset to the second unit of the first pair, matching index 0 in the selection handler.
        Label2.Text = "Sq Feet"

        ' The form opens in the forward direction.
        switch = 0
    End Sub 'unitconv_Load

    'changes textbox and combobox colors for form focus
    Private Sub ComboBoxunits_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxunits.GotFocus
        ' Green marks whichever of the two inputs holds focus.
        TextBox1.BackColor = Color.White
        ComboBoxunits.BackColor = Color.LightGreen
    End Sub 'ComboBoxunits_GotFocus

    'changes textbox and combobox colors for form focus
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        TextBox1.BackColor = Color.LightGreen
        ComboBoxunits.BackColor = Color.White
    End Sub 'TextBox1_GotFocus


    'reads the focus and forces it to textbox1
    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        ' TextBox2 is read-only output. Sending focus back keeps typing in TextBox1.
        TextBox1.Focus()

    End Sub 'TextBox2_GotFocus


    'sets the unit labels for the selected conversion
    Private Sub ComboBoxunits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxunits.SelectedIndexChanged

        ' Each new pair starts in the forward direction with empty boxes, so an old result or a
        ' swapped direction never carries over to labels set below.
        switch = 0
        TextBox1.Text = ""
        TextBox2.Text = ""

        ' These indexes must follow the order of the Items added in the designer. Inserting or
        ' reordering an item shifts every index here and in MenuItem2_Click.
        If (ComboBoxunits.SelectedIndex = 0) Then
            Label1.Text = "Acre"
            Label2.Text = "Sq Feet"
        End If


        'code for sq meters
        If (ComboBoxunits.SelectedIndex = 1) Then
            Label1.Text = "Acre"
            Label2.Text = "Sq Meters"
        End If

        ''code for ounces 
        If (ComboBoxunits.SelectedIndex = 2) Then
            Label1.Text = "Cups"
            Label2.Text = "Ounces"
        End If

        'code for tablespoons
        If (ComboBoxunits.SelectedIndex = 3) Then
            Label1.Text = "Cups"
            Label2.Text = "Tablespoons"
        End If

        'code for teaspoons
        If (ComboBoxunits.SelectedIndex = 4) Then
            Label1.Text = "Cups"
            Label2.Text = "Teaspoons"
        End If

        'code for degrees celsius
        If (ComboBoxunits.SelectedIndex = 5) Then
            ' The shown text is set here and not taken from the combo item.
            Label1.Text = "Fahremheit"
            Label2.Text = "Celsius"
        End If

        'code for inches
        If (ComboBoxunits.SelectedIndex = 6) Then
            Label1.Text = "Feet"
            Label2.Text = "Inches"
        End If

        'code for meters
        If (ComboBoxunits.SelectedIndex = 7) Then
            Label1.Text = "Feet"
            Label2.Text = "Meters"
        End If

        'code for liters
        If (ComboBoxunits.SelectedIndex = 8) Then
            Label1.Text = "Gallons"
            Label2.Text = "Liters"
        End If

        'code for pounds
        If (ComboBoxunits.SelectedIndex = 9) Then
            Label1.Text = "Gallons"
            Label2.Text = "Pounds"
        End If

        'code for centimeters

        If (ComboBoxunits.SelectedIndex = 10) Then
            Label1.Text = "Inches"
            Label2.Text = "Centimeters"
        End If

        'code for millimeters
        If (ComboBoxunits.SelectedIndex = 11) Then
            Label1.Text = "Inches"
            Label2.Text = "Millimeters"
        End If

        'code for miles
        If (ComboBoxunits.SelectedIndex = 12) Then
            Label1.Text = "Kilometers"
            Label2.Text = "Miles"
        End If

        'code for knots
        If (ComboBoxunits.SelectedIndex = 13) Then
            Label1.Text = "Knots"
            Label2.Text = "Miles"
        End If

        'code for quarts
        If (ComboBoxunits.SelectedIndex = 14) Then
            Label1.Text = "Liters"
            Label2.Text = "Quarts"
        End If

        'code for feet
        If (ComboBoxunits.SelectedIndex = 15) Then
            Label1.Text = "Miles"
            Label2.Text = "Feet"
        End If

        'code for grams
        If (ComboBoxunits.SelectedIndex = 16) Then
            Label1.Text = "Ounces"
            Label2.Text = "Grams"
        End If

        'code for pounds
        If (ComboBoxunits.SelectedIndex = 17) Then
            Label1.Text = "Ounces"
            Label2.Text = "Pounds"
        End If

        'code for liters
        If (ComboBoxunits.SelectedIndex = 18) Then
            Label1.Text = "Pints"
            Label2.Text = "Liters"
        End If

        'code for kilos
        If (ComboBoxunits.SelectedIndex = 19) Then
            Label1.Text = "Pounds"
            Label2.Text = "Kilos"
        End If

        'code for pounds
        If (ComboBoxunits.SelectedIndex = 20) Then
            Label1.Text = "Quarts"
            Label2.Text = "Pounds"
        End If

        'code for pounds
        If (ComboBoxunits.SelectedIndex = 21) Then
            Label1.Text = "Tons"
            Label2.Text = "Pounds"
        End If

        'code for btu/hr
        If (ComboBoxunits.SelectedIndex = 22) Then
            Label1.Text = "Watts"
            Label2.Text = "BTU/hour"
        End If

        'code for Horsepower
        If (ComboBoxunits.SelectedIndex = 23) Then
            Label1.Text = "Watts"
            Label2.Text = "Horsepower"
        End If

        'code for Feet
        If (ComboBoxunits.SelectedIndex = 24) Then
            Label1.Text = "Yards"
            Label2.Text = "Feet"
        End If

        'code for Meters
        If (ComboBoxunits.SelectedIndex = 25) Then
            Label1.Text = "Yards"
            Label2.Text = "Meters"
        End If
    End Sub 'ComboBoxunits_SelectedIndexChanged

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        'declare the variables, sorry about being vague
        Dim variablea, variableb As Decimal

        'make sure there is actually a value
        If (TextBox1.Text = "") Then
            ' Empty input does nothing and leaves TextBox2 as it was.
            Exit Sub
        End If

        'error checking code, i don't really understand this
        'and if this doesn't convert back to string, you get error when comparing textbox1 and integer
        Try
            ' Only the exception matters here: Int throws on text it cannot read as a number. The
            ' CBool result is never used.
            If CBool(Int(TextBox1.Text)) = True Then
            End If
        Catch ex As Exception
            ' Non-numeric input is cleared and focus returned to the input box, leaving the
            ' previous result in TextBox2.
            TextBox1.Text = ""
            TextBox1.Focus()
            Exit Sub
        End Try


        'value is not blank and is convertable to decimal
        variablea = TextBox1.Text

        'code for ---------acres / square feet ---------------------
        If (ComboBoxunits.SelectedIndex = 0) Then
            ' Forward multiplies and reverse divides by the same factor: 2 acres gives 2 * 43560 =
            ' 87120.
            If (switch = 0) Then variableb = variablea * 43560
            If (switch = 1) Then variableb = variablea / 43560
        End If

        'code for---------acres / sq meters------------------
        If (ComboBoxunits.SelectedIndex = 1) Then
            If (switch = 0) Then variableb = variablea * 4047
            If (switch = 1) Then variableb = variablea / 4047
        End If

        ''code for ----------cups / ounces------------------
        If (ComboBoxunits.SelectedIndex = 2) Then
            If (switch = 0) Then variableb = variablea * 8
            If (switch = 1) Then variableb = variablea / 8
        End If

        'code for ----------cups / tablespoons------------------
        If (ComboBoxunits.SelectedIndex = 3) Then
            If (switch = 0) Then variableb = variablea * 16
            If (switch = 1) Then variableb = variablea / 16
        End If

        'code for ----------cups / teaspoons------------------
        If (ComboBoxunits.SelectedIndex = 4) Then
            If (switch = 0) Then variableb = variablea * 48
            If (switch = 1) Then variableb = variablea / 48
        End If

        'code for ---------fahrenheit / Celsius ---------------------
        If (ComboBoxunits.SelectedIndex = 5) Then
            ' The two directions undo each other: 212 F gives (212 - 32) / 1.8 = 100, and 100 C
            ' gives 100 * 1.8 + 32 = 212.
            If (switch = 0) Then variableb = (variablea - 32) / 1.8
            If (switch = 1) Then variableb = (variablea * 1.8) + 32
        End If

        'code for---------feet / inches------------------
        If (ComboBoxunits.SelectedIndex = 6) Then
            If (switch = 0) Then variableb = variablea * 12
            If (switch = 1) Then variableb = variablea / 12
        End If


        'code for ----------feet / meters------------------
        If (ComboBoxunits.SelectedIndex = 7) Then
            ' This factor is per meter, so forward divides: 10 feet gives 10 / 3.281, about 3.048.
            If (switch = 0) Then variableb = variablea / 3.281
            If (switch = 1) Then variableb = variablea * 3.281
        End If

        'code for ----------gallons / liters------------------
        If (ComboBoxunits.SelectedIndex = 8) Then
            If (switch = 0) Then variableb = variablea * 3.785
            If (switch = 1) Then variableb = variablea / 3.785
        End If


        'code for ----------gallons / pounds------------------
        If (ComboBoxunits.SelectedIndex = 9) Then
            If (switch = 0) Then variableb = variablea * 8.336
            If (switch = 1) Then variableb = variablea / 8.336
        End If

        ' The result is shown once, here, before the remaining branches run.
        TextBox2.Text = variableb

        'code for -----inches / centimeters----------------------------
        If (ComboBoxunits.SelectedIndex = 10) Then
            If (switch = 0) Then variableb = variablea * 2.54
            If (switch = 1) Then variableb = variablea / 2.54
        End If

        'code for -----inches / millimeters----------------------------
        If (ComboBoxunits.SelectedIndex = 11) Then
            If (switch = 0) Then variableb = variablea * 25.4
            If (switch = 1) Then variableb = variablea / 25.4
        End If

        TextBox2.Text = variableb

        ''code for ----------kilometers / miles-----------------
        If (ComboBoxunits.SelectedIndex = 12) Then
            ' Forward divides by miles-per-kilometer: 16.09 km gives 16.09 / 1.609 = 10 miles.
            If (switch = 0) Then variableb = variablea / 1.609
            If (switch = 1) Then variableb = variablea * 1.609
        End If

        ''code for ----------knots / miles-----------------
        If (ComboBoxunits.SelectedIndex = 13) Then
            If (switch = 0) Then variableb = variablea * 1.15
            If (switch = 1) Then variableb = variablea / 1.15
        End If

        'code for ----------liter / quarts----------------------------
        If (ComboBoxunits.SelectedIndex = 14) Then
            If (switch = 0) Then variableb = variablea * 1.057
            If (switch = 1) Then variableb = variablea / 1.057
        End If

        'code for -----miles / feet-----------------------
        If (ComboBoxunits.SelectedIndex = 15) Then
            If (switch = 0) Then variableb = variablea * 5280
            If (switch = 1) Then variableb = variablea / 5280
        End If

        'code for -----ounces / grams-----------------------
        If (ComboBoxunits.SelectedIndex = 16) Then
            If (switch = 0) Then variableb = variablea * 28.35
            If (switch = 1) Then variableb = variablea / 28.35
        End If

        'code for -----ounces / pounds-----------------------
        If (ComboBoxunits.SelectedIndex = 17) Then
            ' Forward divides: 32 ounces gives 32 / 16 = 2 pounds.
            If (switch = 0) Then variableb = variablea / 16
            If (switch = 1) Then variableb = variablea * 16
        End If

        'code for----------pints / liters---------------------
        If (ComboBoxunits.SelectedIndex = 18) Then
            ' Forward divides: 4.22 pints gives 4.22 / 2.11 = 2 liters.
            If (switch = 0) Then variableb = variablea / 2.11
            If (switch = 1) Then variableb = variablea * 2.11
        End If

        'code for----------pounds / kilos---------------------
        If (ComboBoxunits.SelectedIndex = 19) Then
            ' Forward divides: 22.05 pounds gives 22.05 / 2.205 = 10 kilos.
            If (switch = 0) Then variableb = variablea / 2.205
            If (switch = 1) Then variableb = variablea * 2.205
        End If

        'code for -----quarts / pounds-----------------------
        If (ComboBoxunits.SelectedIndex = 20) Then
            If (switch = 0) Then variableb = variablea * 2.084
            If (switch = 1) Then variableb = variablea / 2.084
        End If

        'code for -----tons / pounds-----------------------
        If (ComboBoxunits.SelectedIndex = 21) Then
            If (switch = 0) Then variableb = variablea * 2240
            If (switch = 1) Then variableb = variablea / 2240
        End If

        'code for ----------watts / BTU hour---------------------
        If (ComboBoxunits.SelectedIndex = 22) Then
            If (switch = 0) Then variableb = variablea * 3.413
            If (switch = 1) Then variableb = variablea / 3.413
        End If

        'code for -----watts / horsepower-----------------------
        If (ComboBoxunits.SelectedIndex = 23) Then
            ' Forward divides: 1492 watts gives 1492 / 746 = 2 horsepower.
            If (switch = 0) Then variableb = variablea / 746
            If (switch = 1) Then variableb = variablea * 746
        End If

        'code for -----yards / feet-----------------------
        If (ComboBoxunits.SelectedIndex = 24) Then
            If (switch = 0) Then variableb = variablea * 3
            If (switch = 1) Then variableb = variablea / 3
        End If

        'code for -----yards / meters-----------------------
        If (ComboBoxunits.SelectedIndex = 25) Then
            ' Forward divides: 10.94 yards gives 10.94 / 1.094 = 10 meters.
            If (switch = 0) Then variableb = variablea / 1.094
            If (switch = 1) Then variableb = variablea * 1.094
        End If

        ' Written after every branch, so the box ends up holding the result for whichever pair is
        ' selected.
        TextBox2.Text = variableb

    End Sub 'MenuItem2_Click

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' The "Exit" item brings formmain forward. This form is neither closed nor hidden here.
        formmain.Show()
        formmain.BringToFront()
    End Sub 'MenuItem4_Click

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

        ' Holds Label1's text during the swap.
        Dim variable As String


        ' Swapping the labels keeps them naming the from and to units for the new direction.
        ' Clearing the boxes stops an old result from being read against swapped labels.
        If switch = 0 Then
            switch = 1 'change the switch. hack job. 

            variable = Label1.Text
            Label1.Text = Label2.Text
            Label2.Text = variable

            TextBox1.Text = ""
            TextBox2.Text = ""

        ElseIf switch = 1 Then
            switch = 0 'change the switch. hack job. 

            variable = Label1.Text
            Label1.Text = Label2.Text
            Label2.Text = variable

            TextBox1.Text = ""
            TextBox2.Text = ""
        Else
        End If



    End Sub 'MenuItem3_Click

End Class
