''' <summary>
''' Builds a launcher screen of fifteen icons in three rows of five. Clicking an icon pulses it,
''' writes its name to LabelOption and stores its number in selection, and clicking PictureBoxgo
''' then acts on that stored number. Numbers 1 and 2 fill the shared Panel1 with battery or memory
''' figures, numbers 3, 4, 5 and 11 to 15 show other forms, and numbers 6 to 10 start a program
''' under the windows folder if its file exists. alignicons sizes and places every icon from the
''' form width and records that width in currentwidth, and Timer1 calls alignicons again whenever
''' the width changes.
''' </summary>
Public Class formmain
    ''' <summary>
    ''' Number of the last clicked icon, 1 to 15, and only PictureBoxgo_Click reads it. It starts at
    ''' 1 to match the "Power Tools" label set on load, so pressing go before any icon click opens
    ''' the battery panel.
    ''' </summary>
    Public selection As Int16 = 1
    ''' <summary>
    ''' Form width at the last layout; Timer1_Tick compares Me.Width against it to decide when the
    ''' icons must be laid out again.
    ''' </summary>
    Public currentwidth As Integer
    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Icons are placed first, from the width the form has at load.
        Call alignicons()
        Me.LabelOption.Text = "Power Tools" 'Set text label to show
        loadcountdowns()
        ' These checks run after loadcountdowns(). A non-empty name in slots 1 to 3 turns the
        ' matching countdown set button to "Edit", while an empty one leaves that button's text as
        ' it is.
        If Not eventnames(1) = "" Then
            countdown.Buttonset1.Text = "Edit"
        End If
        If Not eventnames(2) = "" Then
            countdown.Buttonset2.Text = "Edit"
        End If
        If Not eventnames(3) = "" Then
            countdown.Buttonset3.Text = "Edit"
        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Me.LabelOption.Text = "Memory Stats" 'Set text label to show
        ' Only the choice is stored here; nothing opens until PictureBoxgo is clicked.
        selection = 2
        Dim count As Int16
        ' Shrinks the icon by one pixel each way five times, calling Update after each step so
        ' every frame is painted before the handler returns. The second loop grows it back by the
        ' same five pixels, so it ends at its starting size; e.g. 96 wide goes 95, 94 down to 91
        ' and back to 96. Every icon handler below repeats this same pulse on its own icon.
        For count = 1 To 5
            PictureBox2.Width = PictureBox2.Width - 1
            PictureBox2.Height = PictureBox2.Height - 1
            PictureBox2.Update()
        Next
        For count = 1 To 5
            PictureBox2.Width = PictureBox2.Width + 1
            PictureBox2.Height = PictureBox2.Height + 1
            PictureBox2.Update()
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click  'This ok button removes the info panel when battery stats -- memory is shown
        ' Clears the title and the four figure labels so the next panel does not show figures left
        ' over. Battery writes labelbatt3 and labelbatt4 only on battery power, and memory never
        ' writes labelbatt4.
        Me.labelbatt1.Text = "" 'Clear fields brefore disapearing
        Me.labelbatt2.Text = ""
        Me.labelbatt3.Text = ""
        Me.labelbatt4.Text = ""
        Me.labelpaneltitle.Text = ""
        Panel1.Visible = False
        ' The go handler disables PictureBox1 or PictureBox2 while its panel is open, so both are
        ' re-enabled here whichever one it was.
        Me.PictureBox2.Enabled = True
        Me.PictureBox1.Enabled = True
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.LabelOption.Text = "Power Tools" 'Set text label to show
        selection = 1
        Dim count As Int16
        For count = 1 To 5
            PictureBox1.Width = PictureBox1.Width - 1
            PictureBox1.Height = PictureBox1.Height - 1
            PictureBox1.Update()
        Next
        For count = 1 To 5
            PictureBox1.Width = PictureBox1.Width + 1
            PictureBox1.Height = PictureBox1.Height + 1
            PictureBox1.Update()
        Next
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Me.LabelOption.Text = "Countdown Timers" 'Set text label to show
        selection = 3
        Dim count As Int16
        For count = 1 To 5
            PictureBox3.Width = PictureBox3.Width - 1
            PictureBox3.Height = PictureBox3.Height - 1
            PictureBox3.Update()
        Next
        For count = 1 To 5
            PictureBox3.Width = PictureBox3.Width + 1
            PictureBox3.Height = PictureBox3.Height + 1
            PictureBox3.Update()
        Next
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Me.LabelOption.Text = "Unit converter" 'Set text label to show
        selection = 4
        Dim count As Int16
        For count = 1 To 5
            PictureBox4.Width = PictureBox4.Width - 1
            PictureBox4.Height = PictureBox4.Height - 1
            PictureBox4.Update()
        Next
        For count = 1 To 5
            PictureBox4.Width = PictureBox4.Width + 1
            PictureBox4.Height = PictureBox4.Height + 1
            PictureBox4.Update()
        Next
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        selection = 5
        Me.LabelOption.Text = "Stop Watch" 'Set text label to show
        Dim count As Int16
        For count = 1 To 5
            PictureBox5.Width = PictureBox5.Width - 1
            PictureBox5.Height = PictureBox5.Height - 1
            PictureBox5.Update()
        Next
        For count = 1 To 5
            PictureBox5.Width = PictureBox5.Width + 1
            PictureBox5.Height = PictureBox5.Height + 1
            PictureBox5.Update()
        Next
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        selection = 6
        Me.LabelOption.Text = "Calculator" 'Set text label to show
        Dim count As Int16
        For count = 1 To 5
            PictureBox6.Width = PictureBox6.Width - 1
            PictureBox6.Height = PictureBox6.Height - 1
            PictureBox6.Update()
        Next
        For count = 1 To 5
            PictureBox6.Width = PictureBox6.Width + 1
            PictureBox6.Height = PictureBox6.Height + 1
            PictureBox6.Update()
        Next
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        Me.LabelOption.Text = "Internet" 'Set text label to show
        selection = 7
        Dim count As Int16
        For count = 1 To 5
            PictureBox7.Width = PictureBox7.Width - 1
            PictureBox7.Height = PictureBox7.Height - 1
            PictureBox7.Update()
        Next
        For count = 1 To 5
            PictureBox7.Width = PictureBox7.Width + 1
            PictureBox7.Height = PictureBox7.Height + 1
            PictureBox7.Update()
        Next
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        Me.LabelOption.Text = "Calendar" 'Set text label to show
        selection = 8
        Dim count As Int16
        For count = 1 To 5
            PictureBox8.Width = PictureBox8.Width - 1
            PictureBox8.Height = PictureBox8.Height - 1
            PictureBox8.Update()
        Next
        For count = 1 To 5
            PictureBox8.Width = PictureBox8.Width + 1
            PictureBox8.Height = PictureBox8.Height + 1
            PictureBox8.Update()
        Next
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        Me.LabelOption.Text = "Notes" 'Set text label to show
        selection = 9
        Dim count As Int16
        For count = 1 To 5
            PictureBox9.Width = PictureBox9.Width - 1
            PictureBox9.Height = PictureBox9.Height - 1
            PictureBox9.Update()
        Next
        For count = 1 To 5
            PictureBox9.Width = PictureBox9.Width + 1
            PictureBox9.Height = PictureBox9.Height + 1
            PictureBox9.Update()
        Next
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        Me.LabelOption.Text = "File Explorer" 'Set text label to show
        selection = 10
        Dim count As Int16
        For count = 1 To 5
            PictureBox10.Width = PictureBox10.Width - 1
            PictureBox10.Height = PictureBox10.Height - 1
            PictureBox10.Update()
        Next
        For count = 1 To 5
            PictureBox10.Width = PictureBox10.Width + 1
            PictureBox10.Height = PictureBox10.Height + 1
            PictureBox10.Update()
        Next
    End Sub

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        Me.LabelOption.Text = "You Tube" 'Set text label to show
        selection = 11
        Dim count As Int16
        For count = 1 To 5
            PictureBox11.Width = PictureBox11.Width - 1
            PictureBox11.Height = PictureBox11.Height - 1
            PictureBox11.Update()
        Next
        For count = 1 To 5
            PictureBox11.Width = PictureBox11.Width + 1
            PictureBox11.Height = PictureBox11.Height + 1
            PictureBox11.Update()
        Next
    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        Me.LabelOption.Text = "Google Mobile" 'Set text label to show
        selection = 12
        Dim count As Int16
        For count = 1 To 5
            PictureBox12.Width = PictureBox12.Width - 1
            PictureBox12.Height = PictureBox12.Height - 1
            PictureBox12.Update()
        Next
        For count = 1 To 5
            PictureBox12.Width = PictureBox12.Width + 1
            PictureBox12.Height = PictureBox12.Height + 1
            PictureBox12.Update()
        Next
    End Sub

    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        Me.LabelOption.Text = "Weather" 'Set text label to show
        selection = 13
        Dim count As Int16
        For count = 1 To 5
            PictureBox13.Width = PictureBox13.Width - 1
            PictureBox13.Height = PictureBox13.Height - 1
            PictureBox13.Update()
        Next
        For count = 1 To 5
            PictureBox13.Width = PictureBox13.Width + 1
            PictureBox13.Height = PictureBox13.Height + 1
            PictureBox13.Update()
        Next
    End Sub

    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        Me.LabelOption.Text = "Ebay Mobile" 'Set text label to show
        selection = 14
        Dim count As Int16
        For count = 1 To 5
            PictureBox14.Width = PictureBox14.Width - 1
            PictureBox14.Height = PictureBox14.Height - 1
            PictureBox14.Update()
        Next
        For count = 1 To 5
            PictureBox14.Width = PictureBox14.Width + 1
            PictureBox14.Height = PictureBox14.Height + 1
            PictureBox14.Update()
        Next
    End Sub

    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        Me.LabelOption.Text = "Downloads" 'Set text label to show
        selection = 15
        Dim count As Int16
        For count = 1 To 5
            PictureBox15.Width = PictureBox15.Width - 1
            PictureBox15.Height = PictureBox15.Height - 1
            PictureBox15.Update()
        Next
        For count = 1 To 5
            PictureBox15.Width = PictureBox15.Width + 1
            PictureBox15.Height = PictureBox15.Height + 1
            PictureBox15.Update()
        Next
    End Sub

    ''' <summary>
    ''' Runs the same pulse as the icons before acting on selection, so the button is back at full
    ''' size before any panel or program opens.
    ''' </summary>
    Private Sub PictureBoxgo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxgo.Click
        Dim count As Int16
        For count = 1 To 5
            PictureBoxgo.Width = PictureBoxgo.Width - 1
            PictureBoxgo.Height = PictureBoxgo.Height - 1
            PictureBoxgo.Update()
        Next
        For count = 1 To 5
            PictureBoxgo.Width = PictureBoxgo.Width + 1
            PictureBoxgo.Height = PictureBoxgo.Height + 1
            PictureBoxgo.Update()
        Next

        ' Only this branch shows the screen-off and reboot controls, and the memory branch hides
        ' them, so the shared Panel1 carries them only for battery stats.
        If selection = 1 Then   '==================================================================Activate system power even/battery stats
            Panel1.Visible = True '==================================================================Selector set to 1,make panel visiable
            PictureBoxscreenoff.Visible = True
            PictureBoxreboot.Visible = True
            Labelscreenoff.Visible = True
            Labelreboot.Visible = True
            Panel1.BringToFront()
            Me.labelpaneltitle.Text = "Battery Stats" 'Set text label to show
            Me.labelbatt1.Text = "Calculating.." 'Set text label to show
            ' Repaints now so "Calculating.." is seen while calc_battlifeleft runs on this same
            ' thread.
            Me.Update() 'refresh
            Me.PictureBox1.Enabled = False

            batt_snaps = 10
            calc_battlifeleft() 'calculate the life time of the battery life

            ' batt_calccall gates all the figures. When it is True the labels are filled from the
            ' batt_ values, and when it is False the separate check below shows "Device not
            ' Supported" instead.
            If batt_calccall = True Then
                ' batt_onac picks one of three cases, 1, 255 or 0. Any other value leaves
                ' labelbatt1 at "Calculating..".
                If batt_onac = 1 Then
                    Me.labelbatt1.Text = "On AC"
                    ' On AC only status 8 or 1 writes labelbatt2. Any other status leaves it as
                    ' Button1 cleared it, or as an earlier open left it if Button1 was not pressed
                    ' in between.
                    If batt_status = 8 Then
                        Me.labelbatt2.Text = "Charging at " & batt_chargerate.ToString() & " milliamperes"
                    End If
                    If batt_status = 1 Then
                        Me.labelbatt2.Text = "Battery charged"
                    End If
                ElseIf batt_onac = 255 Then
                    Me.labelbatt1.Text = "AC status unknown"
                ElseIf batt_onac = 0 Then
                    Me.labelbatt1.Text = "Charge left : " & batt_percleft.ToString() & " %"

                    ' A value of 255 overrides the percentage text written just above, so the
                    ' label never shows "255 %".
                    If batt_percleft = 255 Then
                        Me.labelbatt1.Text = "Charge left : Unknown"
                    End If
                    Me.labelbatt2.Text = "Est time left : " & batt_hrsleft.ToString() & " h " & batt_minsleft.ToString() & " m"
                    ' &HFFFFFFFF, all 32 bits set (-1 in the Integer), marks an unknown lifetime. It
                    ' replaces the hours and minutes text written just above.
                    If batt_lifetime = &HFFFFFFFF Then
                        Me.labelbatt2.Text = "Est time left : Unknown"
                    End If
                    ' Fahrenheit is worked out as c times 1.8 plus 32, e.g. 25 c shows as 77 f.
                    Me.labelbatt3.Text = "Batt temp : " & batt_temp.ToString() & " c / " & (batt_temp * 1.8 + 32).ToString() & " f"
                    Me.labelbatt4.Text = "Discharging at : " & Math.Abs(batt_chargerate).ToString() & " milliamperes" ' Math.Abs = convert negative number to positive number
                End If
            End If

            ' Checked apart from the block above, so on False only labelbatt1 changes and
            ' labelbatt2 to 4 keep what they held.
            If batt_calccall = False Then
                Me.labelbatt1.Text = "Device not Supported"
            End If

        ElseIf selection = 2 Then '=================================================================ACTIVATE MEMORY STATS
            Panel1.Visible = True
            PictureBoxscreenoff.Visible = False
            PictureBoxreboot.Visible = False
            Labelscreenoff.Visible = False
            Labelreboot.Visible = False
            Panel1.BringToFront()
            ' Centres the panel across the form and pins its top at 50; e.g. a form 480 wide and a
            ' panel 400 wide give Left 40. The battery branch does not move the panel, so after
            ' memory stats have been shown it also opens at top 50 until alignicons runs again.
            Panel1.Location = New Point((Width - Panel1.Width) / 2, 50)
            Me.PictureBox2.Enabled = False
            Me.labelpaneltitle.Text = "Memory Stats" 'Set text label to show
            ' calc_mem is called before the labels are built, so they read mem_perc, mem_total and
            ' mem_avail as it leaves them.
            calc_mem() 'calculate the memory stats
            Me.labelbatt1.Text = "Current memory used : " & mem_perc.ToString() & " %"
            Me.labelbatt2.Text = "Memroy available : " & mem_total 'amount of ram
            Me.labelbatt3.Text = "Memory free : " & mem_avail

        ElseIf selection = 3 Then  '======================================================================ACTIVATE COUNTDOWN TIMERS

            ' Forms 3, 4, 5 and 11 to 15 are only shown and raised, so a form that is already open
            ' is brought to the front again.
            countdown.Show()
            countdown.BringToFront()

        ElseIf selection = 4 Then  '======================================================================ACTIVATE UNIT CONVERTER
            ' The unit list is set to its first entry on every open, so the converter comes up on
            ' index 0 whatever was picked before. ComboBoxunits must hold at least one item for
            ' index 0 to be set.
            unitconv.ComboBoxunits.Focus()
            unitconv.ComboBoxunits.SelectedIndex = 0
            unitconv.Show()
            unitconv.BringToFront()

        ElseIf selection = 5 Then '======================================================================ACTIVATE STOP WATCH
            stopwatch.Show()
            stopwatch.BringToFront()

        ElseIf selection = 6 Then '======================================================================ACTIVATE CALCULATOR
            ' Choices 6 to 10 start a program only when a File.Exists check passes, with Nothing
            ' as its arguments. Otherwise a message box says the device is not supported and
            ' nothing starts.
            If System.IO.File.Exists("windows\mobilecalculator.exe") = True Then
                System.Diagnostics.Process.Start("windows\mobilecalculator.exe", Nothing)
            ElseIf System.IO.File.Exists("\windows\calc.exe") = True Then
                System.Diagnostics.Process.Start("windows\calc.exe", Nothing) 'mobile landscape calculator from htc hd2 -- to support more platfroms
            Else
                MessageBox.Show("Not supported on this device.")
            End If

        ElseIf selection = 7 Then '======================================================================ACTIVATE INTERNET
            If System.IO.File.Exists("windows/iexplore.exe") = True Then
                System.Diagnostics.Process.Start("windows/iexplore.exe", Nothing)
            Else
                MessageBox.Show("Not supported on this device.")

            End If

        ElseIf selection = 8 Then '======================================================================ACTIVATE CALENDAR
            If System.IO.File.Exists("windows/calendar.exe") = True Then
                System.Diagnostics.Process.Start("windows/calendar.exe", Nothing)
            Else
                MessageBox.Show("Not supported on this device")
            End If

        ElseIf selection = 9 Then '======================================================================ACTIVATE NOTES
            If System.IO.File.Exists("windows/notes.exe") = True Then
                System.Diagnostics.Process.Start("windows/notes.exe", Nothing)
            Else
                MessageBox.Show("Not supported on this device.")
            End If

        ElseIf selection = 10 Then ' ======================================================================ACTIVATE FILE EXPLORER
            If System.IO.File.Exists("windows/fexplore.exe") = True Then
                System.Diagnostics.Process.Start("windows/fexplore.exe", Nothing)
            Else
                MessageBox.Show("Not supported on this device.")
            End If

        ElseIf selection = 11 Then '======================================================================ACTIVATE YOUTUBE
            youtube.Show()
            youtube.BringToFront()

        ElseIf selection = 12 Then '======================================================================ACTIVATE GOOGLE SEARCH
            google.Show()
            google.BringToFront()

        ElseIf selection = 13 Then '======================================================================ACTIVATE WEATHER
            weather.Show()
            weather.BringToFront()

        ElseIf selection = 14 Then '======================================================================ACTIVATE EBAY SEARCH
            ebay.Show()
            ebay.BringToFront()

        ElseIf selection = 15 Then '======================================================================ACTIVATE DOWNLOADS
            downloads.Show()
            downloads.BringToFront()

        End If ' Checking to see which app to activate

    End Sub

    Private Sub PictureBoxscreenoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxscreenoff.Click
        ' Mono's marshaller throws once the call has returned when a Declare's String is Nothing.
        Try
            ' Nothing is passed as the state name, so POWER_STATE_IDLE alone chooses the state,
            ' applied with POWER_FORCE.
            SetSystemPowerState(Nothing, POWER_STATE_IDLE, POWER_FORCE)
        Catch ex As NullReferenceException
        End Try
    End Sub

    Private Sub PictureBoxreboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxreboot.Click
        ' Mono's marshaller throws once the call has returned when a Declare's String is Nothing.
        Try
            ' Same call as the screen-off handler, with POWER_STATE_RESET as the state flag.
            SetSystemPowerState(Nothing, POWER_STATE_RESET, POWER_FORCE)
        Catch ex As NullReferenceException
        End Try
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        about.Show()
    End Sub
    ''' <summary>
    ''' Splits the form width into five equal columns and gives each row of icons the same five Left
    ''' values, 0, then width/5, up to 4 times width/5. Only Width and Left are set, so each icon
    ''' keeps its existing Top and Height.
    ''' </summary>
    Public Sub alignicons()
        ' Recorded first, so Timer1_Tick sees the width this layout used and does not lay out
        ' again until that width changes.
        currentwidth = Me.Width
        PictureBox1.Image = My.Resources.Resource1.powericon
        ' The lower-case width here is Me.Width, since Visual Basic names ignore case. Width / 5
        ' is floating division, and storing it into the Integer property rounds to the nearest
        ' whole number, ties to even. E.g. 482 / 5 = 96.4 gives 96, and column 3 gives (482 / 5) *
        ' 3 = 289.2, so 289.
        PictureBox1.Width = width / 5 'determin width of picturebox
        PictureBox1.Left = 0
        PictureBox2.Image = My.Resources.Resource1.memoryicon
        PictureBox2.Width = width / 5
        PictureBox2.Left = (width / 5) * 1
        PictureBox3.Image = My.Resources.Resource1.countdownicon
        PictureBox3.Width = width / 5
        PictureBox3.Left = (width / 5) * 2
        PictureBox4.Image = My.Resources.Resource1.uniticon
        PictureBox4.Width = width / 5
        PictureBox4.Left = (width / 5) * 3
        PictureBox5.Image = My.Resources.Resource1.stopwatchicon
        PictureBox5.Width = width / 5
        PictureBox5.Left = (width / 5) * 4
        PictureBox6.Image = My.Resources.Resource1.calcicon
        PictureBox6.Width = width / 5
        ' The second row starts again at column 0, and PictureBox6 to 10 reuse the first row's
        ' Left values.
        PictureBox6.Left = 0
        PictureBox7.Image = My.Resources.Resource1.interneticon
        PictureBox7.Width = width / 5
        PictureBox7.Left = (width / 5) * 1
        PictureBox8.Image = My.Resources.Resource1.calendaricon
        PictureBox8.Width = width / 5
        PictureBox8.Left = (width / 5) * 2
        PictureBox9.Image = My.Resources.Resource1.notesicon
        PictureBox9.Width = width / 5
        PictureBox9.Left = (width / 5) * 3
        PictureBox10.Image = My.Resources.Resource1.fileicon
        PictureBox10.Width = width / 5
        PictureBox10.Left = (width / 5) * 4
        PictureBox11.Image = My.Resources.Resource1.youtubeicon
        PictureBox11.Width = width / 5
        ' The third row, PictureBox11 to 15, reuses the same five Left values.
        PictureBox11.Left = 0
        PictureBox12.Image = My.Resources.Resource1.googleicon
        PictureBox12.Width = width / 5
        PictureBox12.Left = (width / 5) * 1
        PictureBox13.Image = My.Resources.Resource1.weathericon
        PictureBox13.Width = width / 5
        PictureBox13.Left = (width / 5) * 2
        PictureBox14.Image = My.Resources.Resource1.ebayicon
        PictureBox14.Width = width / 5
        PictureBox14.Left = (width / 5) * 3
        PictureBox15.Image = My.Resources.Resource1.downloadsicon
        PictureBox15.Width = width / 5
        PictureBox15.Left = (width / 5) * 4
        ' Centres LabelOption using its width at this moment. If later text changes that width,
        ' Left stays where it is until the next layout.
        LabelOption.Left = ((width - LabelOption.Width) / 2)


        PictureBoxgo.Image = My.Resources.Resource1.activate ' Button image
        PictureBoxgo.Left = (width - PictureBoxgo.Width) / 2
        Panel1.Left = (width - Panel1.Width) / 2
        ' Panel1 is centred both ways on the form; the memory branch later moves its top to 50.
        Panel1.Top = (Height - Panel1.Height) / 2

    End Sub

    ''' <summary>
    ''' Polls for a width change and calls alignicons only when Me.Width differs from currentwidth.
    ''' alignicons then updates currentwidth, so one change triggers one relayout.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.Width <> currentwidth Then 'If the width of the window differs from the currentwidth then
            alignicons()
        End If
    End Sub
End Class
