Imports System.Runtime.CompilerServices

''' <summary>
''' The code a voucher type is stored under in Voch_Type. Guess: BP for bank payment, BR for bank
''' receipt.
''' </summary>
Public Module VochTypeExtensions
    <Extension()> Public Function VochTypeChar(ByVal type As enmVochType) As String
        Select Case type
            Case enmVochType.BANKPAY : Return "BP"
            Case Else : Return "BR"
        End Select
    End Function
End Module
