' Declares a serial-number child view on BaseChildView whose three constructors all pass Nothing
' to the base and whose overrides return Nothing or do nothing.
Imports BELMEVEL.Interface.Masters
Imports BELMEVEL.Interface
Imports BELMEVEL.Entity.Masters
Imports BELMEVEL.Entity.Procurement.Transaction
Imports BELMEVEL.Interface.Procurement.Transaction

''' <summary>
''' Lists the serial numbers of one stock item batch allocation; each SerialNo adds itself to
''' SerNumbers here when saved.
''' </summary>
<Serializable()> Public Class SerialNoView
    Inherits BaseChildView
    Implements ISerialNoView

#Region "Constructor"
    ''' <summary>
    ''' Neither owner nor bLoadAllData is stored or read, so this overload behaves like the
    ''' parameterless one.
    ''' </summary>
    Public Sub New(ByVal owner As StockItemBatchAllocation, ByVal bLoadAllData As Boolean)
        MyBase.new(Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal owner As StockItemBatchAllocation)
        MyBase.new(Nothing, Nothing, Nothing)

    End Sub
    Public Sub New()
        MyBase.new(Nothing, Nothing, Nothing)

    End Sub
#End Region

#Region "BaseView overrides"
    ''' <summary>
    ''' The getter has no Return, so callers get Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
        End Get
    End Property

    ''' <summary>
    ''' No column of row is read, and every call returns Nothing.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As [Interface].IBaseEntity

    End Function
#End Region

#Region "Instance Methods"
    ''' <summary>
    ''' Delete takes no action and calls nothing in the base.
    ''' </summary>
    Public Overrides Sub Delete()

    End Sub
#End Region

End Class
