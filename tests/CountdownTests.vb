''' <summary>
''' Sets, saves, refuses, deletes and fires countdown events in the three slots of the countdown
''' screen, using only its buttons, text box, picker and Set Event item. xUnit builds a new instance
''' for each test, so the field fetches the screen and the constructor opens it with go before every
''' test. Each test ends by giving its slots a blank name, which deletes them, so later tests start
''' from empty slots. Steps that may raise message boxes run inside Messages, which closes the boxes
''' and returns their texts.
''' </summary>
Public Class CountdownTests
    ReadOnly timers As countdown = Ui(Function() My.MyProject.Forms.countdown)

    Sub New()
        Go(Home.PictureBox3)
    End Sub

    ''' <summary>
    ''' A slot's Set or Edit button, a name and a time, then Set Event, as the user enters them.
    ''' </summary>
    Sub SetEvent(ByVal slot As Button, ByVal name As String, ByVal time As Date)
        slot.PerformClick()
        timers.TextBoxeventname.Text = name
        timers.DateTimePicker1.Value = time
        timers.MenuItem2.PerformClick()
    End Sub

    <Fact>
    Sub A_named_event_in_the_future_is_set_saved_and_read_back()
        Dim trip = Date.Now.AddDays(2)
        Assert.Empty(Messages(Sub() SetEvent(timers.Buttonset2, "Trip", trip)))
        Assert.Equal("Edit", Ui(Function() timers.Buttonset2.Text))
        Assert.Equal("Trip", Ui(Function() timers.Labeleventname2.Text))
        ' Clearing the name in memory and reloading shows that the event comes back from what was
        ' saved, not from what the screen still holds.
        Ui(Sub()
               eventnames(2) = Nothing
               loadcountdowns()
           End Sub)
        Assert.Equal("Trip", eventnames(2))
        ' The reloaded time may be up to a second either side of the time that was set.
        Assert.InRange((countdowns(2) - trip).TotalSeconds, -1, 1)
        Messages(Sub() SetEvent(timers.Buttonset2, "", Date.Now))
    End Sub

    <Fact>
    Sub A_past_date_is_refused_for_a_named_event_and_a_blank_name_deletes()
        Assert.Empty(Messages(Sub() SetEvent(timers.Buttonset3, "Party", Date.Now.AddHours(1))))
        Assert.Equal({"Countdown to date/time cannot be less than current time."}, Messages(Sub() SetEvent(timers.Buttonset3, "Past", Date.Now.AddDays(-1))))
        Assert.Equal("Party", eventnames(3))
        Assert.Empty(Messages(Sub() SetEvent(timers.Buttonset3, "", Date.Now.AddDays(-1))))
        Assert.Equal("Set", Ui(Function() timers.Buttonset3.Text))
        Assert.Equal("Empty", Ui(Function() timers.Labeleventname3.Text))
    End Sub

    <Fact>
    Sub Each_reached_event_shows_Event_reached_and_sounds_its_looping_alarm_in_the_background_once()
        Dim boxes As List(Of String) = Nothing
        ' The step runs for seven seconds, long enough for the events at one, three and five
        ' seconds to fire. Standard error is captured for the whole span, and every box is closed
        ' as it shows.
        Dim said = StandardError(Sub() boxes = Messages(Sub()
                                                            SetEvent(timers.Buttonset1, "One", Date.Now.AddSeconds(1))
                                                            SetEvent(timers.Buttonset2, "Two", Date.Now.AddSeconds(3))
                                                            SetEvent(timers.Buttonset3, "Three", Date.Now.AddSeconds(5))
                                                        End Sub, 7))
        Assert.Equal({"Event for One has been reached.", "Event for Two has been reached.", "Event for Three has been reached."}, boxes)
        Assert.True(Eventually(Function() Ui(Function() {timers.Labelcountdown1.Text, timers.Labelcountdown2.Text, timers.Labelcountdown3.Text}.All(Function(text) text = "Event reached")), 3))
        Assert.Equal(3, Text.RegularExpressions.Regex.Matches(said, "PlaySound: \\windows\\alarm1, flags 0x9").Count)
        Assert.Equal(3, Text.RegularExpressions.Regex.Matches(said, "PlaySound: \(stop\)").Count)
        Messages(Sub()
                     SetEvent(timers.Buttonset1, "", Date.Now)
                     SetEvent(timers.Buttonset2, "", Date.Now)
                     SetEvent(timers.Buttonset3, "", Date.Now)
                 End Sub)
    End Sub
End Class
