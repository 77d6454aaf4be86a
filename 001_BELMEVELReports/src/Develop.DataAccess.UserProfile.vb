Namespace Develop.DataAccess
    ''' <summary>
    ''' The number of decimal places the user's profile shows quantities, amounts (values) and rates
    ''' with. Guess from frmItemMovementAnalysis, the only caller: two places each until set.
    ''' </summary>
    Public NotInheritable Class UserProfile
        Private Sub New()
        End Sub

        Public Shared mQtyDecimalPlaces As Integer = 2
        Public Shared mValDecimalPlaces As Integer = 2
        Public Shared mRateDecimalPlaces As Integer = 2
    End Class
End Namespace
