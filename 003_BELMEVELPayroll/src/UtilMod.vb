''' <summary>Messages of the designation and employee loan screens.</summary>
Public Module UtilMod

    ''' <summary>Shows what failed and the error that made it fail.</summary>
    Public Sub ShowErrorMessage(ByVal message As String, ByVal ex As Exception)
        MessageBox.Show(message & Environment.NewLine & ex.Message, "Payroll", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Module
