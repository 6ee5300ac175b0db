''' <summary>
''' About, the web screens and the stop watch, each opened as the home screen opens it.
''' </summary>
Public Class ScreensTests
    <Fact>
    Sub About_opens_from_the_menu_and_Back_hides_it()
        Dim about = Ui(Function() My.MyProject.Forms.about)
        Ui(Sub() Home.MenuItem1.PerformClick())
        Assert.True(Ui(Function() about.Visible))
        Ui(Sub() about.MenuItem1.PerformClick())
        Assert.False(Ui(Function() about.Visible))
    End Sub

    <Fact>
    Sub Web_screens_open_from_go_and_Main_brings_the_home_screen_to_the_front()
        ' Each row holds the icon, the screen go opens, its expected caption and the screen's own
        ' Main item. The table is built inside Ui so the forms are fetched on the program's
        ' thread.
        Dim screens = Ui(Function() New Object()() {
            New Object() {Home.PictureBox11, My.MyProject.Forms.youtube, "You Tube", My.MyProject.Forms.youtube.MenuItem1},
            New Object() {Home.PictureBox12, My.MyProject.Forms.google, "Google Mobile", My.MyProject.Forms.google.MenuItem1},
            New Object() {Home.PictureBox13, My.MyProject.Forms.weather, "Weather", My.MyProject.Forms.weather.MenuItem1}})
        For Each screen In screens
            Go(screen(0))
            Assert.True(Ui(Function() screen(1).Visible))
            Assert.Equal(screen(2), screen(1).Text)
            ' Window stacking is checked on the display, because Main raises the home screen
            ' without closing the web screen.
            Assert.True(Above(screen(1), Home))
            Ui(Sub() screen(3).PerformClick())
            Assert.True(Above(Home, screen(1)))
        Next
    End Sub

    <Fact>
    Sub Stop_watch_counts_while_it_runs_holds_when_stopped_and_resets_to_zero()
        Go(Home.PictureBox5)
        Dim watch = Ui(Function() My.MyProject.Forms.stopwatch)
        Assert.True(Ui(Function() watch.Visible))
        Ui(Sub() watch.MenuItem2.PerformClick())
        ' Stopping after 300 ms must show at least 0.25 s, and the upper bound of 5 s leaves room
        ' for a slow program thread.
        Thread.Sleep(300)
        Ui(Sub() watch.MenuItem2.PerformClick())
        Dim stopped = Ui(Function() watch.Labeltime.Text)
        Assert.InRange(TimeSpan.Parse(stopped).TotalSeconds, 0.25, 5)
        Thread.Sleep(300)
        ' A stopped watch keeps its label, because its timer is off and the elapsed time stays
        ' what it was at Stop.
        Assert.Equal(stopped, Ui(Function() watch.Labeltime.Text))
        Ui(Sub() watch.MenuItem3.PerformClick())
        Assert.Equal("00:00:00.00", Ui(Function() watch.Labeltime.Text))
    End Sub
End Class
