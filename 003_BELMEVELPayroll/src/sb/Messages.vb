Namespace Global.BELMEVEL.sb

    ''' <summary>
    ''' The messages the payroll gallery shows the user.
    ''' </summary>
    Public Module Messages

        ''' <summary>Shows message as an error.</summary>
        Public Sub DisplayError(ByVal message As String)
            MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

    End Module

End Namespace
