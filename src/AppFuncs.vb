' Gathers device status through Windows CE API calls and keeps the results in module-level
' variables, which other code reads after calling the calc routines. calc_battlifeleft, calc_mem
' and calc_temp each query the system and overwrite their own batt_, mem_ or temp_read fields.
' Countdown names and dates, and a trial counter with two identifiers, persist to small text files
' that are fully rewritten on each save.
Option Explicit On
Module AppFuncs
    Public kyg As String = ""
    Public klkd As Integer = 0
    Public instid As String = ""
    Public sl As String = ""
    Public heatsensor As Integer = 0
    ''' <summary>
    ''' A bound of 4 gives slots 0 to 4, but only slots 1 to 3 are loaded and saved.
    ''' </summary>
    Public countdowns(4) As Date
    Public eventnames(4) As String
    Public alarmflag1 As Integer = 0
    Public alarmflag2 As Integer = 0
    Public alarmflag3 As Integer = 0
    Public trials As Integer
    Public batt_percleft As Integer = 0
    Public batt_hrsleft As Integer = 0
    Public batt_minsleft As Integer = 0

    Public batt_calccall As Boolean = False
    Public batt_onac As Integer = 0
    ''' <summary>
    ''' Number of extra samples calc_battlifeleft takes after the first when averaging remaining
    ''' battery time; zero means a single reading.
    ''' </summary>
    Public batt_snaps As Integer = 0
    Public batt_chargerate As Integer
    Public batt_status As Integer = 0
    Public batt_lifetime As Integer
    Public batt_temp As Integer
    Public mem_perc As Integer
    Public mem_total As String
    Public mem_avail As String
    Public temp_read As Integer


    Sub make_key()

        ' Appends six digits to kyg, each 1 to 9 because Int(Rnd()*9) ranges 0 to 8; kyg is not
        ' cleared first, so a second call yields twelve digits.
        For a = 1 To 6
            Randomize()
            Dim read1 As Integer = Int(Rnd() * 9) + 1
            If read1 = 1 Then kyg = kyg & "1"
            If read1 = 2 Then kyg = kyg & "2"
            If read1 = 3 Then kyg = kyg & "3"
            If read1 = 4 Then kyg = kyg & "4"
            If read1 = 5 Then kyg = kyg & "5"
            If read1 = 6 Then kyg = kyg & "6"
            If read1 = 7 Then kyg = kyg & "7"
            If read1 = 8 Then kyg = kyg & "8"
            If read1 = 9 Then kyg = kyg & "9"
        Next
    End Sub
    Public Sub write_trials()
        Dim sw4 As New System.IO.StreamWriter("\windows\syscorepd.dat", False)
        ' trials is incremented before writing, so the file holds the new count; the file is
        ' replaced, one value per line.
        trials += 1
        sw4.WriteLine(instid)
        sw4.WriteLine(sl)
        sw4.WriteLine(trials)
        sw4.Close()

    End Sub

    Sub calc_battlifeleft()
        batt_percleft = 0
        batt_hrsleft = 0
        batt_minsleft = 0
        batt_onac = 0
        Dim batt_avglife As Integer = 0
        Dim snap As Integer = 0
        Dim batt_precise As Decimal = 0
        Dim batt_hrsinmins As Integer = 0
        Dim pwstat_keep As Integer = 0
        Dim power_status As New power_st2
        Dim return1 As Integer
        pwstat_keep = 0
        return1 = GetSystemPowerStatusEx2(power_status, Runtime.InteropServices.Marshal.SizeOf(power_status), True)

        ' Zero means the API call failed, so the outputs keep the zeros set above; batt_calccall
        ' tells callers whether to trust them.
        If return1 = 0 Then
            batt_calccall = False
        ElseIf return1 > 0 Then
            'segment to check if on ac
            If power_status.ACLineStatus = 1 Then
                batt_onac = 1
                batt_calccall = True
                batt_chargerate = power_status.BatteryCurrent
                batt_status = power_status.BatteryFlag
                ' On AC power only batt_onac, the charge rate and the flag are set; the percent
                ' and time fields stay zero.
                Return
            Else
                pwstat_keep += power_status.BatteryLifeTime
                ' The first sample and batt_snaps more, so the average divides by batt_snaps + 1.
                For snap = 1 To batt_snaps
                    GetSystemPowerStatusEx2(power_status, Runtime.InteropServices.Marshal.SizeOf(power_status), True)
                    pwstat_keep += power_status.BatteryLifeTime
                Next
                ' Worked example: batt_snaps 0 and a lifetime of 5400 seconds gives 5401; 5401/60
                ' stored as Integer rounds to 90 minutes; Int(1.5) gives 1 hour; 90 minus 60
                ' leaves 30 minutes.
                pwstat_keep = (pwstat_keep / (batt_snaps + 1)) + 1
                pwstat_keep = pwstat_keep / 60
                batt_precise = (pwstat_keep / 60)
                batt_precise = Int(batt_precise)
                batt_hrsinmins = batt_precise * 60
                batt_avglife = pwstat_keep - batt_hrsinmins

                ' Percent, temperature and charge rate come from the last sample, not from an
                ' average.
                batt_percleft = power_status.BatteryLifePercent

                batt_hrsleft = batt_precise
                batt_minsleft = batt_avglife
                batt_temp = power_status.BatteryTemperature
                batt_chargerate = power_status.BatteryCurrent
                batt_lifetime = power_status.BatteryLifeTime
                batt_calccall = True
            End If
        End If

    End Sub

    Sub calc_mem()
        Dim mem_total_mb As Decimal
        Dim mem_avail_mb As Decimal
        Dim mem_status As New mem_st
        ' dwLength must hold the structure size before the call.
        mem_status.dwLength = Runtime.InteropServices.Marshal.SizeOf(mem_status)
        GlobalMemoryStatus(mem_status)
        ' Divides by 1,000,000, so these are decimal megabytes; "####.0" keeps one decimal, so
        ' 64000000 bytes shows "64.0 MB".
        mem_total_mb = mem_status.dwTotalPhys / 1000000.0
        mem_avail_mb = mem_status.dwAvailPhys / 1000000.0

        mem_perc = mem_status.dwMemoryLoad
        mem_total = Format(mem_total_mb, "####.0") + " MB"
        mem_avail = Format(mem_avail_mb, "####.0") + " MB"
    End Sub

    Sub calc_temp()
        Dim power_status As New power_st2
        Dim return1 As Integer
        return1 = GetSystemPowerStatusEx2(power_status, Runtime.InteropServices.Marshal.SizeOf(power_status), True)
        temp_read = power_status.BatteryTemperature
        ' temp_read doubles as a status: 0 after a failed call and 1 on AC power. The checks run
        ' in that order, so AC overrides the reading.
        If return1 = 0 Then temp_read = 0

        If power_status.ACLineStatus = 1 Then temp_read = 1


    End Sub

    Sub loadcountdowns()

        ' Reads three name/date pairs in the order savecountdowns writes them; CDate throws if a
        ' line is missing or is not a date.
        If System.IO.File.Exists("\windows\sysewsu.dat") = True Then

            Dim sr6 As New System.IO.StreamReader("\windows\sysewsu.dat")

            eventnames(1) = sr6.ReadLine
            countdowns(1) = CDate(sr6.ReadLine)
            eventnames(2) = sr6.ReadLine
            countdowns(2) = CDate(sr6.ReadLine)
            eventnames(3) = sr6.ReadLine
            countdowns(3) = CDate(sr6.ReadLine)
            sr6.Close()
        End If


    End Sub
    Sub savecountdowns()
        ' Overwrites the file, and the order must match loadcountdowns; dates are written with
        ' default formatting and read back with CDate, both using the current culture.
        Dim sw6 As New System.IO.StreamWriter("\windows\sysewsu.dat", False)

        sw6.WriteLine(eventnames(1))
        sw6.WriteLine(countdowns(1))
        sw6.WriteLine(eventnames(2))
        sw6.WriteLine(countdowns(2))
        sw6.WriteLine(eventnames(3))
        sw6.WriteLine(countdowns(3))
        sw6.Close()

    End Sub
End Module
