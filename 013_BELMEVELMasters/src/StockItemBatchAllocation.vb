''' <summary>
''' Opening stock of one batch of a stock item in one godown (StockItemBatchAllocation row), with
''' its serial numbers and attribute details.
''' </summary>
<Serializable()> _
Public Class StockItemBatchAllocation
    Inherits BaseChildEntity
    Implements IStockItemBatchAllocation

    ''' <summary>
    ''' Created only on first use of SerialNo; while it stays Nothing, Save treats the batch as
    ''' having no serial numbers to write and skips them.
    ''' </summary>
    Private mSerialNo As SerialNoView

    Public Sub New(ByVal _view As BaseView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As BaseView)
        MyBase.New(_view)
    End Sub

    ''' <summary>
    ''' Shadows hides the base View with the interface type; TryCast gives Nothing, not an
    ''' exception, when the held view does not implement IStockItemBatchAllocationView.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IStockItemBatchAllocationView Implements IStockItemBatchAllocation.View
        Get
            Return TryCast(Me.mView, IStockItemBatchAllocationView)
        End Get
    End Property

    Public Property Batch() As String Implements IStockItemBatchAllocation.Batch
        Get
            Return CStr(GetColumnValue("Batch", ""))
        End Get
        Set(ByVal Value As String)
            SetColumnValue("Batch", Value)
        End Set
    End Property

    Public Property ExpiryDate() As Date Implements IStockItemBatchAllocation.ExpiryDate
        Get
            ' If the lookup yields Nothing, CDate turns it into Date.MinValue instead of failing,
            ' so an unset expiry date reads as 1 January 0001.
            Return CDate(GetColumnValue("ExpiryDate", Nothing))
        End Get
        Set(ByVal Value As Date)
            SetColumnValue("ExpiryDate", Value)
        End Set
    End Property

    Public Property ManufacturingDate() As Date Implements IStockItemBatchAllocation.ManufacturingDate
        Get
            ' Same as ExpiryDate: an unset manufacturing date reads back as Date.MinValue.
            Return CDate(GetColumnValue("ManufacturingDate", Nothing))
        End Get
        Set(ByVal Value As Date)
            SetColumnValue("ManufacturingDate", Value)
        End Set
    End Property

    Public Property ExpiryPeriod() As String Implements IStockItemBatchAllocation.ExpiryPeriod
        Get
            Return CStr(GetColumnValue("ExpiryPeriod", ""))
        End Get
        Set(ByVal Value As String)
            SetColumnValue("ExpiryPeriod", Value)
        End Set
    End Property

    Public Property OpeningBalance() As Decimal Implements IStockItemBatchAllocation.OpeningBalance
        Get
            Return CDec(GetColumnValue("OpeningBalance", 0D))
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue("OpeningBalance", Value)
        End Set
    End Property

    ''' <summary>
    ''' The quantities in the second and third units have their own columns; nothing here converts
    ''' between units or keeps them in step with OpeningBalance.
    ''' </summary>
    Public Property OpeningBalance_Unit2() As Decimal Implements IStockItemBatchAllocation.OpeningBalance_Unit2
        Get
            Return CDec(GetColumnValue("OpeningBalance_Unit2", 0D))
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue("OpeningBalance_Unit2", Value)
        End Set
    End Property

    Public Property OpeningBalance_Unit3() As Decimal Implements IStockItemBatchAllocation.OpeningBalance_Unit3
        Get
            Return CDec(GetColumnValue("OpeningBalance_Unit3", 0D))
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue("OpeningBalance_Unit3", Value)
        End Set
    End Property

    Public Property HAS_ADDITIONAL_UNIT() As Boolean Implements IStockItemBatchAllocation.HAS_ADDITIONAL_UNIT
        Get
            Return CBool(GetColumnValue("HAS_ADDITIONAL_UNIT", False))
        End Get
        Set(ByVal Value As Boolean)
            SetColumnValue("HAS_ADDITIONAL_UNIT", Value)
        End Set
    End Property

    Public Property OpeningRate() As Decimal Implements IStockItemBatchAllocation.OpeningRate
        Get
            Return CDec(GetColumnValue("OpeningRate", 0D))
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue("OpeningRate", Value)
        End Set
    End Property

    ''' <summary>
    ''' OpeningValue is stored on its own and is not derived here: setting OpeningRate 10 and
    ''' OpeningBalance 5 leaves OpeningValue as it was, not 50.
    ''' </summary>
    Public Property OpeningValue() As Decimal Implements IStockItemBatchAllocation.OpeningValue
        Get
            Return CDec(GetColumnValue("OpeningValue", 0D))
        End Get
        Set(ByVal Value As Decimal)
            SetColumnValue("OpeningValue", Value)
        End Set
    End Property

    Public Property Godowns() As IGodown Implements IStockItemBatchAllocation.Godowns
        Get
            ' Each read creates a new GodownView and looks the key up again, so repeated reads
            ' query again and return separate objects.
            Dim id As Object = GetColumnValue("GodownID", Nothing)
            If id Is Nothing Then Return Nothing
            Return CType(New GodownView().GetByPrimaryKey(CInt(id)), IGodown)
        End Get
        Set(ByVal Value As IGodown)
            ' CObj makes both branches of If Object; without it the If would be typed Integer and
            ' a Nothing godown would be stored as key 0 instead of being cleared.
            SetColumnValue("GodownID", If(Value Is Nothing, Nothing, CObj(Value.PrimaryKey)))
        End Set
    End Property

    Public Function Contains(ByVal ID As Integer) As Boolean Implements IStockItemBatchAllocation.Contains
        ' False when there is no view; otherwise the batch view is asked whether it holds a row
        ' with this ID.
        Return View IsNot Nothing AndAlso CType(View, BaseView).Contains(ID)
    End Function

    Public ReadOnly Property SerialNo() As ISerialNoView Implements IStockItemBatchAllocation.SerialNo
        Get
            ' The serial-number view is owned by this batch and reused on later calls, so rows
            ' added through it stay pending until Save.
            If mSerialNo Is Nothing Then mSerialNo = New SerialNoView(Me)
            Return mSerialNo
        End Get
    End Property

    ''' <summary>A new serial number of the batch, kept in its view until the batch is saved.</summary>
    Public Function CreateSerialNoRow() As ISerialNo Implements IStockItemBatchAllocation.CreateSerialNoRow
        ' Going through SerialNo makes sure the view exists before a row is made in it.
        Dim view As SerialNoView = CType(SerialNo, SerialNoView)
        ' The row is created by the view, wrapped in an entity, and only then added to the view's
        ' table, where it waits for the batch's Save.
        Dim sn As New BELMEVEL.Masters.SerialNo(view, view.CreateRow())
        view.AddRow(sn.Row)
        Return sn
    End Function

    ''' <summary>Writes the batch's row under its item (parentId), then its serial numbers under the batch.</summary>
    Public Overrides Sub Save(ByVal parentId As Integer)
        ' A deleted DataRow throws if a column is set, so the item key is written only on rows
        ' still alive.
        If Row.RowState <> DataRowState.Deleted Then Me("StockItemID") = parentId
        ' The batch row is written before its serial numbers, which are saved below with the
        ' batch's PrimaryKey as their parent.
        m_view.UpdateBaseView(Me)
        If mSerialNo Is Nothing Then Return
        ' The empty filter and sort with these row-state flags pick only added, modified and
        ' deleted serial rows; unchanged rows are skipped, and deleted ones are included so their
        ' removal is written too.
        For Each sn As DataRow In mSerialNo.DataTable.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent Or DataViewRowState.Deleted)
            CType(mSerialNo.GetEntity(sn), BaseChildEntity).Save(PrimaryKey)
        Next
    End Sub

    Public Overrides Function IsValid() As Boolean
        ' No checks: every batch is accepted as valid.
        Return True
    End Function

    Public ReadOnly Property AttributeDetails() As IStockItemBatchAllocationAttributeDetailsView Implements IStockItemBatchAllocation.AttributeDetails
        Get
            Return Nothing
        End Get
    End Property

    Public Function CreateAttributeDetailsRow() As IStockItemBatchAllocationAttributeDetails Implements IStockItemBatchAllocation.CreateAttributeDetailsRow
        Return Nothing
    End Function
End Class

''' <summary>The opening batches of a stock item: its StockItemBatchAllocation rows (StockItemID).</summary>
<Serializable()> _
Public Class StockItemBatchAllocationView
    Inherits BaseChildView
    Implements IStockItemBatchAllocationView

    Public Sub New(ByVal owner As StockItem)
        ' Rows come from the StockItemBatchAllocation table, keyed by ID, and belong to the given
        ' stock item.
        MyBase.New(owner, "StockItemBatchAllocation", "ID")
    End Sub

    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' This is the column Save fills with the item's key, linking each batch to its item.
            Return "StockItemID"
        End Get
    End Property

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' Each row is wrapped in a new entity bound to this view.
        Return New StockItemBatchAllocation(Me, row)
    End Function
End Class
