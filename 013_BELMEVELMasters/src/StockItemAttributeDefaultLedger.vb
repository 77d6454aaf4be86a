' Holds the default-ledger settings attached to a StockItemAttribute: a child view collects the
' rows and wraps each one as a StockItemAttributeDefaultLedger entity. The view declares
' StockItemAttributeID as the column linking each row to its owning attribute. Its
' GetEntityFromDataRow factory builds the entity around the row and passes the view in. The
' entity's typed View property goes through GetView rather than reading the field directly, and
' both end at the same mView.
Imports System
Imports System.Data

Imports Common
Imports UtilityLibrary
#Region "Default - II StockItemAttributeDefaultLedgerView"

''' <summary>
''' This is used to store the view of child StockItemAttributeDefaultLedger
''' </summary>
''' 
<Serializable()> Public Class StockItemAttributeDefaultLedgerView
    Inherits BaseChildView
    Implements IStockItemAttributeDefaultLedgerView

#Region "Constructor"

#Region "StockItemAttributeDefaultLedgerView Member variables"

#End Region

    Public Sub New(ByVal owner As StockItemAttribute, ByVal bLoadAllData As Boolean)
        MyBase.New(owner)
    End Sub

    Public Sub New(ByVal owner As StockItemAttribute)
        MyBase.New(owner)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' The same owner column name is used by the sibling detail and excise views of
    ''' StockItemAttribute. Changing it here affects only how these default-ledger rows are tied to
    ''' their attribute.
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "StockItemAttributeID"
        End Get
    End Property
#End Region


#Region "Base Class implementations"

    ''' <summary>
    ''' Called by the base view for each row. The entity receives this view as its owner view, so
    ''' View on the entity resolves back here.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Return New StockItemAttributeDefaultLedger(Me, row)
    End Function

#End Region

#Region "Public Functions"
    Public Overrides Sub Delete()
    End Sub
#End Region

End Class

#End Region

#Region "Default- II StockItemAttributeDefaultLedger"
''' <summary>
''' This is used to store the Default- II StockItemAttributeDefaultLedger.
''' </summary>
<Serializable()> Public Class StockItemAttributeDefaultLedger
    Inherits BaseChildEntity
    Implements IStockItemAttributeDefaultLedger

#Region "Constructors"

#Region "Public Constructors"

    ''' <summary>
    ''' Row-based constructor used by the view's factory. The single-argument form receives the view
    ''' with no DataRow.
    ''' </summary>
    Public Sub New(ByVal _view As StockItemAttributeDefaultLedgerView, ByVal row As System.Data.DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As StockItemAttributeDefaultLedgerView)
        MyBase.New(_view)
    End Sub


#End Region
#End Region

#Region "IStockItemAttributeDefaultLedger Implementation"
    ''' <summary>
    ''' Unlike the sibling entities, this property calls GetView() instead of reading mView. A
    ''' subclass that overrides GetView would therefore change what this typed property returns as
    ''' well.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IStockItemAttributeDefaultLedgerView Implements IStockItemAttributeDefaultLedger.View
        Get
            Return Me.GetView()
        End Get
    End Property

    Public Property Sales() As Boolean Implements IStockItemAttributeDefaultLedger.Sales
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property LedgerFromItem() As Boolean Implements IStockItemAttributeDefaultLedger.LedgerFromItem
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property Percentage() As Double Implements IStockItemAttributeDefaultLedger.Percentage
        Get

        End Get
        Set(ByVal Value As Double)
        End Set
    End Property


    Public Property RemoveZeroEntries() As Boolean Implements IStockItemAttributeDefaultLedger.RemoveZeroEntries
        Get

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property


    Public Property RoundingLimit() As Decimal Implements IStockItemAttributeDefaultLedger.RoundingLimit
        Get

        End Get
        Set(ByVal Value As Decimal)
        End Set
    End Property


    Public Property RoundingMethods() As eRoundingMethods Implements IStockItemAttributeDefaultLedger.RoundingMethods
        Get

        End Get
        Set(ByVal Value As eRoundingMethods)
        End Set
    End Property

    Public Property TaxClassification() As eTaxClassification Implements IStockItemAttributeDefaultLedger.TaxClassification
        Get

        End Get
        Set(ByVal Value As eTaxClassification)
        End Set
    End Property

    Public Property Ledger() As ILedger Implements IStockItemAttributeDefaultLedger.Ledger
        Get

        End Get
        Set(ByVal Value As ILedger)
        End Set
    End Property

    Private Property LedgerID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property
#End Region

#Region "BaseEntity implementations"
    Public Overrides Sub Save(ByVal Id As Integer)

    End Sub

    Public Overrides Function IsValid() As Boolean

    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

    ''' <summary>
    ''' Single source of the view for the base class and, through the View property above, for
    ''' callers of the interface.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return Me.mView
    End Function

#End Region

#Region "Private Functions"
    Private Function ExistInDefaultSalesLedger() As Boolean

    End Function

    Private Function ExistInDefaultPurchaseLedger() As Boolean

    End Function

    Private Function ValidVATorTaxClass(Optional ByVal bSales As Boolean = True) As Boolean

    End Function
#End Region

#Region "XML Helper functions"
    Public Overrides Function GetXML() As String
        Dim sbXML As New System.Text.StringBuilder
        Return sbXML.ToString
    End Function
#End Region

End Class

#End Region
