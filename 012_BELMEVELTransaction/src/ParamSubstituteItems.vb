Imports UtilityLibrary
''' <summary>
''' Carries a stock item, its substitute and quantity details; fields are plain public values.
''' </summary>
Public Class ParamSubstituteItems
    Public StockItemID As Integer
    Public SubstituteStockItemName As String
    Public SubstituteStockItemID As Integer
    Public IsAddMode As Boolean
    Public ActualQty As Decimal
    Public voucher As DRADEREL.Voucher
    Public Rate As Decimal
    ''' <summary>The company database the dialog reads the items through.</summary>
    Public BELMEVELConnection As BELMEVELConnection
    ''' <summary>Set by the dialog once its item list is loaded.</summary>
    Public DataTableSerialized As Boolean
    ''' <summary>True for a loan document: the picked item is looked up on TranOrPSLR's lines.</summary>
    Public Loan As Boolean
    ''' <summary>The transaction (or loan) document whose first transaction's lines are searched by item.</summary>
    Public TranOrPSLR As Object

    Private ReadOnly mSubstituteItems As New DataTable("SubstituteItems")

    ''' <summary>The substitute items picked so far (ItemID, ItemCode, ItemName, StockGroupID, Amount).</summary>
    Public ReadOnly Property SubstituteItems() As DataTable
        Get
            If mSubstituteItems.Columns.Count = 0 Then
                mSubstituteItems.Columns.Add("ItemID", GetType(Integer))
                mSubstituteItems.Columns.Add("ItemCode", GetType(String))
                mSubstituteItems.Columns.Add("ItemName", GetType(String))
                mSubstituteItems.Columns.Add("StockGroupID", GetType(Integer))
                mSubstituteItems.Columns.Add("Amount", GetType(Decimal))
            End If
            Return mSubstituteItems
        End Get
    End Property

    ''' <summary>
    ''' One picked item as text (SerializationHelpers.SerialiseObject of a SubstituteItems); setting
    ''' it adds the item to SubstituteItems.
    ''' </summary>
    Public WriteOnly Property SubstItemData() As String
        Set(ByVal value As String)
            Dim item As BELMEVEL.Common.SubstituteItems = BELMEVEL.Common.SerializationHelpers.DeserialiseObject(Of BELMEVEL.Common.SubstituteItems)(value)
            SubstituteItems.Rows.Add(item.ItemID, item.ItemCode, item.ItemName, item.StockGroupID, item.Amount)
        End Set
    End Property

End Class
