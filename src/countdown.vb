''' <summary>
''' Runs a three-slot countdown timer screen backed by the shared eventnames and countdowns arrays,
''' with slots numbered 1 to 3. A Buttonset click picks a slot through eventarray, opens the edit
''' panel with that slot's stored values and enables MenuItem2. MenuItem2 then writes the name and
''' date back into the slot, resets that slot's alarm flag, closes the panel and calls
''' savecountdowns. On every Timer1 tick, each named slot shows its remaining time or, once the
''' target passes, rings an alarm and shows a message once. The chosen slot must be set by a
''' Buttonset click before MenuItem2 is used.
''' </summary>
Public Class countdown
    ''' <summary>
    ''' Slot that MenuItem2 writes to, set by the Buttonset handlers; a value outside 1 to 3 makes
    ''' MenuItem2 store nothing but still close the panel and call savecountdowns.
    ''' </summary>
    Public eventarray As Integer = 1
    '
    Private Sub countdown_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each bar is half the form width plus 5 pixels, so a 240-pixel form gives bars 125 pixels
        ' wide.
        PictureBoxbar1.Width = (Me.Width / 2) + 5
        PictureBoxbar2.Width = (Me.Width / 2) + 5
        PictureBoxbar3.Width = (Me.Width / 2) + 5

        ' Centres the edit panel horizontally: a 240-pixel form with a 200-pixel panel gives Left
        ' = 20.
        Panelcountdown.Left = (Me.Width - Panelcountdown.Width) / 2
        '
        Labeleventname1.Text = eventnames(1)
        ' A slot with no name shows "Empty"; in VB string comparison Nothing equals "", so either
        ' test catches an unset slot.
        If eventnames(1) = Nothing Or eventnames(1) = "" Then Labeleventname1.Text = "Empty"
        Labeleventname2.Text = eventnames(2)
        If eventnames(2) = Nothing Or eventnames(2) = "" Then Labeleventname2.Text = "Empty"
        Labeleventname3.Text = eventnames(3)
        If eventnames(3) = Nothing Or eventnames(3) = "" Then Labeleventname3.Text = "Empty"

        Panelcountdown.Left = (Me.Width - Panelcountdown.Width) / 2
    End Sub
    ''' <summary>
    ''' With the edit panel open, this only cancels the edit by hiding it and disabling save; with
    ''' it closed, it shows and raises formmain.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If Panelcountdown.Visible = True Then
            MenuItem2.Enabled = False
            Panelcountdown.Visible = False
        Else
            Panelcountdown.Visible = False
            MenuItem2.Enabled = False
            formmain.Show()
            formmain.BringToFront()
        End If
    End Sub
    '
    Private Sub countdown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    End Sub
    Public Sub hiliteselected()
    End Sub
    '
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Only a named slot is checked against the clock, so saving an empty name clears the slot
        ' whatever date is picked; a rejected date returns before anything is stored, leaving the
        ' panel open.
        If TextBoxeventname.Text <> "" Or TextBoxeventname.Text <> Nothing Then
            If DateTimePicker1.Value < Now Then
                MessageBox.Show("Countdown to date/time cannot be less than current time.")
                Return
            End If
        End If
        ' An empty name sets the button back to "Set", which the timer then treats as an unused
        ' slot. Clearing alarmflag1 lets a newly saved target ring again.
        If eventarray = 1 Then
            eventnames(eventarray) = TextBoxeventname.Text
            countdowns(eventarray) = DateTimePicker1.Value
            Buttonset1.Text = "Edit"
            If TextBoxeventname.Text = "" Then
                Buttonset1.Text = "Set"
            End If
            alarmflag1 = 0
        End If
        If eventarray = 2 Then
            eventnames(eventarray) = TextBoxeventname.Text
            countdowns(eventarray) = DateTimePicker1.Value
            Buttonset2.Text = "Edit"
            If TextBoxeventname.Text = "" Then
                Buttonset2.Text = "Set"
            End If
            alarmflag2 = 0
        End If
        If eventarray = 3 Then
            eventnames(eventarray) = TextBoxeventname.Text
            countdowns(eventarray) = DateTimePicker1.Value
            Buttonset3.Text = "Edit"
            If TextBoxeventname.Text = "" Then
                Buttonset3.Text = "Set"
            End If
            alarmflag3 = 0
        End If
        ' Save stays disabled until a Buttonset click reopens the panel and picks a slot again.
        Panelcountdown.Visible = False
        MenuItem2.Enabled = False

        Labeleventname1.Text = eventnames(1)
        If eventnames(1) = Nothing Or eventnames(1) = "" Then Labeleventname1.Text = "Empty"
        Labeleventname2.Text = eventnames(2)
        If eventnames(2) = Nothing Or eventnames(2) = "" Then Labeleventname2.Text = "Empty"
        Labeleventname3.Text = eventnames(3)
        If eventnames(3) = Nothing Or eventnames(3) = "" Then Labeleventname3.Text = "Empty"

        ' Called last, so it sees the arrays with this edit already in them.
        savecountdowns()

    End Sub
    '
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '
        If eventnames(1) = Nothing Or eventnames(1) = "" Then
            Labelcountdown1.Text = ""
            Me.Update()
        End If
        ' Under VB string comparison this is simply "name is not empty", so exactly one of this
        ' block and the one above runs for a slot.
        If eventnames(1) <> Nothing Or eventnames(1) <> "" Then
            If countdowns(1) > Now Then
                Dim dt1 As DateTime = Now
                Dim dt2 As DateTime = countdowns(1)

                Dim n As Integer
                Dim mycountdown As String
                mycountdown = ""
                '
                n = CInt(DateDiff(DateInterval.Day, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "Days" + " "
                dt1 = dt1.AddDays(n)
                'end Days
                '
                n = CInt(DateDiff(DateInterval.Hour, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "hrs" + " "
                dt1 = dt1.AddHours(n)
                'end Hours
                '
                n = CInt(DateDiff(DateInterval.Minute, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "mins" + " "
                dt1 = dt1.AddMinutes(n)
                'end Minutes
                '
                n = CInt(DateDiff(DateInterval.Second, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "secs"
                'end Seconds
                Labelcountdown1.Text = mycountdown
                Me.Update()
            End If
            ' Now is read again here, so a target reached during the formatting above is caught on
            ' this same tick.
            If countdowns(1) <= Now Then
                Labelcountdown1.Text = "Event reached"
                If alarmflag1 = 0 Then
                    ' The flag is set before the modal MessageBox because a Forms timer keeps
                    ' ticking while the box is open; without it, every tick would restart the
                    ' alarm and stack up more message boxes.
                    alarmflag1 = 1 'stop looping of sound
                    Dim filename As String = "\windows\alarm1"
                    ' SND_LOOP with SND_ASYNC keeps the sound repeating in the background, so it
                    ' rings until the message box is dismissed.
                    PlaySound(filename, System.IntPtr.Zero, PlaySoundFlags.SND_ASYNC Or PlaySoundFlags.SND_LOOP)
                    MessageBox.Show("Event for " + eventnames(1) + " has been reached.")
                    ' Called with no sound name, this stops the sound started above once the
                    ' message is dismissed.
                    ' Mono's marshaller throws once the call has returned when a Declare's String
                    ' is Nothing.
                    Try
                        ' The stop call returns at once because of SND_ASYNC.
                        PlaySound(Nothing, System.IntPtr.Zero, PlaySoundFlags.SND_ASYNC)
                    Catch ex As NullReferenceException
                    End Try
                End If
            End If
        End If
        '
        If eventnames(2) = Nothing Or eventnames(2) = "" Then
            Labelcountdown2.Text = ""
            Me.Update()
        End If
        ' Same countdown and alarm logic as slot 1, using Labelcountdown2 and alarmflag2.
        If eventnames(2) <> Nothing Or eventnames(2) <> "" Then
            If countdowns(2) > Now Then
                Dim dt1 As DateTime = Now
                Dim dt2 As DateTime = countdowns(2)

                Dim n As Integer
                Dim mycountdown As String
                mycountdown = ""
                '
                n = CInt(DateDiff(DateInterval.Day, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "Days" + " "
                dt1 = dt1.AddDays(n)
                'end Days
                '
                n = CInt(DateDiff(DateInterval.Hour, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "hrs" + " "
                dt1 = dt1.AddHours(n)
                'end Hours
                '
                n = CInt(DateDiff(DateInterval.Minute, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "mins" + " "
                dt1 = dt1.AddMinutes(n)
                'end Minutes
                '
                n = CInt(DateDiff(DateInterval.Second, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "secs"
                'end Seconds
                Labelcountdown2.Text = mycountdown
                Me.Update()
            End If
            If countdowns(2) <= Now Then
                Labelcountdown2.Text = "Event reached"
                If alarmflag2 = 0 Then
                    alarmflag2 = 1 'stop looping of sound
                    Dim filename As String = "\windows\alarm1"
                    ' The alarm for slot 2 rings only on the tick that sets alarmflag2; it does
                    ' not ring again until MenuItem2 saves the slot and resets the flag.
                    PlaySound(filename, System.IntPtr.Zero, PlaySoundFlags.SND_ASYNC Or PlaySoundFlags.SND_LOOP)
                    MessageBox.Show("Event for " + eventnames(2) + " has been reached.")
                    ' Mono's marshaller throws once the call has returned when a Declare's String
                    ' is Nothing.
                    Try
                        PlaySound(Nothing, System.IntPtr.Zero, PlaySoundFlags.SND_ASYNC)
                    Catch ex As NullReferenceException
                    End Try
                End If
            End If
        End If
        If eventnames(3) = Nothing Or eventnames(3) = "" Then
            Labelcountdown3.Text = ""
            Me.Update()
        End If
        ' Same countdown and alarm logic as slot 1, using Labelcountdown3 and alarmflag3.
        If eventnames(3) <> Nothing Or eventnames(3) <> "" Then
            If countdowns(3) > Now Then
                Dim dt1 As DateTime = Now
                Dim dt2 As DateTime = countdowns(3)

                Dim n As Integer
                Dim mycountdown As String
                mycountdown = ""
                '
                n = CInt(DateDiff(DateInterval.Day, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "Days" + " "
                dt1 = dt1.AddDays(n)
                'end Days
                '
                n = CInt(DateDiff(DateInterval.Hour, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "hrs" + " "
                dt1 = dt1.AddHours(n)
                'end Hours
                '
                n = CInt(DateDiff(DateInterval.Minute, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "mins" + " "
                dt1 = dt1.AddMinutes(n)
                'end Minutes
                '
                n = CInt(DateDiff(DateInterval.Second, dt1, dt2))
                mycountdown = mycountdown + n.ToString + " " + "secs"
                'end Seconds
                Labelcountdown3.Text = mycountdown
                Me.Update()
            End If
            If countdowns(3) <= Now Then
                Labelcountdown3.Text = "Event reached"
                If alarmflag3 = 0 Then
                    alarmflag3 = 1 'stop looping of sound
                    Dim filename As String = "\windows\alarm1"
                    PlaySound(filename, System.IntPtr.Zero, PlaySoundFlags.SND_ASYNC Or PlaySoundFlags.SND_LOOP)
                    MessageBox.Show("Event for " + eventnames(3) + " has been reached.")
                    ' Mono's marshaller throws once the call has returned when a Declare's String
                    ' is Nothing.
                    Try
                        PlaySound(Nothing, System.IntPtr.Zero, PlaySoundFlags.SND_ASYNC)
                    Catch ex As NullReferenceException
                    End Try
                End If
            End If
        End If
        ' The clock label refreshes only while the edit panel is showing; the Date is turned into
        ' text with the current culture's format.
        If Panelcountdown.Visible = True Then
            Label4.Text = Now
        End If
    End Sub
    '
    Private Sub Buttonset1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonset1.Click
        ' The slot is chosen even when the panel is already open. The next save then goes to slot
        ' 1 using whatever the text box and picker currently hold.
        eventarray = 1
        If Panelcountdown.Visible = True Then
            Exit Sub
        End If
        Panelcountdown.Visible = True
        Panelcountdown.BringToFront()
        TextBoxeventname.Text = eventnames(eventarray)
        TextBoxeventname.Focus()
        '
        DateTimePicker1.Value = Now
        If TextBoxeventname.Text <> "" Then
            DateTimePicker1.Value = countdowns(eventarray)
        End If
        ' Save becomes available only after a slot's values have been loaded into the panel.
        MenuItem2.Enabled = True
    End Sub
    ''' <summary>
    ''' Same as the slot 1 handler, but selects slot 2 and its stored name and date.
    ''' </summary>
    Private Sub Buttonset2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonset2.Click
        eventarray = 2
        If Panelcountdown.Visible = True Then
            Exit Sub
        End If
        Panelcountdown.Visible = True
        Panelcountdown.BringToFront()
        TextBoxeventname.Text = eventnames(eventarray)
        TextBoxeventname.Focus()
        '
        DateTimePicker1.Value = Now
        If TextBoxeventname.Text <> "" Then
            DateTimePicker1.Value = countdowns(eventarray)
        End If
        MenuItem2.Enabled = True
    End Sub
    ''' <summary>
    ''' Same as the slot 1 handler, but selects slot 3 and its stored name and date.
    ''' </summary>
    Private Sub Buttonset3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonset3.Click
        eventarray = 3
        If Panelcountdown.Visible = True Then
            Exit Sub
        End If
        Panelcountdown.Visible = True
        Panelcountdown.BringToFront()
        TextBoxeventname.Text = eventnames(eventarray)
        TextBoxeventname.Focus()
        '
        DateTimePicker1.Value = Now
        If TextBoxeventname.Text <> "" Then
            DateTimePicker1.Value = countdowns(eventarray)
        End If
        MenuItem2.Enabled = True
    End Sub
End Class
