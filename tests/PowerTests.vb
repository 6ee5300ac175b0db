''' <summary>
''' The battery and memory panels, Screen off and Reboot, and the device's own programs, against
''' the stand-in device.
''' </summary>
Public Class PowerTests
    Function Panel() As String()
        Return Ui(Function() New String() {Home.labelbatt1.Text, Home.labelbatt2.Text, Home.labelbatt3.Text, Home.labelbatt4.Text})
    End Function

    ''' <summary>
    ''' OK empties the panel, hides it and leaves the battery icon enabled, and each test relies on
    ''' this before the next go.
    ''' </summary>
    Sub OK()
        Ui(Sub() Home.Button1.PerformClick())
    End Sub

    <Fact>
    Sub Battery_on_DC_shows_charge_time_left_temperature_and_drain_and_OK_clears_the_panel()
        Device("ACLineStatus=0", "BatteryLifePercent=57", "BatteryLifeTime=9000", "BatteryTemperature=25", "BatteryCurrent=-150")
        Go(Home.PictureBox1)
        ' 9000 seconds is 2.5 hours, shown as 2 h 30 m; 25 c is 25 × 9 / 5 + 32 = 77 f; the
        ' negative current is shown without its sign.
        Assert.Equal({"Charge left : 57 %", "Est time left : 2 h 30 m", "Batt temp : 25 c / 77 f", "Discharging at : 150 milliamperes"}, Panel())
        OK()
        Assert.Equal({"", "", "", ""}, Panel())
        Assert.False(Ui(Function() Home.Panel1.Visible))
        Assert.True(Ui(Function() Home.PictureBox1.Enabled))
    End Sub

    <Fact>
    Sub Battery_on_AC_shows_the_charging_current_or_charged()
        ' On AC the second line follows the battery flag: flag 8 gives the charging current, and
        ' flag 1 reads Battery charged.
        Device("ACLineStatus=1", "BatteryFlag=8", "BatteryCurrent=420")
        Go(Home.PictureBox1)
        Assert.Equal({"On AC", "Charging at 420 milliamperes"}, Panel().Take(2))
        OK()
        Device("ACLineStatus=1", "BatteryFlag=1")
        Go(Home.PictureBox1)
        Assert.Equal({"On AC", "Battery charged"}, Panel().Take(2))
        OK()
    End Sub

    <Fact>
    Sub Unknown_charge_and_unknown_lifetime_show_Unknown()
        ' These out-of-range values for charge and lifetime make both lines read Unknown.
        Device("ACLineStatus=0", "BatteryLifePercent=255", "BatteryLifeTime=4294967295")
        Go(Home.PictureBox1)
        Assert.Equal({"Charge left : Unknown", "Est time left : Unknown"}, Panel().Take(2))
        OK()
    End Sub

    <Fact>
    Sub A_device_that_does_not_answer_is_not_supported()
        ' With no state file named, the device gives no answer; the next test's Device call sets
        ' the variable again.
        Environment.SetEnvironmentVariable("COREDLL_STATE", Nothing)
        Go(Home.PictureBox1)
        Assert.Equal("Device not Supported", Panel()(0))
        OK()
    End Sub

    <Fact>
    Sub Screen_off_and_Reboot_ask_the_device_to_idle_and_to_reset()
        Device("ACLineStatus=1", "BatteryFlag=1")
        Go(Home.PictureBox1)
        Dim said = StandardError(Sub() Tap(Home.PictureBoxscreenoff, Home.PictureBoxreboot))
        Assert.Contains("SetSystemPowerState: flags 0x100000 (idle), options 0x1000 (force)", said)
        Assert.Contains("SetSystemPowerState: flags 0x800000 (reset), options 0x1000 (force)", said)
        OK()
    End Sub

    <Fact>
    Sub Memory_stats_show_the_load_and_the_total_and_free_megabytes()
        ' Megabytes are bytes divided by 1,000,000: 64000000 shows as 64.0 MB, not the 61.0 that a
        ' division by 1,048,576 would give.
        Device("dwMemoryLoad=61", "dwTotalPhys=64000000", "dwAvailPhys=25000000")
        Go(Home.PictureBox2)
        Assert.Equal({"Current memory used : 61 %", "Memroy available : 64.0 MB", "Memory free : 25.0 MB"}, Panel().Take(3))
        OK()
    End Sub

    <Fact>
    Sub A_device_program_in_windows_is_started_and_without_it_go_says_not_supported()
        ' The program file comes from four folders above the test assembly. The test waits two
        ' seconds for its start report, then deletes it so that go finds nothing.
        Dim stubs = Path.Combine(Path.GetDirectoryName(GetType(PowerTests).Assembly.Location), "../../../../stubs")
        File.Copy(Path.Combine(stubs, "deviceprogram"), "/windows/notes.exe", True)
        Assert.Contains("notes.exe: started", StandardError(Sub() Go(Home.PictureBox9), 2))
        File.Delete("/windows/notes.exe")
        Assert.Equal({"Not supported on this device."}, Messages(Sub() Go(Home.PictureBox9)))
    End Sub
End Class
