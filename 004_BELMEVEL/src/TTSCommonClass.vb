' Times code sections with the Windows high-resolution performance counter; CQuery is an empty
' class. StartTimer reads the counter frequency and a start count, StopTimer reads an end count,
' and TimeElapsed turns the two counts into seconds. The calls must therefore come in that order
' before the result is read.
Imports ADODB
Imports System
Imports System.Windows.Forms

Public Class CQuery

    Public Sub New()
    End Sub

End Class
#Region "Timer Class"
Public Class CTimer

    'Timer Class Variables
    Private m_PerfFrequency As LARGE_INTEGER
    Private m_CounterStart As LARGE_INTEGER
    Private m_CounterEnd As LARGE_INTEGER
    Private m_crFrequency As Decimal
    Private m_bEnable As Boolean

#Region "Win API Functions"
    'Win API Functions for Counter
    Private Declare Function QueryPerformanceCounter Lib "kernel32" (ByRef lpPerformanceCount As LARGE_INTEGER) As Int32
    Private Declare Function QueryPerformanceFrequency Lib "kernel32" (ByRef lpFrequency As LARGE_INTEGER) As Int32
#End Region

    'Type LARGE_INTECER is Union of Two long variable. This is same as mentioned in Windows API.
    'VB does not support Union, So this construct used
    Private Structure LARGE_INTEGER
        ''' <summary>
        ''' The two 32-bit halves of the counter's 64-bit value, low part first, filled in place by
        ''' the kernel32 calls.
        ''' </summary>
        Dim lowpart As Int32
        Dim highpart As Int32
    End Structure

#Region "Timer Class Functions"

    '-------------------------------------------
    ' Description: Convert LARGE_INTEGER to Decimal
    '-------------------------------------------
    Private Function Large2Currency(ByRef largeInt As LARGE_INTEGER) As Decimal

        Dim iLow As Int32
        Dim iHigh As Int32
        Dim curReturn As Decimal

        ' cMult is 2^32, so each half is read as unsigned: a lowpart of -1 becomes -1 + 4294967296
        ' = 4294967295, and the high half is scaled by 2^32 before adding.
        Const cMult As Decimal = 4294967296D

        iLow = largeInt.lowpart
        iHigh = largeInt.highpart

        If iLow < 0 Then
            curReturn = iLow + cMult
        Else
            curReturn = iLow
        End If

        If iHigh < 0 Then
            curReturn = curReturn + (cMult * (iHigh + cMult))
        Else
            curReturn = curReturn + (cMult * iHigh)
        End If

        Return curReturn

    End Function

    '-------------------------------------------
    ' Description: Start the Timer to work
    '-------------------------------------------
    Public Sub StartTimer()
        ' Query performance frequency
        Call QueryPerformanceFrequency(m_PerfFrequency)
        m_crFrequency = Me.Large2Currency(m_PerfFrequency)

        ' Start the timer
        Call QueryPerformanceCounter(m_CounterStart)
        m_bEnable = True

    End Sub

    '-------------------------------------------
    ' Description: Stops the Timer working
    '-------------------------------------------
    Public Sub StopTimer()

        Call QueryPerformanceCounter(m_CounterEnd)
        ' Clearing the flag marks the measurement finished, so TimeElapsed computes a value.
        m_bEnable = 0

    End Sub

    '-------------------------------------------
    ' Description: Total Elasped time
    '-------------------------------------------
    Public ReadOnly Property TimeElapsed() As Double
        Get
            Dim crStart As Decimal
            Dim crEnd As Decimal
            Dim crDifference As Decimal

            If Not m_bEnable Then
                crStart = Large2Currency(m_CounterStart)
                crEnd = Large2Currency(m_CounterEnd)
                ' Counts divided by ticks per second give seconds: a start of 1000, an end of
                ' 31000 and a frequency of 10000000 give 0.003.
                crDifference = (crEnd - crStart) / m_crFrequency

                TimeElapsed = crDifference
            Else
                ' -1 signals that the timer is still running.
                TimeElapsed = (-1)
            End If
        End Get

    End Property

    Public Sub ShowTimeElapsed()

        ' Str puts a leading space before a non-negative value.
        MessageBox.Show("Time Elapsed: " & vbCrLf _
                & Str(Me.TimeElapsed), "Performance Timer", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

End Class
#End Region
