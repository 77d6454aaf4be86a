Public Class CTimer
    ' //// PInvoke Declarations
    '
    Private Declare Function QueryPerformanceCounter Lib "kernel32" (ByRef lpPerformanceCount As LARGE_INTEGER) As Int32
    Private Declare Function QueryPerformanceFrequency Lib "kernel32" (ByRef lpFrequency As LARGE_INTEGER) As Int32

    '\\\\ Private Members
    Private m_PerfFrequency As LARGE_INTEGER ' counter frequency in Large Int
    Private m_CounterStart As LARGE_INTEGER  ' counter value at start 
    Private m_CounterEnd As LARGE_INTEGER    ' counter value at end 
    Private m_crFrequency As Decimal         ' counter frequency
    Private m_bEnable As Boolean             ' enables or disables performance counter

    Private Function Large2Currency(ByRef largeInt As LARGE_INTEGER) As Decimal
        Return 0
    End Function
    Public Sub New()
        MyBase.New()


    End Sub

    Public Sub StartTimer()

    End Sub

    Public Sub StopTimer()

    End Sub

    Public ReadOnly Property TimeElapsed() As Double
        Get
            Return 0

        End Get
    End Property

    Public Sub ShowTimeElapsed()


End Sub

    ''' <summary>
    ''' Field order must stay low part first, then high part, so the eight bytes match the layout
    ''' the kernel32 counter calls write into.
    ''' </summary>
    Private Structure LARGE_INTEGER
        ''' <summary>
        ''' Signed Integer, so a low part with its top bit set reads negative.
        ''' </summary>
        Public lowpart As Integer ' // low 4 bytes
        Public highpart As Integer 'high 4 bytes
    End Structure
End Class
