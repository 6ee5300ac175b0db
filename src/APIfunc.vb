Option Explicit On
''' <summary>
''' Native calls into Coredll. Each structure below mirrors a native layout field by field, so field
''' order and widths must not change, or every later field is read at the wrong offset.
''' </summary>
Module APIfunc


    Declare Function SetSystemPowerState Lib "Coredll" (ByVal psState As String, ByVal StateFlags As Integer, ByVal Options As Integer) As Integer
    ''' <summary>
    ''' With fupdate True the driver is asked for fresh values rather than cached ones.
    ''' </summary>
    Declare Function GetSystemPowerStatusEx Lib "Coredll" (ByRef pstatus As power_st, ByVal fupdate As Boolean) As Boolean
    ''' <summary>
    ''' dwLen must be the marshalled size of power_st2, which callers get from Marshal.SizeOf.
    ''' </summary>
    Declare Function GetSystemPowerStatusEx2 Lib "Coredll" (ByRef pstatus As power_st2, ByVal dwLen As Integer, ByVal fupdate As Boolean) As Integer
    ''' <summary>
    ''' The caller must set dwLength in the buffer before calling, as calc_mem does.
    ''' </summary>
    Declare Sub GlobalMemoryStatus Lib "Coredll" (ByRef lpBuffer As mem_st)
    Public Enum PlaySoundFlags As Integer
        SND_ALIAS = &H10000 ' name is a WIN.INI  alias
        SND_FILENAME = &H20000 ' name is a file name
        SND_RESOURCE = &H40004 ' name is a resource name or atom
        SND_SYNC = &H0 ' play synchronously (default)
        SND_ASYNC = &H1 ' play asynchronously
        SND_NODEFAULT = &H2 ' silence (!default) if sound not found
        SND_MEMORY = &H4 ' pszSound points to a memory file
        SND_LOOP = &H8 ' loop the sound until next sndPlaySound
        SND_NOSTOP = &H10 ' don't stop any currently playing sound
        SND_NOWAIT = &H2000 ' don't wait if the driver is busy
        SND_VALIDFLAGS = &H17201F ' set of valid flag bits.  Anything outside
        ' this mask passed to PlaySound is illegal
        SND_RESERVED = &HFF000000
        SND_TYPE_MASK = &H170007 'see mmsystem...these are a bit field
    End Enum
    ''' <summary>
    ''' Flags are PlaySoundFlags values combined with Or.
    ''' </summary>
    Declare Function PlaySound Lib "Coredll.dll" (ByVal szSound As String, ByVal hMod As IntPtr, ByVal flags As Integer) As Boolean
    Structure mem_st
        Dim dwLength As Int32 ' size, in bytes, of the structure 
        Dim dwMemoryLoad As Int32 ' percent of memory in use 
        Dim dwTotalPhys As Int32 ' bytes of physical memory 
        Dim dwAvailPhys As Int32 ' free physical memory bytes 
        Dim dwTotalPageFile As Int32 ' bytes of paging file 
        Dim dwAvailPageFile As Int32 ' free bytes of paging file 
        Dim dwTotalVirtual As Int32 ' user bytes of address space 
        Dim dwAvailVirtual As Int32 ' free user bytes 
    End Structure


    ''' <summary>
    ''' These are StateFlags values for SetSystemPowerState.
    ''' </summary>
    Public Const POWER_STATE_ON As Integer = &H10000
    Public Const POWER_STATE_OFF As Integer = &H20000
    Public Const POWER_STATE_RESET As Integer = &H800000
    Public Const POWER_STATE_IDLE As Integer = &H100000
    Public Const POWER_STATE_SUSPEND As Integer = &H200000
    Public Const POWER_FORCE As Integer = &H1000

    ''' <summary>
    ''' Elapsed seconds are the counter difference divided by the frequency, e.g. 3,000,000 counts
    ''' at 1,000,000 per second is 3 s.
    ''' </summary>
    Declare Function QueryPerformanceCounter Lib "CoreDll.dll" (ByRef lpPerformanceCount As Long) As Integer
    Declare Function QueryPerformanceFrequency Lib "CoreDll.dll" (ByRef lpFrequency As Long) As Integer
    Structure power_st
        Dim ACLineStatus As Byte
        Dim BatteryFlag As Byte
        Dim BatteryLifePercent As Byte
        Dim Reserved1 As Byte
        Dim BatteryLifeTime As Int32
        Dim BatteryFullLifeTime As Int32
        'OS 5&6 ONLY
        Dim Reserved2 As Byte
        Dim BackupBatteryFlag As Byte
        Dim BackupBatteryLifePercent As Byte
        Dim Reserved3 As Byte
        Dim BackupBatteryLifeTime As Int32
        Dim BackupBatteryFullLifeTime As Int32
    End Structure
    Structure power_st2
        Dim ACLineStatus As Byte
        Dim BatteryFlag As Byte
        Dim BatteryLifePercent As Byte
        Dim Reserved1 As Byte
        Dim BatteryLifeTime As Int32
        Dim BatteryFullLifeTime As Int32
        'OS 5&6 ONLY
        Dim Reserved2 As Byte
        Dim BackupBatteryFlag As Byte
        Dim BackupBatteryLifePercent As Byte
        Dim Reserved3 As Byte
        Dim BackupBatteryLifeTime As Int32
        Dim BackupBatteryFullLifeTime As Int32
        Dim BatteryVoltage As Int32
        Dim BatteryCurrent As Int32
        Dim BatteryAverageCurrent As Int32
        Dim BatteryAverageInterval As Int32
        Dim BatterymAHourConsumed As Int32
        Dim BatteryTemperature As Int32
        Dim BackupBatteryVoltage As Int32
        Dim BatteryChemistry As Byte

    End Structure


End Module
