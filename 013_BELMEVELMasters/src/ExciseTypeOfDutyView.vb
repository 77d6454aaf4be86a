''' <summary>
''' The company's excise types of duty (tblExciseTypeOfDuty, key ID); the factory of new ones.
''' </summary>
<Serializable()> _
Public Class ExciseTypeOfDutyView
    Inherits BaseMasterView
    Implements IExciseTypeOfDutyView

    Public Sub New()
        MyBase.New("tblExciseTypeOfDuty", "ID")
    End Sub

    Public Function CreateExciseTypeOfDuty() As IExciseTypeOfDuty Implements IExciseTypeOfDutyView.CreateExciseTypeOfDuty
        Return New ExciseTypeOfDuty(Me)
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Return BaseGetByPrimaryKey(id)
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New ExciseTypeOfDuty(Me, row)
    End Function
End Class
