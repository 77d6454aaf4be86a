' Holds a cost category, by name, ID and ICostCategory object, together with the cost-centre
' allocation rows filed under it. The cost-centre list is created on first read of
' List_CostCentreAllocations, and TotalAmount sums the Amount of each row in it. GetSQL stamps
' every row with this entry's ParentVoucher and CategoryID before asking the list for its SQL
' batch, so both values must be set on the category first. Category and CategoryAccount record
' changes through SetLoadedProperty; CategoryID and the auto-implemented properties at the end do
' not.
Imports BELMEVEL
Imports System.Xml.XPath


<Serializable()> _
Public Class CategoryAllocation : Inherits BaseChildEntity : Implements ICategoryAllocation

#Region "Variables"

    Private sTagName As String = "CATEGORYALLOCATIONS.LIST"
    Private mLIST_COSTCENTREALLOCATIONS As ICostCentreAllocations
    Private mCategory As String
    Private mCategoryID As Integer

    Private mCategoryAccount As ICostCategory

#End Region

#Region "Constructor"

    'This is added to allow usage without loading from XML
    Public Sub New()

    End Sub

    Public Sub New(ByVal tagName As String)
        sTagName = tagName
    End Sub

#End Region

#Region "Properties"

    Public Property Category As String Implements ICategoryAllocation.Category
        Get
            Return mCategory
        End Get
        Set(value As String)
            If mCategory = value Then Exit Property
            mCategory = value
            SetLoadedProperty("mCategory")
        End Set
    End Property

    Public ReadOnly Property List_CostCentreAllocations As ICostCentreAllocations Implements ICategoryAllocation.List_CostCentreAllocations
        Get
            ' Because the list is created on first read, callers may add rows without a null
            ' check; the new list is a CostCentreAllocations, which GetSQL later casts back to.
            If mLIST_COSTCENTREALLOCATIONS Is Nothing Then mLIST_COSTCENTREALLOCATIONS = New CostCentreAllocations
            Return mLIST_COSTCENTREALLOCATIONS
        End Get
    End Property

    Public ReadOnly Property TotalAmount As Decimal
        Get
            Dim decTotalAmount As Decimal = Decimal.Zero
            ' This reads the field, not the property, so summing never creates the list, and with
            ' no list or no rows the total is zero. Example: rows of 100 and 50.25 give 150.25.
            If mLIST_COSTCENTREALLOCATIONS Is Nothing = False AndAlso mLIST_COSTCENTREALLOCATIONS.Count > 0 Then
                For Each objIClassedAllocation As ICostCentreAllocation In mLIST_COSTCENTREALLOCATIONS
                    decTotalAmount += objIClassedAllocation.Amount
                Next
            End If
            Return decTotalAmount
        End Get
    End Property

    Public Property CategoryID As Integer Implements ICategoryAllocation.CategoryID
        Get
            Return mCategoryID
        End Get
        Set(value As Integer)
            mCategoryID = value
        End Set
    End Property

    Public Property CategoryAccount As ICostCategory Implements ICategoryAllocation.CategoryAccount
        Get
            Return mCategoryAccount
        End Get
        Set(value As ICostCategory)
            If mCategoryAccount Is value Then Exit Property
            mCategoryAccount = value
            SetLoadedProperty("mCategoryAccount")
        End Set
    End Property

#End Region

#Region "ISave Implementation"

    Public Overrides Function GetXML() As String
        Return "Not Implemented"
    End Function

    Public Overrides Function LoadXML(ByVal nav As XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        Return Nothing
    End Function

    Friend Function InternalSave(ByVal VoucherID As Integer, ByVal InventoryID As Integer, ByVal BatchID As Integer, ByVal CurrencyID As Integer, ByVal ConversionRate As Decimal) As Boolean

    End Function

    Public Overrides Function IsValid() As Boolean 
        Return True
    End Function

    Private Function InternalIsValid() As Boolean

    End Function

    ''' <summary>
    ''' The save batch of the category's cost-centre split, each row under this category and voucher.
    ''' </summary>
    Friend Function GetSQL(ByVal CurrencyID As Integer, ByVal ConversionRate As Decimal, Optional ByVal LedgerID As Integer = 0) As SqlBatch
        ' Every row is overwritten with this category's current CategoryID and ParentVoucher, so a
        ' row moved here from another category takes these values; the stamping has to finish
        ' before the batch is built.
        For Each cc As CostCentreAllocation In List_CostCentreAllocations
            cc.ParentVoucher = ParentVoucher
            cc.CategoryID = CategoryID
        Next
        ' The field is set only in the getter, which creates a CostCentreAllocations, so this cast
        ' holds; LedgerID is passed through unchanged, 0 when omitted.
        Return CType(List_CostCentreAllocations, CostCentreAllocations).GetSQLString(CurrencyID, ConversionRate, LedgerID)
    End Function

#End Region

#Region "Equal To Operator"

    Public Shared Operator =(ByVal V1 As CategoryAllocation, ByVal V2 As CategoryAllocation) As Boolean
    End Operator

    Public Shared Operator <>(ByVal v1 As CategoryAllocation, ByVal v2 As CategoryAllocation) As Boolean
    End Operator
#End Region

    Public Property Description As String
    ''' <summary>
    ''' Whether the category may go negative.
    ''' </summary>
    Public Property TrackNegative As Boolean
    Public Property IsNormalCalculationsSet As Boolean

End Class
