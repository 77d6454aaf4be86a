Namespace Global.UtilityLibrary

    ''' <summary>The date literals and SELECT helpers the employee reads reach through one name.</summary>
    Public Module UtilityMember

        Public ReadOnly DateSet As New BELMEVEL.Payroll.DateSet
        Public ReadOnly NumberSet As New BELMEVEL.Payroll.DBConn.NumberSet

    End Module

End Namespace
