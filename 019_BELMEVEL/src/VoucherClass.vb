''' <summary>
''' A class of a voucher type (the ledgers and groups a voucher of that class brings in); one row
''' of the VoucherClass table, made by VoucherClassView. Compiled in 013 (BELMEVEL.Masters), whose
''' entity framework it uses.
''' </summary>
Partial Public Class VoucherClass
    Inherits BaseChildEntity
    Implements IVoucherClass

    ''' <summary>The table the voucher classes are kept in.</summary>
    Public Const DBTableName As String = "VoucherClass"

    ''' <summary>
    ''' Only a stored reference: GroupList reads and writes it as given, and nothing in this class
    ''' fills it, so it is Nothing until a caller sets it. It is separate from ClassGroup, which
    ''' reaches the group rows through their view.
    ''' </summary>
    Private mGroupList As IVoucherClassGroup
    ''' <summary>
    ''' Made on the first read of ClassGroup and reused after that, so ClassGroup and
    ''' CreateClassGroup work on one view tied to this class. mClassLedger follows the same rule
    ''' through ClassLedger.
    ''' </summary>
    Private mClassGroup As VoucherClassGroupView
    Private mClassLedger As VoucherClassLedgerView

    Public Sub New(ByVal view As VoucherClassView, ByVal row As DataRow)
        MyBase.New(view, row)
    End Sub

    ''' <summary>The class with this ClassID in the view.</summary>
    Public Sub New(ByVal view As VoucherClassView, ByVal id As Integer)
        ' The view's primary-key lookup supplies the row before the base constructor runs.
        MyBase.New(view, view.GetDataRowByPrimaryKey(id))
    End Sub

    ''' <summary>
    ''' Shadows the base View only to give it the interface type. Both constructors take a
    ''' VoucherClassView, so the cast holds for entities made here.
    ''' </summary>
    Public Shadows ReadOnly Property View() As IVoucherClassView Implements IVoucherClass.View
        Get
            Return CType(mView, VoucherClassView)
        End Get
    End Property

    ''' <summary>The voucher type the class belongs to.</summary>
    Public ReadOnly Property Owner() As VoucherTypes
        Get
            If mView Is Nothing Then Return Nothing
            ' The view's owner must be a VoucherTypes; any other owner makes CType throw
            ' InvalidCastException.
            Return CType(mView.Owner, VoucherTypes)
        End Get
    End Property

    ''' <summary>
    ''' The row's primary key, the same ClassID the id constructor looks up.
    ''' </summary>
    Public ReadOnly Property VoucherClassID() As Integer
        Get
            Return PrimaryKey
        End Get
    End Property

    Public Property ClassName() As String Implements IVoucherClass.ClassName
        Get
            ' "" is the fallback passed to GetColumnValue, so a class with no name reads as an
            ' empty string.
            Return CStr(GetColumnValue("ClassName", ""))
        End Get
        Set(ByVal value As String)
            ' Written straight to the column; the duplicate-name check is the separate Contains.
            SetColumnValue("ClassName", value)
        End Set
    End Property

    Public Property InterestAccounting() As Boolean Implements IVoucherClass.InterestAccounting
        Get
            ' Every flag below reads its column the same way: False is the fallback, and CBool
            ' turns what is stored into a Boolean.
            Return CBool(GetColumnValue("InterestAccounting", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("InterestAccounting", value)
        End Set
    End Property

    Public Property AmountAsCompoundInterest() As Boolean Implements IVoucherClass.AmountAsCompoundInterest
        Get
            Return CBool(GetColumnValue("AmountAsCompoundInterest", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("AmountAsCompoundInterest", value)
        End Set
    End Property

    Public Property UseClassForForexAdjustments() As Boolean Implements IVoucherClass.UseClassForForexAdjustments
        Get
            Return CBool(GetColumnValue("UseClassForForexAdjustments", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("UseClassForForexAdjustments", value)
        End Set
    End Property

    Public Property UseForGainLoss() As Boolean Implements IVoucherClass.UseForGainLoss
        Get
            Return CBool(GetColumnValue("UseForGainLoss", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("UseForGainLoss", value)
        End Set
    End Property

    Public Property UseClassForVatAdjustment() As Boolean Implements IVoucherClass.UseClassForVatAdjustment
        Get
            Return CBool(GetColumnValue("UseClassForVatAdjustment", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("UseClassForVatAdjustment", value)
        End Set
    End Property

    Public Property UseForJobCostingConsumption() As Boolean Implements IVoucherClass.UseForJobCostingConsumption
        Get
            Return CBool(GetColumnValue("UseForJobCostingConsumption", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("UseForJobCostingConsumption", value)
        End Set
    End Property

    Public Property UseForFBT() As Boolean Implements IVoucherClass.UseForFBT
        Get
            Return CBool(GetColumnValue("UseForFBT", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("UseForFBT", value)
        End Set
    End Property

    Public Property GroupList() As IVoucherClassGroup Implements IVoucherClass.GroupList
        Get
            Return mGroupList
        End Get
        Set(ByVal value As IVoucherClassGroup)
            mGroupList = value
        End Set
    End Property

    ''' <summary>The groups of the class (its VoucherClassGroup rows).</summary>
    Public ReadOnly Property ClassGroup() As IVoucherClassGroupView Implements IVoucherClass.ClassGroup
        Get
            ' Built once with this class as the parent, then returned on every later read.
            If mClassGroup Is Nothing Then mClassGroup = New VoucherClassGroupView(Me)
            Return mClassGroup
        End Get
    End Property

    ''' <summary>The ledgers of the class (its VoucherClassLedger rows).</summary>
    Public ReadOnly Property ClassLedger() As IVoucherClassLedgerView Implements IVoucherClass.ClassLedger
        Get
            If mClassLedger Is Nothing Then mClassLedger = New VoucherClassLedgerView(Me)
            Return mClassLedger
        End Get
    End Property

    ''' <summary>True when the voucher type already has a class of this name (case ignored).</summary>
    Public Function Contains(ByVal ClassName As String) As Boolean Implements IVoucherClass.Contains
        ' With no view there are no sibling rows, so no name counts as taken.
        If mView Is Nothing Then Return False
        ' Scans the whole view table, this class's own row included. So Contains(ClassName)
        ' returns True for the class's own name, and a rename check has to allow for that.
        For Each row As DataRow In mView.DataTable.Rows
            ' Deleted rows are skipped because their values can no longer be read. Case is
            ' ignored, so "sales" matches "SALES". A null column converts to "" and matches only
            ' an empty argument, while a Nothing argument matches no row.
            If row.RowState <> DataRowState.Deleted AndAlso String.Equals(Convert.ToString(row("ClassName")), ClassName, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Public Function CreateClassGroup() As IVoucherClassGroup Implements IVoucherClass.CreateClassGroup
        ' Reading ClassGroup first makes sure the shared view exists; the cast holds because
        ' mClassGroup only ever holds that type.
        Dim v As VoucherClassGroupView = CType(ClassGroup, VoucherClassGroupView)
        ' The new entity wraps a row made by that same view, so it is tied to this class.
        Return New VoucherClassGroup(v, v.CreateRow())
    End Function

    Public Function CreateClassLedger() As IVoucherClassLedger Implements IVoucherClass.CreateClassLedger
        ' The same steps for a ledger row, through the shared ClassLedger view.
        Dim v As VoucherClassLedgerView = CType(ClassLedger, VoucherClassLedgerView)
        Return New VoucherClassLedger(v, v.CreateRow())
    End Function

    ''' <summary>Column names of the voucher print template's Details table.</summary>
    Public NotInheritable Class Col
        Public Const CopiesCount As String = "CopiesCount"
    End Class

    ''' <summary>True for the natures whose vouchers carry input VAT (purchases and debit notes).</summary>
    Public Shared Function IsVATInput(ByVal nature As VouchTypeMaster) As Boolean
        Return nature = VouchTypeMaster.Purchase OrElse nature = VouchTypeMaster.Debit_Note
    End Function

    ''' <summary>True for the natures whose vouchers carry output VAT (sales and credit notes).</summary>
    Public Shared Function IsVATOutput(ByVal nature As VouchTypeMaster) As Boolean
        ' The two checks share no nature, so none counts as both input and output, and a nature in
        ' neither list gives False from both.
        Return nature = VouchTypeMaster.Sales OrElse nature = VouchTypeMaster.Credit_Note
    End Function

End Class

