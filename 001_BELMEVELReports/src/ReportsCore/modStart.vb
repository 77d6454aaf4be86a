Option Explicit On 
Option Strict On

Imports BELMEVEL.View
Imports System.Windows.Forms

Namespace ReportsCore
Public Module modStart

	Private Const DD_MMM_YYYY As String = "dd MMM yyyy"
    Private Const DDMMMYYYY As String = "dd-MMM-yyyy"
    Private Const DDMMYYYY As String = "dd-MM-yyyy"

	Public Sub Main()
	End Sub

	Public Function FormatDateX(ByVal dt As DateTime, ByVal fmt As eDateFormat) As String
		' Day, month and four-digit year in the format asked for; the others are spaced with an
		' abbreviated month name. Month names follow the current culture.
		Select Case fmt
			Case eDateFormat.DDMMMYYYY : Return dt.ToString(DDMMMYYYY)
			Case eDateFormat.DDMMYYYY : Return dt.ToString(DDMMYYYY)
		End Select
		Return dt.ToString(DD_MMM_YYYY)
	End Function

    Public Function FormatQuantity(ByVal cQuantity As Double, Optional ByVal sUnitSymbol As String = "") As String
        ' Uses current-culture grouping and two decimals, e.g. 1234.5 gives "1,234.50" under
        ' en-US.
        Return String.Format("{0:n}", cQuantity)
    End Function

	Public Function gbKeyIsPressed(ByVal nVirtKeyCode As System.Windows.Forms.Keys) As Boolean

		Dim nTmp As Short

		' up until VB returned the HIBYTE of this API. Now it returns the entire value, which includes toggle information
		'   Make sure the "Key is pressed" flag is set (-32768 is &h8000 or 1000000000000000)

		nTmp = GetKeyState(nVirtKeyCode)

        Return (nTmp And -32768) <> 0
	End Function

    ''' <summary>
    ''' Reports the key state as seen by the calling thread's message queue, not the live hardware
    ''' state.
    ''' </summary>
    Friend Declare Function GetKeyState Lib "user32" (ByVal nKeyCode As System.Windows.Forms.Keys) As Short

End Module
End Namespace
