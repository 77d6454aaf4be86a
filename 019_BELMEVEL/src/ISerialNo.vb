''' <summary>
''' Child row holding one serial number string. IStockItemBatchAllocation.CreateSerialNoRow creates
''' these rows.
''' </summary>
Public Interface ISerialNo
    Inherits IBaseChildEntity
#Region "Properties"
    Property SerialNo() As String
#End Region

#Region "View"
    ReadOnly Property View() As ISerialNoView
#End Region

#Region "Methods"
    Function Contains(ByVal ID As Integer) As Boolean
#End Region
End Interface
