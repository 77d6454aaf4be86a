Namespace Global.BELMEVEL
    ''' <summary>Creates master entities for the screens by key.</summary>
    Public Module Factory
        ''' <summary>The stored scenario with this key, or a new unsaved one for -1.</summary>
        Public Function CreateScenario(ByVal id As Integer) As IScenario
            Dim view As New ScenarioView()
            If id = -1 Then Return view.CreateScenario()
            Return CType(view.GetByPrimaryKey(id), IScenario)
        End Function

        ''' <summary>A new logical ID of a record of type t, made from the logical ID it copies.</summary>
        Public Function GetLogicalIDFromID(ByVal t As Type, ByVal logicalID As String) As String
            Return t.Name & "/" & logicalID & "/" & Guid.NewGuid().ToString("N")
        End Function
    End Module
End Namespace
