''' <summary>
''' Checks that the home screen lays its fifteen icons out in five equal columns that follow its
''' width, and that tapping an icon records its number and shows its name.
''' </summary>
Public Class HomeTests
    <Fact>
    Sub Icons_stand_in_five_columns_a_fifth_of_the_width_each_and_follow_a_new_width()
        Dim icons = {Home.PictureBox1, Home.PictureBox2, Home.PictureBox3, Home.PictureBox4, Home.PictureBox5,
                     Home.PictureBox6, Home.PictureBox7, Home.PictureBox8, Home.PictureBox9, Home.PictureBox10,
                     Home.PictureBox11, Home.PictureBox12, Home.PictureBox13, Home.PictureBox14, Home.PictureBox15}
        ' At width 300 each icon is 60 wide, and the seventh, at index 6, sits in column 1 with a
        ' left of 60.
        Dim laidOut = Function(width As Integer) Ui(Function() icons.Select(Function(icon, i) icon.Left = CInt(width / 5 * (i Mod 5)) AndAlso icon.Width = CInt(width / 5)).All(Function(ok) ok))
        Assert.True(Eventually(Function() laidOut(Ui(Function() Home.Width)), 3))
        Ui(Sub() Home.Width = 300)
        Assert.True(Eventually(Function() laidOut(300), 3))
    End Sub

    <Fact>
    Sub Tapping_an_icon_selects_it_and_names_it()
        Tap(Home.PictureBox8)
        Assert.Equal(8, Home.selection)
        Assert.Equal("Calendar", Ui(Function() Home.LabelOption.Text))
    End Sub
End Class
