' Passes the message, caption, buttons and icon straight to MessageBox.Show.
Namespace Global.BELMEVEL.UI
    ''' <summary>Confirmation boxes of the voucher screens.</summary>
    Public Class DialogBoxExtended
        Public Function ShowConfirmationExtended(ByVal message As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            ' Gives back whichever button the user clicked, such as Yes or No.
            Return MessageBox.Show(message, caption, buttons, icon)
        End Function
    End Class
End Namespace
