' Provides the child view that BudgetCostCentre entries use. It is built around an owning
' BudgetPeriod, and construction passes to BaseChildView, optionally with the bLoadAllData flag.
' BudgetCostCentre.GetView creates one from the entry's budgetPeriod each time it is called.
Imports System.Data.OleDb

<Serializable()> _
Public Class BudgetCostCentreView
    Inherits BaseChildView
    Implements IBudgetCostCentreView

    Public Sub New(ByVal owner As BudgetPeriod, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "", "", bLoadAllData)
    End Sub

    Public Sub New(ByVal owner As BudgetPeriod)
        MyBase.New(owner, "", "")
    End Sub

    Public Sub New()
        MyBase.New(Nothing, "", "")
    End Sub


    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return ""
        End Get
    End Property

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return Nothing
    End Function

    Protected Overrides Function GetViewQuery() As String
        Return ""
    End Function

End Class
