' Hands out Scenario entities for tblScenario rows through the base master view. Each new Scenario
' is registered with the view, so a row met again yields the entity already held rather than a
' second object.
Namespace Global.BELMEVEL
    ''' <summary>The scenarios of the company (tblScenario, keyed on PkScenarioID).</summary>
    <Serializable()> _
    Public Class ScenarioView
        Inherits Masters.BaseMasterView
        Implements IScenarioView

        Public Sub New()
            MyBase.New("tblScenario", "PkScenarioID")
        End Sub

        Public Function CreateScenario() As IScenario Implements IScenarioView.CreateScenario
            Return CType(MyBase.BaseCreate(), IScenario)
        End Function

        Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
            Return CType(MyBase.BaseGetByPrimaryKey(id), IScenario)
        End Function

        Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
            ' Exists and Add together keep one entity per row. Without Add, every later lookup
            ' would build a fresh Scenario.
            If Me.Exists(row) Then Return MyBase.BaseGetEntityFromDataRow(row)
            Dim s As New Scenario(Me, row)
            Me.Add(s)
            Return s
        End Function
    End Class
End Namespace
