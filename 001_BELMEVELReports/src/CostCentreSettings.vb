''' <summary>
''' Names the cost centre lists of the reports use, and the database they read.
''' </summary>
Public Module CostCentreSettings
    ''' <summary>The column of a cost centre's name, and of the item it breaks up.</summary>
    Public Const gsCostCentreColumn1 As String = "Cost_Centre"
    Public Const gsCostCentreColumn2 As String = "Cost_Item"

    ''' <summary>The company database the reports read.</summary>
    Public ReadOnly Property gstrDatabaseName As String
        Get
            Return GetDatabase()
        End Get
    End Property
End Module
