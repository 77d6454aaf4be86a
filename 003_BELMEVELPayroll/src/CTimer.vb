#Region "Imports"
Imports System.Math
#End Region

#Region "CTimer"
''' <summary>
''' Elapsed-time timer on the Windows performance counter. Call StartTimer, then StopTimer, then
''' read TimeElapsed or ShowTimeElapsed.
''' </summary>
Friend Class CTimer
    '-----------------------------------------------------------------------------------
    ' Win32 API calls
    Private Declare Function QueryPerformanceCounter Lib "kernel32" (ByRef lpPerformanceCount As LARGE_INTEGER) As Integer
    Private Declare Function QueryPerformanceFrequency Lib "kernel32" (ByRef lpFrequency As LARGE_INTEGER) As Integer
    '-----------------------------------------------------------------------------------
    ' Type declarations for Win32 API calls
    ' The LARGE_INTEGER Win32 API type is simulated with 2 integers
    Private Structure LARGE_INTEGER
        ''' <summary>
        ''' Low part first, matching the little-endian layout of the 64-bit value the API writes.
        ''' </summary>
        Dim lowpart As Integer
        Dim highpart As Integer
    End Structure
    '-----------------------------------------------------------------------------------
    ' 64-bit integers that the hi-res timer uses
    Private m_PerfFrequency As LARGE_INTEGER
    Private m_CounterStart As LARGE_INTEGER
    Private m_CounterEnd As LARGE_INTEGER
    '-----------------------------------------------------------------------------------
    ' Frequency of the system board's high-resolution timer
    Private m_crFrequency As Decimal
    ' Flag for enabling/disabling timer
    Private m_bEnable As Boolean
    '===================================================================================

    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub

    '-----------------------------------------------------------------------------------
    ' Convert LARGE_INTEGER (defined as 2 integers to simulate 64-bit integer)
    ' to a decimal variable for easy numerical calculations/manipulations
    Private Function Large2Currency(ByRef largeInt As LARGE_INTEGER) As Decimal
        Dim cr As Decimal
        cr = largeInt.highpart
        ' Integers are signed, so a negative high part is made unsigned by adding 2^32, e.g. -1
        ' becomes 4294967295.
        If cr < 0 Then cr = cr + 2 ^ 32
        ' Combined as high * 2^32 + low, the low part taken unsigned too, e.g. high 1 and low 5
        ' give 4294967301.
        cr = cr * 2 ^ 32 + (CLng(largeInt.lowpart) And &HFFFFFFFFL)
        Large2Currency = cr
    End Function

    '-----------------------------------------------------------------------------------
    ' Get the system board high-resolution timer's frequency (in Hertz)
    Private Sub Class_Initialize_Renamed()
        '--- Check if high-resolution performance counter is supported
        If QueryPerformanceFrequency(m_PerfFrequency) = 0 Then
            ' If this exits, m_crFrequency stays 0 and the elapsed-time readers throw
            ' DivideByZeroException.
            MessageBox.Show("Performance counter not supported.")
            Exit Sub
        End If
        m_bEnable = True
        'Convert the perf counter's frequency to a decimal data type
        m_crFrequency = Large2Currency(m_PerfFrequency)
    End Sub

    '-----------------------------------------------------------------------------------
    ' Record the system's performance counter at beginning of timing test
    Public Sub StartTimer()
        'Get the initial value of the performance counter
        Call QueryPerformanceCounter(m_CounterStart)
    End Sub

    '-----------------------------------------------------------------------------------
    ' Record the system's performance counter at end of timing test
    Public Sub StopTimer()
        'Get the final value of the performance counter
        Call QueryPerformanceCounter(m_CounterEnd)
    End Sub

    '-----------------------------------------------------------------------------------
    ' Calculate total time (in seconds) elapsed between start and stop
    ' of timing test
    Public Function ShowTimeElapsed() As String
        ' Seconds = tick difference / frequency, e.g. 5,000,000 ticks at 10,000,000 Hz gives 0.5.
        ' Before StopTimer the end count is 0, so the result is negative.
        Dim crStart As Decimal
        Dim crStop As Decimal
        Dim cDifference As Decimal

        crStart = Large2Currency(m_CounterStart)
        crStop = Large2Currency(m_CounterEnd)

        'Calculate the difference in start and end clock ticks
        cDifference = crStop - crStart

        'Calculate the # of seconds in the performance counter
        cDifference = cDifference / m_crFrequency

        'Display the time elapsed (in seconds) between start and stop
        ShowTimeElapsed = CStr(cDifference)

    End Function

    ''' <summary>
    ''' Same value rounded to six decimals, i.e. microseconds, e.g. 0.12345678 gives 0.123457.
    ''' </summary>
    Public ReadOnly Property TimeElapsed() As Double
        '-----------------------------------------------------------------------------------
        ' TimeElapsed property -- Same as ShowTimeElapsed function except returns
        ' the elapsed time as a number instead of a string
        Get
            Dim crStart As Decimal
            Dim crStop As Decimal
            Dim cDifference As Decimal

            crStart = Large2Currency(m_CounterStart)
            crStop = Large2Currency(m_CounterEnd)

            'Calculate the difference in start & end clock ticks
            cDifference = crStop - crStart

            'Calculate the # of seconds in the performance counter
            cDifference = cDifference / m_crFrequency

            'Calculate the time elapsed (in seconds)
            Return Round(CDbl(cDifference), 6)
        End Get
    End Property

End Class
'==========================================================================================
#End Region
