''' <summary>
''' The unit converter, opened with go and worked with its own menu items.
''' </summary>
Public Class UnitconvTests
    ReadOnly converter As unitconv = Ui(Function() My.MyProject.Forms.unitconv)

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts by opening the converter with
    ''' go.
    ''' </summary>
    Sub New()
        Go(Home.PictureBox4)
    End Sub

    ''' <summary>
    ''' Enters the value, taps the convert item and reads the result in one call, so the three steps
    ''' run together on the program's thread.
    ''' </summary>
    Function Convert(ByVal value As String) As String
        Return Ui(Function()
                      converter.TextBox1.Text = value
                      converter.MenuItem2.PerformClick()
                      Return converter.TextBox2.Text
                  End Function)
    End Function

    Sub Choose(ByVal units As Integer)
        Ui(Sub() converter.ComboBoxunits.SelectedIndex = units)
    End Sub

    Function Labels() As String()
        Return Ui(Function() New String() {converter.Label1.Text, converter.Label2.Text})
    End Function

    <Fact>
    Sub Go_opens_the_converter_on_Acre_Sq_Feet_and_an_acre_is_43560_square_feet()
        Assert.True(Ui(Function() converter.Visible))
        Assert.Equal({"Acre", "Sq Feet"}, Labels())
        Assert.Equal("43560", Convert("1"))
    End Sub

    <Fact>
    Sub Feet_convert_to_inches_and_Switch_swaps_the_labels_and_converts_back()
        ' Index 6 of the units list is feet to inches: 2 feet × 12 = 24.
        Choose(6)
        Assert.Equal("24", Convert("2"))
        Ui(Sub() converter.MenuItem3.PerformClick())
        Assert.Equal({"Inches", "Feet"}, Labels())
        Assert.Equal("2", Convert("24"))
    End Sub

    <Fact>
    Sub Fahrenheit_and_Celsius_each_way_use_their_own_formula()
        Choose(5)
        ' 212 °F gives (212 − 32) × 5 / 9 = 100 °C, and Switch turns the same units the other way.
        Assert.Equal("100", Convert("212"))
        Ui(Sub() converter.MenuItem3.PerformClick())
        Assert.Equal("212", Convert("100"))
    End Sub

    <Fact>
    Sub Empty_input_keeps_the_result_and_text_that_is_not_a_number_is_cleared()
        Choose(0)
        ' Index 0 is acres to square feet: 2 × 43560 = 87120, and that result stays when the input
        ' is empty or not a number.
        Assert.Equal("87120", Convert("2"))
        Assert.Equal("87120", Convert(""))
        Assert.Equal("87120", Convert("two"))
        Assert.Equal("", Ui(Function() converter.TextBox1.Text))
    End Sub
End Class
