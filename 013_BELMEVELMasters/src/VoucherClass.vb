Imports CipCrypt
#Region "Class: VoucherClassGroup"
<Serializable()> _
Partial Public Class VoucherClassGroup : Inherits BaseChildEntity : Implements IVoucherClassGroup
    ''' <summary>Validation failures, for the screen to show (field, message, value).</summary>
    Public Event InvalidEntry(ByVal field As String, ByVal message As String, ByVal value As String)
    Public Event RequiredFieldEmpty(ByVal field As String)
    ''' <summary>The texts the validation events carry.</summary>
    Private Shadows Class ErrorMessages : Inherits EntityErrorMessages : End Class
#Region "Constructors"
    Public Sub New(ByVal _view As VoucherClassGroupView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub
    Public Sub New(ByVal _view As VoucherClassGroupView)
        MyBase.New(_view)
    End Sub
#End Region

#Region "Properties"
    Public Shadows ReadOnly Property View() As IVoucherClassGroupView Implements IVoucherClassGroup.View
        Get
            Return CType(MyBase.View, VoucherClassGroupView)
        End Get
    End Property
    Public Property ClassGroup() As IAccountGroup Implements IVoucherClassGroup.ClassGroup
        Get
            ' A ZERO_VALUE group id means no group is set, and the getter then returns Nothing.
            ' Otherwise the group is looked up by id in the account group table.
            If mData(colBaseMetaData, View.ClassGroupID) <> ZERO_VALUE Then
                Return CType(New AccountGroupView().GetByPrimaryKey(mData(colBaseMetaData, View.ClassGroupID)), IAccountGroup)
            End If
        End Get
        Set(ByVal Value As IAccountGroup)
            SetValueToCell(colBaseMetaData, View.ClassGroupID, Value)
        End Set
    End Property
    Public Property Include() As Boolean Implements IVoucherClassGroup.Include
        Get
            Return mData(colBaseMetaData, View.Include)
        End Get
        Set(ByVal Value As Boolean)
            SetValueToCell(colBaseMetaData, View.Include, Value)
        End Set
    End Property
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Save a Voucher Class Group into delegate data
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub Save(ByVal Id As Integer)
        DBStart()
        Try
            ' InternalSave runs first so that ClassID holds the key returned by the view's write before
            ' MyBase.Save uses it. Both calls run in one transaction, which DBRollback undoes on
            ' any exception.
            InternalSave(Id)
            MyBase.Save(ClassID)
            DBCommit()
        Catch ex As Exception
            DBRollback(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks whether all properties of the Voucher Class Group 
    ''' entity are valid
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function IsValid() As Boolean
        Return (InternalIsValid() AndAlso MyBase.IsValid)
    End Function
    ''' <summary>
    ''' Checks whether the Account group contains the searched item
    ''' </summary>
    ''' <param name="Include"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Contains(ByVal Include As Boolean) As Boolean Implements IVoucherClassGroup.Contains
        ' Returns True when the stored Include flag equals the argument, so Contains(False) is
        ' True for an excluded group. Otherwise the default False is returned.
        Dim lInclude As Boolean
        lInclude = mData(colBaseMetaData, View.Include)
        If Include = lInclude Then
            Return True
        End If
    End Function
#End Region

#Region "Private Functions"
    ''' <summary>The record's key as its last save returned it.</summary>
    Private ClassID As Integer

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        Dim cSQL As String

        mView.UpdateBaseView(Me) : cSQL = If(PrimaryKey > 0, CStr(PrimaryKey), "")
        If cSQL <> "" Then
            ClassID = cSQL
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Checks whether all properties of the Voucher Class Group 
    ''' entity are valid
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function InternalIsValid() As Boolean
        ' A duplicate group is checked before the required-group rule. Either failure leaves the
        ' function returning False.
        If ExistInGroupList() Then
            RaiseEvent InvalidEntry(ErrorMessages.GroupValue, ErrorMessages.MsgInvalidEntry, Convert.ToString(ClassGroup))
            Exit Function
        End If
        ' A missing group is reported only when the owner of the owning VoucherClass fails its own
        ' InternalIsValid.
        If Not CType(View.Owner, VoucherClass).Owner.InternalIsValid() AndAlso ClassGroup Is Nothing Then
            GoTo RaiseMessage
        End If


        Return True
' Reached only through GoTo. Return True above keeps valid entries from falling into it, and after
' the event the function returns False.
RaiseMessage:
        RaiseEvent RequiredFieldEmpty(ErrorMessages.GroupValue)
    End Function
    ''' <summary>
    ''' Checks whether the selected group for the item is already 
    ''' included in the DelegateView or not. 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ExistInGroupList() As Boolean
        ' Scans every row of the underlying table, not only the rows the DataView shows, and
        ' compares group ids as strings. The first row with the same id returns True, and no match
        ' returns the default False.
        For Each row As DataRow In View.DataView.Table.Rows

            If row.RowState <> DataRowState.Deleted _
                AndAlso StringEx.SafeString(row.Item(View.ClassGroupID)) _
                = mData(colBaseMetaData, View.ClassGroupID) Then

                Return True
            End If
        Next
    End Function
#End Region

    Protected Overrides Function GetView() As IBaseView
        Return m_View
    End Function

#Region "Operations"
    Public Overrides Function GetXML() As String
        Return ""
    End Function
#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

End Class
#End Region

#Region "Class: VoucherClassGroupView"
<Serializable()> _
Partial Public Class VoucherClassGroupView : Inherits BaseChildView : Implements IVoucherClassGroupView
#Region "Constructors"
    ''' <summary>
    ''' VoucherClass Owner is being passed to its Delegate as it is being called
    ''' as a PropertyView of VoucherClass
    ''' </summary>
    ''' <param name="owner"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal owner As VoucherClass, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "VoucherClassGroup", "RecID")
    End Sub
    Public Sub New(ByVal owner As VoucherClass)
        MyBase.New(owner, "VoucherClassGroup", "RecID")
    End Sub
    Public Sub New()
        MyBase.New(Nothing, "VoucherClassGroup", "RecID")
        IsLoaded = True
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns the field in the DelegateView of the owner.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' ClassID ties each group row to its voucher class.
            Return "ClassID"
        End Get
    End Property
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' This function is used only to convert IBaseEntity into respective Entity. 
    ''' </summary>
    ''' <param name="row"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New VoucherClassGroup(Me, row)
    End Function
#End Region

    ''' <summary>
    ''' Overridden with an empty body, so Delete on this view removes nothing.
    ''' </summary>
    Public Overrides Sub Delete()

    End Sub
#Region " Column names "
    Public ReadOnly Property ClassGroupID() As String Implements IVoucherClassGroupView.ClassGroupID
        Get
            Return "ClassGroupID"
        End Get
    End Property

    Public ReadOnly Property Include() As String Implements IVoucherClassGroupView.Include
        Get
            Return "Include"
        End Get
    End Property

    Private ReadOnly Property OwnerOfRows() As IBaseEntity Implements IVoucherClassGroupView.Owner
        Get
            Return Owner
        End Get
    End Property
#End Region

End Class
#End Region

#Region "Class: VoucherClassLedger"
<Serializable()> _
Partial Public Class VoucherClassLedger : Inherits BaseChildEntity : Implements IVoucherClassLedger
    ''' <summary>Validation failures, for the screen to show (field, message, value).</summary>
    Public Event InvalidEntry(ByVal field As String, ByVal message As String, ByVal value As String)
    Public Event RequiredFieldEmpty(ByVal field As String)
    ''' <summary>The texts the validation events carry.</summary>
    Private Shadows Class ErrorMessages : Inherits EntityErrorMessages : End Class
    Public Event CustomError(ByVal title As String, ByVal message As String)

    ''' <summary>The company settings the ledger's checks read: VAT applies when the company uses VAT.</summary>
    Private NotInheritable Class Masters
        Public ReadOnly Property VATApplicable() As Boolean
            Get
                Return BELMEVELInstance IsNot Nothing AndAlso BELMEVELInstance.Features IsNot Nothing AndAlso BELMEVELInstance.Features.UseIndianVAT
            End Get
        End Property
    End Class

    ''' <summary>The settings of the company the ledger's voucher type belongs to.</summary>
    Private ReadOnly Property m_MasterParent() As Object
        Get
            Return New Masters()
        End Get
    End Property
#Region "Constructors"
    Public Sub New(ByVal _view As VoucherClassLedgerView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub
    Public Sub New(ByVal _view As VoucherClassLedgerView)
        MyBase.New(_view)
    End Sub
#End Region

#Region "Properties"
    Public Shadows ReadOnly Property View() As IVoucherClassLedgerView Implements IVoucherClassLedger.View
        Get
            Return CType(MyBase.View, VoucherClassLedgerView)
        End Get
    End Property
    Public Property IsDefault() As Boolean Implements IVoucherClassLedger.IsDefault
        Get
            Return mData(colBaseMetaData, View.IsDefault)
        End Get
        Set(ByVal Value As Boolean)
            SetValueToCell(colBaseMetaData, View.IsDefault, Value)
        End Set
    End Property
    Public Property IsPercentSign() As Boolean Implements IVoucherClassLedger.IsPercentSign
        Get
            Return mData(colBaseMetaData, View.IsPercent)
        End Get
        Set(ByVal Value As Boolean)
            SetValueToCell(colBaseMetaData, View.IsPercent, Value)
        End Set
    End Property
    Public Property LedgerFromItem() As Boolean Implements IVoucherClassLedger.LedgerFromItem
        Get
            Return mData(colBaseMetaData, View.LedgerFromItem)
        End Get
        Set(ByVal Value As Boolean)
            SetValueToCell(colBaseMetaData, View.LedgerFromItem, Value)
        End Set
    End Property
    Public Property OverrideUsingItemDefault() As Boolean Implements IVoucherClassLedger.OverrideUsingItemDefault
        Get
            Return mData(colBaseMetaData, View.OverrideDefault)
        End Get
        Set(ByVal Value As Boolean)
            SetValueToCell(colBaseMetaData, View.OverrideDefault, Value)
        End Set
    End Property
    Public Property Percentage() As Decimal Implements IVoucherClassLedger.Percentage
        Get
            Return mData(colBaseMetaData, View.Percent)
        End Get
        Set(ByVal Value As Decimal)
            SetValueToCell(colBaseMetaData, View.Percent, Value)
        End Set
    End Property
    Public Property RemoveIfZero() As Boolean Implements IVoucherClassLedger.RemoveIfZero
        Get
            Return mData(colBaseMetaData, View.RemoveIfZero)
        End Get
        Set(ByVal Value As Boolean)
            SetValueToCell(colBaseMetaData, View.RemoveIfZero, Value)
        End Set
    End Property
    Public Property RoundingLimit() As Decimal Implements IVoucherClassLedger.RoundingLimit
        Get
            Return mData(colBaseMetaData, View.RoundingLimit)
        End Get
        Set(ByVal Value As Decimal)
            SetValueToCell(colBaseMetaData, View.RoundingLimit, Value)
        End Set
    End Property
    Public Property RoundingMethods() As eRoundingMethods Implements IVoucherClassLedger.RoundingMethods
        Get
            Return mData(colBaseMetaData, View.RoundingMethod)
        End Get
        Set(ByVal Value As eRoundingMethods)
            SetValueToCell(colBaseMetaData, View.RoundingMethod, Value)
        End Set
    End Property
    Public Property TaxClassification() As eTaxClassification Implements IVoucherClassLedger.TaxClassification
        Get
            Return mData(colBaseMetaData, View.TaxClass)
        End Get
        Set(ByVal Value As eTaxClassification)
            SetValueToCell(colBaseMetaData, View.TaxClass, Value)
        End Set
    End Property
    Public Property TypeOfCalculation() As eTypeOfCalculations Implements IVoucherClassLedger.TypeOfCalculation
        Get
            Return mData(colBaseMetaData, View.TypeOfCalculation)
        End Get
        Set(ByVal Value As eTypeOfCalculations)
            SetValueToCell(colBaseMetaData, View.TypeOfCalculation, Value)
        End Set
    End Property
    Public Property ClassLedger() As ILedger Implements IVoucherClassLedger.ClassLedger
        Get
            ' A ZERO_VALUE ledger id means no ledger is set, and the getter then returns Nothing.
            ' Otherwise the ledger is looked up by id in the ledger table.
            If mData(colBaseMetaData, View.LedgerID) <> ZERO_VALUE Then
                Return CType(New LedgerView().GetByPrimaryKey(mData(colBaseMetaData, View.LedgerID)), ILedger)
            End If
        End Get
        Set(ByVal Value As ILedger)
            SetValueToCell(colBaseMetaData, View.LedgerID, Value)
        End Set
    End Property
    Public Property UnitID() As Integer Implements IVoucherClassLedger.UnitID
        Get
            Return mData(colBaseMetaData, View.UnitID)
        End Get
        Set(ByVal Value As Integer)
            SetValueToCell(colBaseMetaData, View.UnitID, Value)
        End Set
    End Property
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Checks whether the Ledger Account contains the searched item
    ''' </summary>
    ''' <param name="LedgerID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Contains(ByVal LedgerID As Integer) As Boolean Implements IVoucherClassLedger.Contains
        ' Returns True only on an exact ledger id match. Any other id falls through to the default
        ' False.
        If LedgerID = mData(colBaseMetaData, View.LedgerID) Then
            Return True
        End If
    End Function
    ''' <summary>
    ''' Save a Voucher Class Ledger into delegate data
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub Save(ByVal Id As Integer)
        ' InternalSave must run first. It writes the row through the view and stores the
        ' returned key in ClassID, which MyBase.Save then receives. Both calls share one
        ' transaction, and any exception goes to DBRollback.
        DBStart()
        Try
            InternalSave(Id)
            MyBase.Save(ClassID)
            DBCommit()
        Catch ex As Exception
            DBRollback(ex)
        End Try
    End Sub
    Public Overrides Function IsValid() As Boolean
        Return (InternalIsValid() AndAlso MyBase.IsValid)
    End Function
    Private Function InternalIsValid() As Boolean
        ' The checks run in this order, and the first failure raises its event and returns False:
        ' a conflicting default ledger, a duplicate additional ledger, a missing ledger, then the
        ' VAT tax class.
        If ExistInDefaultLedgerList() Then
            RaiseEvent InvalidEntry(ErrorMessages.LedgerName, ErrorMessages.MsgInvalidEntry, Convert.ToString(ClassLedger))
            Exit Function
        End If
        If ExistInAdditionalLedgerList() Then
            RaiseEvent InvalidEntry(ErrorMessages.LedgerName, ErrorMessages.MsgInvalidEntry, Convert.ToString(ClassLedger))
            Exit Function
        End If
        ' A missing ledger is reported only when the owner of the owning VoucherClass fails its
        ' own InternalIsValid. Otherwise an empty ledger passes this step.
        If Not CType(View.Owner, VoucherClass).Owner.InternalIsValid() AndAlso ClassLedger Is Nothing Then
            GoTo RaiseMessage
        End If
        If Not ValidVATorTaxClass() Then
            Exit Function
        End If
        Return True
' Reached only through GoTo. Return True above keeps valid entries from falling into it, and after
' the event is raised the function returns False.
RaiseMessage:
        RaiseEvent RequiredFieldEmpty(ErrorMessages.LedgerName)
    End Function
    ''' <summary>The record's key as its last save returned it.</summary>
    Private ClassID As Integer

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        Dim cSQL As String
        ' An empty string from the view's write means no key came back. ClassID then keeps its old value
        ' and False is returned.
        mView.UpdateBaseView(Me) : cSQL = If(PrimaryKey > 0, CStr(PrimaryKey), "")
        If cSQL <> "" Then
            ClassID = cSQL
            Return True
        End If
        Return False

    End Function
#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Checks whether another default ledger is already 
    ''' included in the DelegateView or not. 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ExistInDefaultLedgerList() As Boolean
        ' A conflict is a default row that holds a different ledger. Take one default row for
        ' ledger 5: an entity for ledger 7 fails and an entity for ledger 5 passes. While a
        ' default row exists, only that same ledger passes this check, whatever this entity's own
        ' IsDefault flag is.
        For Each row As DataRow In View.DataView.Table.Rows
            If row.RowState <> DataRowState.Deleted _
                AndAlso CBool(row.Item(View.IsDefault)) = True _
                AndAlso StringEx.SafeString(row.Item(View.LedgerID)) _
                <> mData(colBaseMetaData, View.LedgerID) Then

                Return True
            End If
        Next
    End Function
    ''' <summary>
    ''' Checks whether the selected ledger is already 
    ''' included in the DelegateView as an additional ledger or not. 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExistInAdditionalLedgerList() As Boolean
        ' A conflict is a non-default row that holds the same ledger id. Ids are compared as
        ' strings, with the cell read through StringEx.SafeString.
        For Each row As DataRow In View.DataView.Table.Rows
            If row.RowState <> DataRowState.Deleted _
                AndAlso CBool(row.Item(View.IsDefault)) = False _
                AndAlso StringEx.SafeString(row.Item(View.LedgerID)) _
                = mData(colBaseMetaData, View.LedgerID) Then

                Return True
            End If
        Next
    End Function
    ''' <summary>
    ''' Checks whether a particular tax class is legible for the item or not
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidVATorTaxClass() As Boolean
        ' The ledger is rejected only when every part holds: the voucher nature is VAT input or
        ' VAT output, VAT is applicable in Masters, the voucher type is not a retail or credit
        ' invoice, and the tax class contradicts the VAT class. For example, a Standard VAT class
        ' with an Exempt ledger fails, and so does a non-Standard VAT class with a None ledger,
        ' while a Standard class with a None ledger passes. Both nature checks are evaluated,
        ' since Or does not short-circuit.
        If (VoucherClass.IsVATInput(CType(View.Owner, VoucherClass).Owner.VoucherNature) _
            Or (VoucherClass.IsVATOutput(CType(View.Owner, VoucherClass).Owner.VoucherNature))) _
            AndAlso CType(m_MasterParent, Masters).VATApplicable = True _
            AndAlso (CType(View.Owner, VoucherClass).Owner _
                     Is Nothing OrElse Not CType(View.Owner, VoucherClass).Owner.IsRetailOrCreditInvoice) _
            AndAlso ((TaxClassification = eTaxClassification.Exempt _
                        AndAlso CType(View.Owner, VoucherClass).Owner.VATClass = eVATClass.Standard) _
            OrElse (TaxClassification = eTaxClassification.None _
                    AndAlso CType(View.Owner, VoucherClass).Owner.VATClass <> eVATClass.Standard)) Then

            RaiseEvent CustomError(ErrorMessages.CustomMessage, ErrorMessages.InvalidVATTaxClass)
            Return False
        End If
        Return True
    End Function
#End Region

    Protected Overrides Function GetView() As IBaseView
        Return m_View
    End Function

#Region "Operations"
    Public Overrides Function GetXML() As String
        Return ""
    End Function
#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

End Class
#End Region

#Region "Class: VoucherClassLedgerView"
<Serializable()> _
Partial Public Class VoucherClassLedgerView : Inherits BaseChildView : Implements IVoucherClassLedgerView
#Region "Constructors"
    ''' <summary>
    ''' VoucherClass Owner is being passed to its Delegate as it is being called
    ''' as a PropertyView of VoucherClass
    ''' </summary>
    ''' <param name="owner"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal owner As VoucherClass, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "VoucherClassLedger", "RecID")
    End Sub
    Public Sub New(ByVal owner As VoucherClass)
        MyBase.New(owner, "VoucherClassLedger", "RecID")
    End Sub
    Public Sub New()
        MyBase.New(Nothing, "VoucherClassLedger", "RecID")
        IsLoaded = True
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns the field in the DelegateView of the owner.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            ' ClassID ties each ledger row to its voucher class.
            Return "ClassID"
        End Get
    End Property
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' This function is used only to convert IBaseEntity into respective Entity. 
    ''' </summary>
    ''' <param name="row"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New VoucherClassLedger(Me, row)
    End Function
#End Region

    ''' <summary>
    ''' Overridden with an empty body, so Delete on this view removes nothing.
    ''' </summary>
    Public Overrides Sub Delete()

    End Sub
#Region " Column names "
    Public ReadOnly Property IsDefault() As String Implements IVoucherClassLedgerView.IsDefault
        Get
            Return "IsDefault"
        End Get
    End Property

    Public ReadOnly Property IsPercent() As String Implements IVoucherClassLedgerView.IsPercent
        Get
            Return "IsPercent"
        End Get
    End Property

    Public ReadOnly Property LedgerFromItem() As String Implements IVoucherClassLedgerView.LedgerFromItem
        Get
            Return "LedgerFromItem"
        End Get
    End Property

    Public ReadOnly Property LedgerID() As String Implements IVoucherClassLedgerView.LedgerID
        Get
            Return "LedgerID"
        End Get
    End Property

    Public ReadOnly Property OverrideDefault() As String Implements IVoucherClassLedgerView.OverrideDefault
        Get
            Return "OverrideDefault"
        End Get
    End Property

    Public ReadOnly Property Percent() As String Implements IVoucherClassLedgerView.Percent
        Get
            Return "Percent"
        End Get
    End Property

    Public ReadOnly Property RemoveIfZero() As String Implements IVoucherClassLedgerView.RemoveIfZero
        Get
            Return "RemoveIfZero"
        End Get
    End Property

    Public ReadOnly Property RoundingLimit() As String Implements IVoucherClassLedgerView.RoundingLimit
        Get
            Return "RoundingLimit"
        End Get
    End Property

    Public ReadOnly Property RoundingMethod() As String Implements IVoucherClassLedgerView.RoundingMethod
        Get
            Return "RoundingMethod"
        End Get
    End Property

    Public ReadOnly Property TaxClass() As String Implements IVoucherClassLedgerView.TaxClass
        Get
            Return "TaxClass"
        End Get
    End Property

    Public ReadOnly Property TypeOfCalculation() As String Implements IVoucherClassLedgerView.TypeOfCalculation
        Get
            Return "TypeOfCalculation"
        End Get
    End Property

    Public ReadOnly Property UnitID() As String Implements IVoucherClassLedgerView.UnitID
        Get
            Return "UnitID"
        End Get
    End Property

    Private ReadOnly Property OwnerOfRows() As IBaseEntity Implements IVoucherClassLedgerView.Owner
        Get
            Return Owner
        End Get
    End Property
#End Region

End Class
#End Region

#Region "Class: VoucherClassView"
<Serializable()> _
Partial Public Class VoucherClassView : Inherits BaseChildView : Implements IVoucherClassView
#Region "Constructors"
    ''' <summary>
    ''' VoucherType Owner is being passed to its Delegate as it is being called
    ''' as a PropertyView of VoucherType
    ''' </summary>
    ''' <param name="owner"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal owner As VoucherTypes, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "VoucherClass", "ClassID")
    End Sub

    Public Sub New(ByVal owner As VoucherTypes)
        MyBase.New(owner, "VoucherClass", "ClassID")
    End Sub
    Public Sub New()
        MyBase.New(Nothing, "VoucherClass", "ClassID")
        ' With no owner there are no rows to load, so the view is marked as loaded at once.
        IsLoaded = True
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns the field in the DelegateView of the owner.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "VTypeID"
        End Get
    End Property
#End Region

#Region "Populate Member Function"
    ''' <summary>
    ''' Loads each entity of the object from the Database
    ''' </summary>
    ''' <param name="id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        ' Builds the class from its id, whereas GetEntityFromDataRow builds it from a row already
        ' loaded.
        Return New VoucherClass(Me, id)
    End Function
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' This function is used only to convert IBaseEntity into respective Entity. 
    ''' </summary>
    ''' <param name="row"></param>
    ''' <returns></returns>
    ''' <remarks>It is up to the developer to convert IBaseEntity 
    ''' into respectiveEntity</remarks>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New VoucherClass(Me, row)
    End Function
    ''' <summary>
    ''' Add a new Voucher Class into DelegateView
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateVoucherClass() As IVoucherClass Implements IVoucherClassView.CreateVoucherClass
        Return CType(CreateEntity(), IVoucherClass)
    End Function
#End Region

    ''' <summary>The key of the voucher type whose classes the view holds.</summary>
    Private ReadOnly Property m_Data() As Object
        Get
            If Owner Is Nothing Then Return 0
            Return Owner.PrimaryKey
        End Get
    End Property

    ''' <summary>The view of the voucher type that owns the classes.</summary>
    Private ReadOnly Property OwnerView() As BaseView
        Get
            If Owner Is Nothing Then Return Nothing
            Return Owner.mView
        End Get
    End Property

    ''' <summary>The first class of the voucher type with this key (Nothing when it has none).</summary>
    Public Function GetRowByVTypeId(ByVal vTypeId As Integer) As VoucherClass
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT * FROM VoucherClass WHERE VTypeID = @p0", vTypeId)
        If dt.Rows.Count = 0 Then Return Nothing
        Return New VoucherClass(Me, dt.Rows(0))
    End Function

    Public Overrides Sub Delete()
        ' The whole delete runs as one transaction. An empty result from
        ' SQLFactory.DeleteVoucherClass ends the method before any owner rows are processed.
        DBStart()
        Try
            Dim cSQL As String = SQLFactory.DeleteVoucherClass(CInt(m_Data))
            If cSQL = "" Then
                DBCommit()
                Exit Sub
            End If
            Dim drEach As DataRow
            ' Each row of the owning VoucherTypeView passes its ClassID on. An exception on any
            ' row rolls back the whole delete.
            For Each drEach In OwnerView.DataView.Table.Rows
                DeleteVoucherClass(drEach(CType(OwnerView, VoucherTypeView).ClassID))
            Next
            DBCommit()
        Catch ex As Exception
            DBRollback(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs inside the caller's transaction, so a failure here is undone together with the class
    ''' delete.
    ''' </summary>
    Private Sub DeleteVoucherClass(ByVal mRecID As Integer)
        Err.Description = SQLFactory.DeleteVtypeView(mRecID)
        If Err.Description = "" Then
            Exit Sub
        End If
        Throw New Exception(Err.Description)
    End Sub
End Class
#End Region
