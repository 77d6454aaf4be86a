''' <summary>
''' The raw material lines of a letter of credit (LCRawMaterialInformation table). The line
''' being edited keeps its values here (Amount, DescriptionOfGoods, Quantity, Rate, Unit), where
''' LCRawMaterialInformation reads and writes them.
''' </summary>
<Serializable()> _
Public Class LCRawMaterialInformationView
    Inherits BaseChildView
    Implements ILCRawMaterialInformationView

    Public Sub New(ByVal owner As BaseEntity)
        MyBase.New(owner, "LCRawMaterialInformation", "LCRawMaterialInformationID")
    End Sub

    Public Sub New()
        MyBase.New(Nothing, "LCRawMaterialInformation", "LCRawMaterialInformationID")
    End Sub

    Public Property Amount() As Decimal
    Public Property DescriptionOfGoods() As StockItem
    Public Property Quantity() As Decimal
    Public Property Rate() As Decimal
    Public Property Unit() As UnitOfMeasure

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "LCMasterID"
        End Get
    End Property

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New LCRawMaterialInformation(Me, row)
    End Function
End Class
