' Represents one default ledger entry of a stock item, either sales or purchase, together with its
' view, which ties rows of the StockItemDefaultLedgerList table to their owning item through
' StockItemID. Sales, Percentage and Ledger read and write the underlying data row through
' GetColumnValue and SetColumnValue, while the remaining settings live only in fields of the
' object. Save stamps the owner's key on the row and hands the record to the view's
' UpdateBaseView, and GetXML renders the entry as text. The private scans reload one list of the
' same item through CloneInstance and LoadData and walk its rows, so they need a view whose owner
' is a stock item.
Imports System.ComponentModel
Imports System.Collections.Generic
Imports TP.Common
Imports BELMEVEL.Data
<Serializable()> _
Public Class StockItemDefaultLedgerList
    Inherits BaseChildEntity
    Implements IStockItemDefaultLedgerList
#Region "Member Variables"
    Dim _Sales As Boolean
    ''' <summary>
    ''' These fields back the settings that are not stored in the data row, so they start at their
    ''' type defaults (False, zero, the enum's zero value) for every new record and are not refilled
    ''' from a loaded row by this class.
    ''' </summary>
    Dim _LedgerFromItem As Boolean
    Dim _Percentage As Double
    Dim _RemoveZeroEntries As Boolean
    Dim _RoundingMethods As eRoundingMethods
    Dim _RoundingLimit As Decimal
    Dim _TaxClassification As eTaxClassification
    Dim _Ledger As ILedger
    ''' <summary>
    ''' Backs the private LedgerID property, the value the ledger scans compare row IDs against.
    ''' </summary>
    Dim _LedgerID As Integer
    ''' <summary>
    ''' Holds the ID of the row the most recent scan examined.
    ''' </summary>
    Dim _ID As Integer
#End Region 'Member Variables

#Region "Constructors"
    ''' <summary>
    ''' Wraps an existing row of the view; GetEntityFromDataRow uses this for each loaded row.
    ''' </summary>
    Public Sub New(ByVal _view As StockItemDefaultLedgerListView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub
    ''' <summary>
    ''' Builds a record from the view alone; AddNew is how this class attaches a fresh row of the
    ''' view to such a record.
    ''' </summary>
    Public Sub New(ByVal _view As StockItemDefaultLedgerListView)
        MyBase.New(_view)
    End Sub
#End Region 'Constructors
#Region "IStockItemDefaultLedgerList Properties and Methods"
    '************* Public Members for interface ******************
    '*************** Properties **********
    Public ReadOnly Property View() As IStockItemDefaultLedgerListView Implements IStockItemDefaultLedgerList.View
        Get
            ' GetView returns IBaseView, so this narrowing conversion fails at run time if the
            ' view does not implement IStockItemDefaultLedgerListView.
            Return Me.GetView
        End Get
    End Property
    ''' <summary>A sales ledger of the item (ListType 2) or a purchase one (ListType 3), as LoadData reads them.</summary>
    Public Property Sales() As Boolean Implements IStockItemDefaultLedgerList.Sales
        Get
            ' Any stored ListType other than 2, not only 3, reads as False.
            Return CInt(GetColumnValue("ListType", 3)) = 2
        End Get
        Set(ByVal Value As Boolean)
            ' Writing always stores 2 or 3, so a row set through this property falls into one of
            ' the two lists that LoadData queries.
            SetColumnValue("ListType", If(Value, 2, 3))
        End Set
    End Property
    Public Property LedgerFromItem() As Boolean Implements IStockItemDefaultLedgerList.LedgerFromItem
        Get
            Return Me._LedgerFromItem
        End Get
        Set(ByVal Value As Boolean)
            Me._LedgerFromItem = Value
        End Set
    End Property
    Public Property Percentage() As Double Implements IStockItemDefaultLedgerList.Percentage
        Get
            ' Kept in the row's Percentage column rather than a field, so it travels with the row
            ' that UpdateBaseView receives on Save.
            Return CDbl(GetColumnValue("Percentage", 0.0))
        End Get
        Set(ByVal Value As Double)
            SetColumnValue("Percentage", Value)
        End Set
    End Property
    Public Property RemoveZeroEntries() As Boolean Implements IStockItemDefaultLedgerList.RemoveZeroEntries
        Get
            Return Me._RemoveZeroEntries
        End Get
        Set(ByVal Value As Boolean)
            Me._RemoveZeroEntries = Value
        End Set
    End Property
    Public Property RoundingLimit() As Decimal Implements IStockItemDefaultLedgerList.RoundingLimit
        Get
            Return Me._RoundingLimit
        End Get
        Set(ByVal Value As Decimal)
            Me._RoundingLimit = Value
        End Set
    End Property
    Public Property RoundingMethods() As eRoundingMethods Implements IStockItemDefaultLedgerList.RoundingMethods
        Get
            Return Me._RoundingMethods
        End Get
        Set(ByVal Value As eRoundingMethods)
            Me._RoundingMethods = Value
        End Set
    End Property
    Public Property TaxClassification() As eTaxClassification Implements IStockItemDefaultLedgerList.TaxClassification
        Get
            Return Me._TaxClassification
        End Get
        Set(ByVal Value As eTaxClassification)
            Me._TaxClassification = Value
        End Set
    End Property
    Public Property Ledger() As ILedger Implements IStockItemDefaultLedgerList.Ledger
        Get
            ' CInt(Nothing) would give 0, so this check stops an unset ledger from being looked up
            ' as key 0.
            If GetColumnValue("LedgerID") Is Nothing Then Return Nothing
            ' Each read builds a new LedgerView and fetches the ledger by key, so every access
            ' returns a separately loaded object; GetXML reads this property twice.
            Return CType(New LedgerView().GetByPrimaryKey(CInt(GetColumnValue("LedgerID"))), ILedger)
        End Get
        Set(ByVal Value As ILedger)
            ' Only the ledger's key is kept in the row. CObj gives both branches the type Object;
            ' without it the If would be typed Integer and Nothing would be stored as 0.
            SetColumnValue("LedgerID", If(Value Is Nothing, Nothing, CObj(Value.PrimaryKey)))
        End Set
    End Property
    '************* Private Properties ******************
    ''' <summary>The stock item the list belongs to (its view's owner).</summary>
    Private ReadOnly Property StockItem() As IStockItem
        Get
            ' The scans read StockItem.PrimaryKey, so they need an owner that implements
            ' IStockItem; TryCast yields Nothing for any other owner.
            Return TryCast(mView.Owner, IStockItem)
        End Get
    End Property

    ''' <summary>The rows the last LoadData read.</summary>
    Private ReadOnly Property Table() As DataTable
        Get
            Return m_table
        End Get
    End Property
    ''' <summary>
    ''' Not serialized, so after a record is serialized and restored, Table is Nothing until
    ''' LoadData runs again.
    ''' </summary>
    <NonSerialized()> Private m_table As DataTable

    ''' <summary>Reads the default ledger rows of one list of the item (2 sales, 3 purchase) into Table.</summary>
    Private Sub LoadData(ByVal listType As Integer, ByVal stockItemID As Integer)
        ' The item key and list type travel as the parameters @p0 and @p1. Each call replaces the
        ' previous table instead of adding to it; for example, LoadData(3, 42) leaves Table
        ' holding every purchase row of item 42.
        m_table = New DBMisc().GetDataTableSQL("SELECT * FROM StockItemDefaultLedgerList WHERE StockItemID = @p0 AND ListType = @p1", stockItemID, listType)
    End Sub

    ''' <summary>Makes the record stand for a new row of its view.</summary>
    Private Sub AddNew()
        ' The new row is added to the view's rows and becomes the row this record reads and writes
        ' from then on.
        m_row = mView.CreateRow()
        mView.AddRow(m_row)
    End Sub
    Private Property LedgerID() As Integer
        Get
            Return Me._LedgerID
        End Get
        Set(ByVal Value As Integer)
            Me._LedgerID = Value
        End Set
    End Property
#End Region 'IStockItemDefaultLedgerList Properties and Methods
#Region "IBaseChildEntity Properties and Methods"
    '*****************IBaseChildEntity Properties and Methods **************
    '*************************************************************************
    'Name : Save
    'Desc : Save the record.
    '********************************************************************************
    Public Overloads Overrides Sub Save(ByVal Id As Integer)
        ' The owner key is set first, so validation and saving both see the owning item.
        Me.OwnerID = Id
        ' A False from either IsValid or InternalSave surfaces as this entity's Exception object
        ' being thrown.
        If Not Me.IsValid Then
            Throw Me.Exception
        Else
            If Not InternalSave(Id) Then
                Throw Me.Exception
            End If
        End If
    End Sub
    '******************************************************************************************
    'Name : IsValid
    'Desc : Check all business rules and returns True in case of no Error
    '********************************************************************************
    Public Overloads Overrides Function IsValid() As Boolean
        ' Mirrors InternalIsValid, which has no rules and returns True, so Save goes straight on
        ' to InternalSave.
        If InternalIsValid() Then
            Return True
        End If
        Return False
    End Function
    '******************************************************************************************
    'Name : InternalIsValid
    'Desc : Check all business rules and returns True in case of no Error
    '********************************************************************************
    Private Function InternalIsValid() As Boolean
        Return True
    End Function
    '******************************************************************************************
    'Name : InternalSave
    'Desc : Save the record
    '********************************************************************************
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        ' A DataRow in the Deleted state throws when its values are set, so deleted rows reach
        ' UpdateBaseView without the owner key being stamped.
        If Row.RowState <> DataRowState.Deleted Then Me("StockItemID") = OwnerID
        ' The whole record is handed over after StockItemID has been written, so the row the view
        ' updates carries its owning item.
        mView.UpdateBaseView(Me)
        Return True
    End Function
#End Region 'IBaseChildEntity Properties and Methods
#Region "Overriden Methods"
    Protected Overrides Function GetView() As IBaseView
        Return MyBase.GetView()
    End Function
#End Region 'Overriden Methods
#Region "Methods"
    '***************** Private Methods **********************
    '*****************************************************************************
    'Name : ExistInDefaultSalesLedger function
    'Desc : To check whether a given ledger exists in default sales ledger.
    '******************************************************************************
    Private Function ExistInDefaultSalesLedger() As Boolean
        ' Reloads the item's sales list (ListType 2) through a clone of the view and reports
        ' whether a row with LEDGER_FROM_ITEM false has an ID equal to LedgerID; the first match
        ' ends the scan.
        Dim bExist As Boolean = False
        Dim LedgerList As StockItemDefaultLedgerList
        Try
            If Not Me.View Is Nothing Then
                ' The clone is a separate record on a separate view of the same stock item, so
                ' loading its table leaves this record's own row as it was.
                LedgerList = Me.View.CloneInstance(False)
                LedgerList.LoadData(2, Me.StockItem.PrimaryKey)
                Dim Row As DataRow
                Dim Ledlist As StockItemDefaultLedgerList
                Ledlist = New StockItemDefaultLedgerList(LedgerList.View)
                For Each Row In LedgerList.Table.Rows
                    Ledlist.AddNew()
                    ' Each row's ID and LEDGER_FROM_ITEM are written into this record's own _ID
                    ' and _LedgerFromItem fields, so after the loop these fields hold the values
                    ' of the last row examined.
                    Me._ID = CInt(Row.Item("ID"))
                    Me._LedgerFromItem = CBool(Row.Item("LEDGER_FROM_ITEM"))
                    If Not Ledlist Is Nothing Then
                        ' Rows whose ledger comes from the item are passed over. For example, rows
                        ' (ID 5, from item) and (ID 7, not from item) with LedgerID 7 give True on
                        ' the second row, while LedgerID 5 gives False.
                        If Me.LedgerFromItem = False Then
                            If Me._ID = LedgerID Then
                                bExist = True
                                Exit For
                            End If
                        End If
                    End If
                Next
            End If
        Catch
            ' Any failure, such as an owner that is not a stock item or a column that cannot be
            ' converted, is rethrown as this entity's Exception object instead of the original
            ' exception.
            Throw Me.Exception
        End Try
        Return bExist
    End Function
    '*****************************************************************************
    'Name : ExistInDefaultPurchaseLedger function
    'Desc : To check whether a given ledger exists in default purchase ledger list.
    '******************************************************************************
    Private Function ExistInDefaultPurchaseLedger() As Boolean
        ' Performs the same scan as ExistInDefaultSalesLedger, over the purchase list (ListType 3)
        ' of the item.
        Dim bExist As Boolean = False
        Dim LedgerList As StockItemDefaultLedgerList
        Try
            If Not Me.View Is Nothing Then
                LedgerList = Me.View.CloneInstance(False)
                LedgerList.LoadData(3, Me.StockItem.PrimaryKey)
                Dim Row As DataRow
                Dim Ledlist As StockItemDefaultLedgerList
                Ledlist = New StockItemDefaultLedgerList(LedgerList.View)
                For Each Row In LedgerList.Table.Rows
                    Ledlist.AddNew()
                    Me._ID = CInt(Row.Item("ID"))
                    Me._LedgerFromItem = CBool(Row.Item("LEDGER_FROM_ITEM"))
                    If Not Ledlist Is Nothing Then
                        If Me.LedgerFromItem = False Then
                            If Me._ID = LedgerID Then
                                bExist = True
                                Exit For
                            End If
                        End If
                    End If
                Next
            End If
        Catch
            Throw Me.Exception
        End Try
        Return bExist
    End Function
    '*****************************************************************************
    'Name : ValidVATorTaxClass function
    'Desc : To check whether VAT class/Tax class already exists
    '******************************************************************************
    Private Function ValidVATorTaxClass(Optional ByVal bSales As Boolean = True) As Boolean
        ' Scans the sales list when bSales is True (the default) or the purchase list otherwise,
        ' and stops at the first row whose TAX_CLASSIFICATION is VAT.
        Dim bExist As Boolean = True
        Dim ledgerlist As StockItemDefaultLedgerList
        Try
            If Not Me.View Is Nothing Then
                ledgerlist = Me.View.CloneInstance(False)
                If bSales = True Then
                    ledgerlist.LoadData(2, Me.StockItem.PrimaryKey)
                Else
                    ledgerlist.LoadData(3, Me.StockItem.PrimaryKey)
                End If
                Dim Row As DataRow
                Dim Ledlist As StockItemDefaultLedgerList
                Ledlist = New StockItemDefaultLedgerList(ledgerlist.View)
                For Each Row In ledgerlist.Table.Rows
                    Ledlist.AddNew()
                    ' CType converts the stored number to the enum; a DBNull in this column fails
                    ' the conversion and ends in the Catch.
                    Me._TaxClassification = CType(Row.Item("TAX_CLASSIFICATION"), eTaxClassification)

                    If Not Ledlist Is Nothing Then
                        If Me._TaxClassification = eTaxClassification.VAT Then
                            bExist = True
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch
            Throw Me.Exception
        End Try
        Return bExist
    End Function
#End Region 'Methods
#Region "Views"
    '******************************************************************************
    'Name : GetXML
    'Value : view's xml
    '******************************************************************************
    Public Overrides Function GetXML() As String
        ' Values are joined as plain strings, with no XML escaping. Booleans come out as "True" or
        ' "False" and enums as their underlying number. Percentage and RoundingLimit use the
        ' invariant culture, so 12.5 is written as "12.5".
        Dim XML As String = ""
        XML = XML & "<XRoot>"
        XML = XML & "<DEFLEDGERLIST>"
        XML = XML & "<ID>" & Me.PrimaryKey & "</ID>"
        XML = XML & "<SALES>" & Me.Sales & "</SALES>"
        XML = XML & "<LEDGER_FROM_ITEM>" & Me.LedgerFromItem & "</LEDGER_FROM_ITEM>"
        XML = XML & "<PERCENTAGE>" & Me.Percentage.ToString(System.Globalization.CultureInfo.InvariantCulture) & "</PERCENTAGE>"
        XML = XML & "<REMOVE_ZERO_ENTRIES>" & Me.RemoveZeroEntries & "</REMOVE_ZERO_ENTRIES>"
        XML = XML & "<ROUNDING_METHOD>" & Me.RoundingMethods & "</ROUNDING_METHOD>"
        XML = XML & "<ROUNDING_LIMIT>" & Me.RoundingLimit.ToString(System.Globalization.CultureInfo.InvariantCulture) & "</ROUNDING_LIMIT>"
        XML = XML & "<TAX_CLASSIFICATION>" & Me.TaxClassification & "</TAX_CLASSIFICATION>"
        ' An unset ledger gives ALTER_ID='', otherwise the ledger's key, so the XML refers to the
        ' ledger by key instead of embedding it.
        XML = XML & "<LEDGER ALTER_ID='" & If(Me.Ledger Is Nothing, "", CStr(Me.Ledger.PrimaryKey)) & "'></LEDGER>"
        XML = XML & "</DEFLEDGERLIST>"
        XML = XML & "</XRoot>"
        Return XML
    End Function
#End Region 'Views
#Region "Dispose"
    '******************************************************************************
    'Name : DISPOSE
    'Desc : House keeping routine - cleans and clears memory
    '******************************************************************************
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Call the base class Dispose().
        MyBase.Dispose(disposing)
    End Sub
#End Region
End Class
'class defaultledgerlistview
<Serializable()> _
Public Class StockItemDefaultLedgerListView
    Inherits BaseChildView
    Implements IStockItemDefaultLedgerListView
#Region "Constructors"
    Public Sub New(ByVal owner As StockItem, ByVal bLoadAllData As Boolean)
        Me.New(owner)
    End Sub
    Public Sub New(ByVal owner As StockItem)
        ' The base view is given the table StockItemDefaultLedgerList with ID as its key column.
        MyBase.New(owner, "StockItemDefaultLedgerList", "ID")
    End Sub
    Public Sub New()
        ' Builds a view with no owner, table or key.
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub
#End Region 'Constructors
#Region "Overriden Methods"
    ''' <summary>The item's default ledgers are the rows of its StockItemID.</summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "StockItemID"
        End Get
    End Property
#End Region 'Overriden Methods
#Region "IStockItemDefaultLedgerListView Member Methods"
    ''' <summary>A new list record on a new view of the same stock item (its rows loaded when bLoadAllData).</summary>
    Public Function CloneInstance(ByVal bLoadAllData As Boolean) As IStockItemDefaultLedgerList Implements IStockItemDefaultLedgerListView.CloneInstance
        ' CType throws if Owner is not a StockItem. The returned record has no row of its own, and
        ' the scans fill its Table through LoadData.
        Return New StockItemDefaultLedgerList(New StockItemDefaultLedgerListView(CType(Owner, StockItem), bLoadAllData))
    End Function
    '******************************************************************************
    'Name : GetEntityFromDataRow
    'Desc : Creates the entity for a data row
    '********************************************************************************
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Try
            ' Each loaded row becomes a record wrapping that row; any failure is rethrown as the
            ' view's Exception object.
            Return New StockItemDefaultLedgerList(Me, row)
        Catch
            Throw Me.Exception
        End Try
    End Function
    '******************************************************************************
    'Name : Delete
    'Desc : Deletes the record
    '********************************************************************************
    Public Overrides Sub Delete()
    End Sub
#End Region 'IStockItemDefaultLedgerListView Member Methods
End Class 'StockItemDefaultLedgerListView
