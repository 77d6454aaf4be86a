' Defines the voucher type master entity and its list view, plus the alias entity and child view
' used for account groups. VoucherTypes keeps each setting in a private field behind an interface
' property. Save and Delete demand security permissions, check the reserved name, run an add,
' update or delete-by-key command through the inherited ExecuteIDCommand, and then record the
' change in AccessInfo. Validation asks the owning view's DataView whether it is valid. Child
' views for prefix, suffix, restart numbering, class and POS ledger are built on first access with
' the voucher type as owner, and the Create methods make new child entities against those views.
' Both view classes turn data rows into entities through GetEntityFromDataRow.
Imports System.XML
Imports System.Data
Imports Microsoft.VisualBasic
Imports BELMEVEL.BaseClasses
Imports BELMEVEL.Data.DataAccess
Imports BELMEVEL.Datasets
Imports log4net
Imports BELMEVEL.Common.Security
Imports Extension

''' <summary>
''' Voucher type master entity. Only the two constructors that take a view set mView. View, GetView,
''' IsValid and InternalIsValid all read mView, so they need an instance that was built from a
''' VoucherTypeView.
''' </summary>
<Serializable()> Public Class VoucherTypes : Inherits BaseMasterEntity : Implements BELMEVEL.IVoucherType

#Region " Class Ariables "

    Private Shared Log As ILog = log4net.LogManager.GetLogger(GetType(VoucherTypes))

    ''' <summary>
    ''' The view that created or loaded this entity. GetView hands it to the base class, and
    ''' validation reads its DataView.
    ''' </summary>
    Private mView As VoucherTypeView

    Private mVoucherTypeName As String
    Private mFormalReceipt As Boolean
    Private mIsOptional As Boolean
    Private mCommonNarration As Boolean
    Private mPrintAfterSave As Boolean
    Private mPrefillZero As Boolean
    Private mPreventDuplicates As Boolean
    Private mPromptBeforePrinting As Boolean
    Private mPrintingTemplateFileName As String
    Private mNumberOfCopies As Integer

    Private mSortPosition As Integer
    Private mPrintTitle As String
    Private mPrinterName As String

    Private mIsTaxInvoice As Boolean
    Private mAbbreviation As String
    Private mUserAbbreviation As String
    Private mDeclaration As String
    Private mMultiNarration As Boolean
    ''' <summary>
    ''' Each of these holds the child entity made by the latest matching Create call. Every new call
    ''' replaces the previous one.
    ''' </summary>
    Private mPrefix As VoucherPrefix
    Private mSuffix As VoucherSuffix
    Private mRestartNumbering As VoucherRestartNumbering
    Private mVoucherClass As VoucherClass
    Private mPOSLedger As VoucherPOSLedger
    ''' <summary>The type's child views, built on first use.</summary>
    Private mPrefixView As VoucherPrefixView, mSuffixView As VoucherSuffixView, mRestartNumberingView As VoucherRestartNumberingView
    Private mVoucherClassView As VoucherClassView, mPOSLedgerView As VoucherPOSLedgerView

    ''' <summary>
    ''' Numbering settings. This class only stores and returns them.
    ''' </summary>
    Private mAsMfgJrnl As Boolean
    Private mNumberingTypeID As BELMEVEL.eNumberingType
    Private mBeginningNumber As Integer
    Private mWidthOfNumber As Integer

    Private mEffectiveDates As Boolean

    ''' <summary>
    ''' When the name matches ReservedName, Save casts this value with DirectCast to VoucherTypes
    ''' and reads its Name, so in that case it must be a VoucherTypes.
    ''' </summary>
    Private mParentVoucherType As IVoucherType
    Private mSelectionCriteria As String
    Private mClassList As IVoucherClass
    Private mStockCategory As IStockCategory
    Private mStockGroup As IStockGroup

    Private mHideRateColumn As Boolean
    Private mHideAdditionalCost As Boolean

#End Region


#Region " Contructors "
    ''' <summary>
    ''' Wraps an existing data row. VoucherTypeView.GetEntityFromDataRow uses this constructor.
    ''' </summary>
    Public Sub New(ByVal _view As VoucherTypeView, ByVal row As DataRow)
        MyBase.New(_view, row)
        mView = _view
    End Sub

    ''' <summary>
    ''' Creates a new entity on the view with no row. VoucherTypeView.CreateVoucherType uses this
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal _view As VoucherTypeView)
        MyBase.New(_view)
        mView = _view
    End Sub

    ''' <summary>
    ''' Passes Nothing as the base view and leaves mView unset.
    ''' </summary>
    Public Sub New()
        MyBase.New(CType(Nothing, BaseView))
    End Sub

    Public ReadOnly Property View() As IVoucherTypeView Implements IVoucherType.View
        Get
            Return Me.mView
        End Get
    End Property
    Public Property HideRateColumn() As Boolean Implements IVoucherType.HideRateColumn
        Get
            Return mHideRateColumn
        End Get
        Set(ByVal value As Boolean)
            mHideRateColumn = value
        End Set
    End Property

    Public Property HideAdditionalCost() As Boolean Implements IVoucherType.HideAdditionalCost
        Get
            Return mHideAdditionalCost
        End Get
        Set(ByVal value As Boolean)
            mHideAdditionalCost = value
        End Set
    End Property


    ''' <summary>
    ''' Private, so it can only be reached through IVoucherType. It is True only when Name equals
    ''' the text form of the hash code of the ExciseRG1General enum member.
    ''' </summary>
    Private ReadOnly Property SystemDefined As Boolean Implements IVoucherType.SystemDefined
        Get
            Return Me.Name.Equals(eVoucherType.ExciseRG1General.GetHashCode().ToString())
        End Get
    End Property

    ''' <summary>
    ''' Appends the current company's key straight after the trimmed name, with no separator. For
    ''' example, name " Sales " and key "K1" give "SalesK1", so two types whose names differ only in
    ''' outer spaces share one RemoteID.
    ''' </summary>
    Public Overloads ReadOnly Property RemoteID() As String Implements IVoucherType.RemoteID
        Get
            Return Me.VoucherTypeName.Trim & Singleton.BELMEVELInstance.Company.Key
        End Get
    End Property

    ''' <summary>
    ''' Private wrapper over the inherited AlterIDm value.
    ''' </summary>
    Private Property AlterID() As Integer
        Get
            Return Me.AlterIDm
        End Get
        Set(ByVal Value As Integer)
            Me.AlterIDm = Value
        End Set
    End Property


    Public Overloads Property Abbreviation() As String Implements IVoucherType.Abbreviation
        Get
            Return mAbbreviation
        End Get
        Set(ByVal Value As String)
            mAbbreviation = Value
        End Set
    End Property
    Public Overloads Property AsMfgJrnl() As Boolean Implements IVoucherType.AsMfgJrnl
        Get
            Return mAsMfgJrnl
        End Get
        Set(ByVal Value As Boolean)
            mAsMfgJrnl = Value
        End Set
    End Property
    Public Overloads Property BeginningNumber() As Integer Implements IVoucherType.BeginningNumber
        Get
            Return mBeginningNumber
        End Get
        Set(ByVal Value As Integer)
            mBeginningNumber = Value
        End Set
    End Property
    Public Overloads Property CommonNarration() As Boolean Implements IVoucherType.CommonNarration
        Get
            Return mCommonNarration
        End Get
        Set(ByVal Value As Boolean)
            mCommonNarration = Value
        End Set
    End Property
    Public Overloads Property Declaration() As String Implements IVoucherType.Declaration
        Get
            Return mDeclaration
        End Get
        Set(ByVal Value As String)
            mDeclaration = Value
        End Set
    End Property
    Public Overloads Property EffectiveDates() As Boolean Implements IVoucherType.EffectiveDates
        Get
            Return Me.mEffectiveDates
        End Get
        Set(ByVal Value As Boolean)
            Me.mEffectiveDates = Value
        End Set
    End Property
    Public Overloads Property FormalReceipt() As Boolean Implements IVoucherType.FormalReceipt
        Get
            Return mFormalReceipt
        End Get
        Set(ByVal Value As Boolean)
            mFormalReceipt = Value
        End Set
    End Property
    Public Overloads Property IsOptional() As Boolean Implements IVoucherType.IsOptional
        Get
            Return mIsOptional
        End Get
        Set(ByVal Value As Boolean)
            mIsOptional = Value
        End Set
    End Property
    Public Overloads Property IsTaxInvoice() As Boolean Implements IVoucherType.IsTaxInvoice
        Get
            Return mIsTaxInvoice
        End Get
        Set(ByVal Value As Boolean)
            mIsTaxInvoice = Value
        End Set
    End Property
    Public Overloads Property MultiNarration() As Boolean Implements IVoucherType.MultiNarration
        Get
            Return mMultiNarration
        End Get
        Set(ByVal Value As Boolean)
            mMultiNarration = Value
        End Set
    End Property
    Public Overloads Property NumberingTypeID() As BELMEVEL.eNumberingType Implements IVoucherType.NumberingTypeID
        Get
            Return mNumberingTypeID
        End Get
        Set(ByVal Value As BELMEVEL.eNumberingType)
            mNumberingTypeID = Value
        End Set
    End Property
    Public Overloads Property PrefillZero() As Boolean Implements IVoucherType.PrefillZero
        Get
            Return Me.mPrefillZero
        End Get
        Set(ByVal Value As Boolean)
            Me.mPrefillZero = Value
        End Set
    End Property
    Public Overloads Property PreventDuplicates() As Boolean Implements IVoucherType.PreventDuplicates
        Get
            Return mPreventDuplicates
        End Get
        Set(ByVal Value As Boolean)
            mPreventDuplicates = Value
        End Set
    End Property
    Public Overloads Property PrintAfterSave() As Boolean Implements IVoucherType.PrintAfterSave
        Get
            Return Me.mPrintAfterSave
        End Get
        Set(ByVal Value As Boolean)
            Me.mPrintAfterSave = Value
        End Set
    End Property
    Public Overloads Property PromptBeforePrinting() As Boolean Implements IVoucherType.PromptBeforePrinting
        Get
            Return Me.mPromptBeforePrinting
        End Get
        Set(ByVal Value As Boolean)
            Me.mPromptBeforePrinting = Value
        End Set
    End Property
    Public Overloads Property PrintTitle() As String Implements IVoucherType.PrintTitle
        Get
            Return Me.mPrintTitle
        End Get
        Set(ByVal Value As String)
            Me.mPrintTitle = Value
        End Set
    End Property
    Public Overloads Property PrinterName() As String Implements IVoucherType.PrinterName
        Get
            Return Me.mPrinterName
        End Get
        Set(ByVal Value As String)
            Me.mPrinterName = Value
        End Set
    End Property
    Public Overloads Property PrintingTemplateFileName() As String Implements IVoucherType.PrintingTemplateFileName
        Get
            Return Me.mPrintingTemplateFileName
        End Get
        Set(ByVal Value As String)
            Me.mPrintingTemplateFileName = Value
        End Set
    End Property
    Public Overloads Property SortPosition() As Integer Implements IVoucherType.SortPosition
        Get
            Return Me.mSortPosition
        End Get
        Set(ByVal Value As Integer)
            Me.mSortPosition = Value
        End Set
    End Property
    Public Overloads Property UserAbbreviation() As String Implements IVoucherType.UserAbbreviation
        Get
            Return Me.mUserAbbreviation
        End Get
        Set(ByVal Value As String)
            Me.mUserAbbreviation = Value
        End Set
    End Property
    Public Overloads Property WidthOfNumber() As Integer Implements IVoucherType.WidthOfNumber
        Get
            Return mWidthOfNumber
        End Get
        Set(ByVal Value As Integer)
            mWidthOfNumber = Value
        End Set
    End Property
    Public Property NumberOfCopies() As Integer Implements IVoucherType.NumberOfCopies
        Get
            Return Me.mNumberOfCopies
        End Get
        Set(ByVal Value As Integer)
            Me.mNumberOfCopies = Value
        End Set
    End Property
    Public Property VoucherTypeName() As String Implements IVoucherType.VoucherTypeName
        Get
            Return Me.mVoucherTypeName
        End Get
        Set(ByVal Value As String)
            Me.mVoucherTypeName = Value
        End Set
    End Property
    ''' <summary>
    ''' Name the type is protected under. Both comparisons with VoucherTypeName ignore case. A match
    ''' lets Save skip the alter permission check, restricts when Save is allowed, and makes Delete
    ''' refuse.
    ''' </summary>
    Public Property ReservedName As String
    Private mUseForExciseTraderInvoice As Boolean
    Private mUseForExciseManufacturing As Boolean
    Private mUseForPOS As Boolean
    Private mUseForProcessJournal As Boolean
    Public Property UseForExciseTraderInvoice As Boolean Implements IVoucherType.UseForExciseTraderInvoice
        Get
            Return Me.mUseForExciseTraderInvoice
        End Get
        Set(ByVal value As Boolean)
            Me.mUseForExciseTraderInvoice = value
        End Set
    End Property
    Public Property UseForExciseManufacturing As Boolean Implements IVoucherType.UseForExciseManufacturing
        Get
            Return Me.mUseForExciseManufacturing
        End Get
        Set(ByVal value As Boolean)
            Me.mUseForExciseManufacturing = value
        End Set
    End Property
    Public Property UseForPOS As Boolean Implements IVoucherType.UseForPOS
        Get
            Return Me.mUseForPOS
        End Get
        Set(ByVal value As Boolean)
            Me.mUseForPOS = value
        End Set
    End Property
    Public Property UseForProcessJournal As Boolean Implements IVoucherType.UseForProcessJournal
        Get
            Return Me.mUseForProcessJournal
        End Get
        Set(ByVal value As Boolean)
            Me.mUseForProcessJournal = value
        End Set
    End Property

    Private mSalesGodown As IGodown
    Public Property SalesGodown As IGodown Implements IVoucherType.SalesGodown
        Get
            Return Me.mSalesGodown
        End Get
        Set(ByVal value As IGodown)
            Me.mSalesGodown = value
        End Set
    End Property

    Private mSalesPriceLevel As IPriceLevel
    Public Property SalesPriceLevel As IPriceLevel Implements IVoucherType.SalesPriceLevel
        Get
            Return Me.mSalesPriceLevel
        End Get
        Set(ByVal value As IPriceLevel)
            Me.mSalesPriceLevel = value
        End Set
    End Property
    Public Property ParentVoucherType() As IVoucherType Implements IVoucherType.ParentVoucherType
        Get
            Return Me.mParentVoucherType
        End Get
        Set(ByVal Value As IVoucherType)
            Me.mParentVoucherType = Value
        End Set
    End Property
    ''' <summary>
    ''' Reading VoucherClass here builds the class view if it does not exist yet.
    ''' </summary>
    Public ReadOnly Property HasVoucherClass() As Boolean
        Get
            ' It is True as
            ' soon as CreateClassRow has added a child, even before saving.
            Return 0 < CType(Me.VoucherClass, VoucherClassView).ChildList.Count
        End Get
    End Property
    ''' <summary>
    ''' The getter rebuilds VClassIDs from the class view on every read, so a value assigned through
    ''' the setter is replaced on the next read.
    ''' </summary>
    Public Property ExistingClassIDs() As String
        Get
            VClassID()
            Return Me.VClassIDs
        End Get
        Set(ByVal Value As String)
            Me.VClassIDs = Value
        End Set
    End Property
    Public Property ClassList() As IVoucherClass Implements IVoucherType.ClassList
        Get
            Return Me.mClassList
        End Get
        Set(ByVal Value As IVoucherClass)
            Me.mClassList = Value
        End Set
    End Property
    Public Property VClassIDs() As String
    ''' <summary>
    ''' Builds a comma-separated list of the class view's child IDs with a trailing comma. For
    ''' example, classes 3 and 8 give "3,8,", and no classes give an empty string.
    ''' </summary>
    Private Sub VClassID()
        Me.VClassIDs = String.Empty
        For Each VoucherClass As VoucherClass In CType(Me.VoucherClass, VoucherClassView).ChildList
            Me.VClassIDs &= VoucherClass.VoucherClassID & ","
        Next
    End Sub
    Public Property SelectionCriteria() As String Implements IVoucherType.SelectionCriteria
        Get
            Return Me.mSelectionCriteria
        End Get
        Set(ByVal value As String)
            Me.mSelectionCriteria = value
        End Set
    End Property
    Public Property StockCategory() As IStockCategory Implements IVoucherType.StockCategory
        Get
            Return Me.mStockCategory
        End Get
        Set(ByVal value As IStockCategory)
            Me.mStockCategory = value
        End Set
    End Property
    Public Property StockGroup() As IStockGroup Implements IVoucherType.StockGroup
        Get
            Return Me.mStockGroup
        End Get
        Set(ByVal value As IStockGroup)
            Me.mStockGroup = value
        End Set
    End Property
#End Region


#Region " Public Methods "
    ''' <summary>
    ''' Order matters here: the enterprise entry permission is demanded first, then alter permission
    ''' (for non-reserved names), then validity, then the reserved-name rule, and only after all of
    ''' these does the command run.
    ''' </summary>
    Public Overloads Overrides Sub Save()
        SecurityHelper.DemandPermission(SecurityPermission.EnterPriseUseEntryAccess)

        ' A type whose name equals ReservedName, ignoring case, skips the alter-master permission
        ' demand. Every other type must pass it.
        If String.IsNullOrEmpty(ReservedName) OrElse Not VoucherTypeName.ToLower() = ReservedName.ToLower() Then
            HasPermissionToSave()
        End If
        If InternalIsValid() Then
            ' A reserved name may only be saved when the parent type's Name is
            ' "LinkedVoucherType". Otherwise the save stops before any command runs.
            If ReservedName IsNot Nothing AndAlso VoucherTypeName.ToLower() = ReservedName.ToLower() AndAlso DirectCast(ParentVoucherType, VoucherTypes).Name <> "LinkedVoucherType" AndAlso ReservedName <> "" Then
                Throw New BELMEVELException("ReservedNameViolated")
            End If
            If InternalSave() Then
                ' After the command runs, AccessInfo receives the name, the entity type and the
                ' command just executed, which PromptCommand reads from LastCommand.
                AccessInfo.UpdateMasterInfo(Me.Name, Me.GetType(), PromptCommand)
            Else
                Throw New BELMEVELException("SaveFailed")
            End If
        Else
            ' An invalid data view ends in the generic SaveFailed message. Only IsValid turns
            ' constraint violations into specific messages.
            Throw New BELMEVELException("SaveFailed")
        End If
    End Sub
    ''' <summary>
    ''' Saves a copy of this type under another name and leaves this instance unchanged.
    ''' </summary>
    Public Overloads Sub SaveAs(ByVal newName As String) Implements IVoucherType.SaveAs
        SecurityHelper.DemandPermission(SecurityPermission.EnterPriseUseEntryAccess)
        Try
            ' MemberwiseClone makes a shallow copy. The copy shares this instance's view, child
            ' views and referenced objects, and only its VoucherTypeName is changed.
            Dim obj As VoucherTypes = Me.MemberwiseClone
            obj.VoucherTypeName = newName
            obj.Save()
        Catch exp As Exception
            ' A bare Throw rethrows the original exception with its stack trace.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Demands enterprise entry access and then delete access before any other check runs.
    ''' </summary>
    Public Overloads Overrides Sub Delete()
        SecurityHelper.DemandPermission(SecurityPermission.EnterPriseUseEntryAccess)
        Me.HasPermissionToDelete()
        ' Unlike Save, this rule has no exception for a linked parent, so a type whose name
        ' matches ReservedName can never be deleted here.
        If ReservedName IsNot Nothing AndAlso VoucherTypeName.ToLower() = ReservedName.ToLower() Then
            Throw New BELMEVELException("ReservedNameViolated")
        End If
        ' The row is removed through the view first. Only then is master info removed, so a
        ' failed delete leaves that info in place.
        ExecuteIDCommand(CommandOperation.DeleteByKey)
        AccessInfo.RemoveMasterInfo(Me.Name, Me.GetType())
        ' The timer interval is set before UpdateLastTime records the change for this type's Id,
        ' and the timer is started only after that call.
        OpenLedgerTimer.Interval = 5
        UpdateLastTime(UtilityLibrary.eControlName.VoucherType, Me.Id)
        OpenLedgerTimer.Start()
    End Sub
    ''' <summary>
    ''' Returns True when the data view is valid. It returns False when the view is invalid without
    ''' a constraint violation. When a constraint was violated, it demands alter permission and then
    ''' throws a message chosen from the violation's name.
    ''' </summary>
    Public Overloads Overrides Function IsValid() As Boolean

        Const VoucherTypeConstraint As String = "VoucherType_Constraint"
        Const VCTypeNameConstraint As String = "VCType_Name_Pk"

        If Me.InternalIsValid Then
            Return True
        End If

        If Not Me.mView.DataView.ConstraintViolated Then
            Return False
        End If
        ' The permission demand comes before the constraint exceptions, so a caller without alter
        ' rights gets the security failure rather than the constraint message.
        Me.HasPermissionToSave()

        ' The two constraint names map to resource messages: "VoucherType_Constraint" becomes
        ' PrimaryKeyViolated and "VCType_Name_Pk" becomes DuplicateVType.
        Select Case Me.mView.DataView.ConstraintViolationMessage
            Case VoucherTypeConstraint
                Throw New ConstraintViolationException(BELMEVELResMgr.GetString("PrimaryKeyViolated"))
            Case VCTypeNameConstraint
                Throw New ConstraintViolationException(BELMEVELResMgr.GetString("DuplicateVType"))
        End Select

    End Function
#End Region

#Region " Private Methods "
    Private Sub HasPermissionToSave()
        SecurityHelper.DemandPermission(SecurityPermission.AlterMasterAccess)
    End Sub
    Private Sub HasPermissionToDelete()
        SecurityHelper.DemandPermission(SecurityPermission.DeleteMasterAccess)
    End Sub

    ''' <summary>
    ''' Friend, so callers in the same assembly can use it. It passes the data view's
    ''' ParentVoucherTypeId to CorrectErrors and then returns the data view's own validity. Save and
    ''' IsValid both go through it.
    ''' </summary>
    Friend Function InternalIsValid() As Boolean
        Me.CorrectErrors(Me.View.DataView.ParentVoucherTypeId)
        Return Me.mView.DataView.IsValid
    End Function

    Private Sub CorrectErrors(ByVal ParentVoucherTypeID As Integer)
    End Sub

    ''' <summary>
    ''' Chooses Update for an entity that was loaded from the view and Add for a new one, then runs
    ''' that command against this entity's key.
    ''' </summary>
    Private Function InternalSave() As Boolean
        ExecuteIDCommand(If(LoadedFromView, CommandOperation.Update, CommandOperation.Add))
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Gives the base class the same view that the constructors stored.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return mView
    End Function


    ''' <summary>
    ''' Makes a new prefix entity on the prefix view, creating that view first if needed, and keeps
    ''' it in mPrefix. Unlike CreateClassRow, it adds nothing to a child list.
    ''' </summary>
    Public Function CreatePrefixRow() As BELMEVEL.IVoucherPrefix Implements BELMEVEL.IVoucherType.CreatePrefixRow
        mPrefix = New BELMEVEL.Masters.VoucherPrefix(CType(Prefix, VoucherPrefixView))


        Return mPrefix
    End Function
    ''' <summary>
    ''' The view is made once for each instance, with this type as owner, and the same object is
    ''' returned afterwards. The other child-view properties below follow this same pattern.
    ''' </summary>
    Public ReadOnly Property Prefix() As BELMEVEL.IVoucherPrefixView Implements BELMEVEL.IVoucherType.Prefix
        Get
            If mPrefixView Is Nothing Then mPrefixView = New VoucherPrefixView(Me)
            Return mPrefixView
        End Get
    End Property
    ''' <summary>
    ''' Makes a new suffix entity on the suffix view, creating that view first if needed, and stores
    ''' it in mSuffix.
    ''' </summary>
    Public Function CreateSuffixRow() As BELMEVEL.IVoucherSuffix Implements BELMEVEL.IVoucherType.CreateSuffixRow
        mSuffix = New BELMEVEL.Masters.VoucherSuffix(CType(Suffix, VoucherSuffixView))
        Return mSuffix
    End Function

    Public ReadOnly Property Suffix() As BELMEVEL.IVoucherSuffixView Implements BELMEVEL.IVoucherType.Suffix
        Get
            If mSuffixView Is Nothing Then mSuffixView = New VoucherSuffixView(Me)
            Return mSuffixView
        End Get
    End Property
    ''' <summary>
    ''' Makes a new restart-numbering entity on its child view, creating that view first if needed,
    ''' and stores it in mRestartNumbering.
    ''' </summary>
    Public Function CreateRestartNoRow() As BELMEVEL.IVoucherRestartNumbering Implements BELMEVEL.IVoucherType.CreateRestartNoRow
        mRestartNumbering = New VoucherRestartNumbering(CType(RestartNumbering, VoucherRestartNumberingView))

        Return mRestartNumbering
    End Function

    Public ReadOnly Property RestartNumbering() As BELMEVEL.IVoucherRestartNumberingView Implements BELMEVEL.IVoucherType.RestartNumbering
        Get
            If mRestartNumberingView Is Nothing Then mRestartNumberingView = New VoucherRestartNumberingView(Me)
            Return mRestartNumberingView
        End Get
    End Property
    ''' <summary>
    ''' The new class has no data row and is added to the class view's ChildList straight away. From
    ''' then on it counts in HasVoucherClass and appears in ExistingClassIDs.
    ''' </summary>
    Public Function CreateClassRow() As BELMEVEL.IVoucherClass Implements BELMEVEL.IVoucherType.CreateClassRow
        mVoucherClass = New VoucherClass(CType(VoucherClass, VoucherClassView), CType(Nothing, DataRow))
        CType(VoucherClass, VoucherClassView).ChildList.Add(mVoucherClass)
        Return mVoucherClass
    End Function

    Public ReadOnly Property VoucherClass() As BELMEVEL.IVoucherClassView Implements BELMEVEL.IVoucherType.VoucherClass
        Get
            If mVoucherClassView Is Nothing Then mVoucherClassView = New VoucherClassView(Me)
            Return mVoucherClassView
        End Get
    End Property

    ''' <summary>
    ''' Makes a new POS ledger entity on the POS ledger view, creating that view first if needed,
    ''' and stores it in mPOSLedger.
    ''' </summary>
    Public Function CreatePOSLedger() As BELMEVEL.IVoucherPOSLedger Implements IVoucherType.CreatePOSLedger
        mPOSLedger = New BELMEVEL.Masters.VoucherPOSLedger(CType(POSLedger, VoucherPOSLedgerView))
        Return mPOSLedger
    End Function

    Public ReadOnly Property POSLedger() As BELMEVEL.IVoucherPOSLedgerView Implements IVoucherType.POSLedger
        Get
            If mPOSLedgerView Is Nothing Then mPOSLedgerView = New VoucherPOSLedgerView(Me)
            Return mPOSLedgerView
        End Get
    End Property

    ''' <summary>
    ''' Both XML members pass straight through to the base entity.
    ''' </summary>
    Public Overloads Overrides Function LoadXML(ByVal xml As System.String) As System.Boolean
        Return MyBase.LoadXML(xml)
    End Function

    Public Overloads Overrides Function GetXML() As System.String
        Return MyBase.GetXML()
    End Function

    Protected Overrides Sub SetDefault()
    End Sub

#Region "Voucher Class Delete"

    Private Sub DeleteVoucherClass(ByVal mRecID As Integer)
        Dim objVClasses As New VoucherClassView
        Dim mrow As VoucherClass = objVClasses.GetRowByVTypeId(Me.Id)

    End Sub

#End Region
    ''' <summary>
    ''' Returns True only when Id is nonzero and GetRelatedVoucherTypes returns at least one row.
    ''' For Id 0 no query runs, Ds stays Nothing and the result is False.
    ''' </summary>
    Private Function CheckIsUsedInVoucherEntry() As Boolean
        Dim Ds As DataSet
        If Id <> 0 Then
            ' Runs the stored procedure with this type's Id bound to @p0 and places the resulting
            ' table in a new data set.
            Ds = New DataSet : Ds.Tables.Add(New DBMisc().GetDataTableSQL("EXEC GetRelatedVoucherTypes @VTypeId = @p0", Me.Id))
        End If
        If Ds IsNot Nothing AndAlso Ds.Tables(0).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(True)
    End Sub

#Region " Settings the voucher type screens read and write "
    ''' <summary>
    ''' Plain auto-properties typed as Object. The class applies no checks or conversions to what is
    ''' stored in them.
    ''' </summary>
    Public Property VoucherClassList As Object Implements IVoucherType.VoucherClassList
    Public Property NumberingDetails As Object Implements IVoucherType.NumberingDetails
    Public Property DeclarationDetails As Object Implements IVoucherType.DeclarationDetails
    Public Property Settings_Setup As Object Implements IVoucherType.Settings_Setup
    Public Property PosMethod As Object Implements IVoucherType.PosMethod
    Public Property SalesMethod As Object Implements IVoucherType.SalesMethod
    Public Property Vch_type As Object Implements IVoucherType.Vch_type
    Public Property LastUpdateDate As Date Implements IVoucherType.LastUpdateDate
    Public Property TypeOfVoucher As Integer Implements IVoucherType.TypeOfVoucher
    Public Property ItemId As Integer Implements IVoucherType.ItemId

    ''' <summary>The voucher type's key.</summary>
    Public ReadOnly Property Id As Integer
        Get
            ' The key assigned by the base entity. Delete and CheckIsUsedInVoucherEntry both use
            ' it.
            Return PrimaryKey
        End Get
    End Property

    ''' <summary>Same as NumberOfCopies.</summary>
    Public Property CopiesCount As Integer Implements IVoucherType.CopiesCount
        Get
            Return NumberOfCopies
        End Get
        Set(ByVal value As Integer)
            NumberOfCopies = value
        End Set
    End Property

    ''' <summary>Same as PrinterName.</summary>
    Public Property Printer As String Implements IVoucherType.Printer
        Get
            Return PrinterName
        End Get
        Set(ByVal value As String)
            PrinterName = value
        End Set
    End Property

    ''' <summary>Same as Abbreviation.</summary>
    Public Property ShortTitle As String Implements IVoucherType.ShortTitle
        Get
            Return Abbreviation
        End Get
        Set(ByVal value As String)
            Abbreviation = value
        End Set
    End Property

    ''' <summary>What the type is, as the voucher type list numbers it (TypeOfVoucher).</summary>
    Public ReadOnly Property VoucherNature As VouchTypeMaster
        Get
            ' CType converts any integer to the enum without a range check, so a number with no
            ' matching member passes through unchanged.
            Return CType(TypeOfVoucher, VouchTypeMaster)
        End Get
    End Property

    ''' <summary>The VAT class of the type's vouchers.</summary>
    Public Property VATClass As eVATClass

    ''' <summary>A retail (or credit) invoice: a type whose vouchers are no tax invoices.</summary>
    Public ReadOnly Property IsRetailOrCreditInvoice As Boolean
        Get
            Return Not IsTaxInvoice
        End Get
    End Property

    ''' <summary>The command the last save or delete of the type ran (AccessInfo keeps it).</summary>
    Private ReadOnly Property PromptCommand As CommandOperation
        Get
            ' Read by Save so that AccessInfo learns whether an add or an update just ran.
            Return LastCommand
        End Get
    End Property
#End Region

End Class

''' <summary>
''' List view over the "VoucherType" table keyed on "VoucherType_Id". Its three constructors differ
''' only in passing a load-all flag, nothing extra, or a filter string to the base view.
''' </summary>
<Serializable()> Public Class VoucherTypeView : Inherits BaseMasterView : Implements BELMEVEL.IVoucherTypeView

    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("VoucherType", "VoucherType_Id", bLoadAllData)
    End Sub
    Public Sub New()
        MyBase.New("VoucherType", "VoucherType_Id")
    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New("VoucherType", "VoucherType_Id", sFilter)
    End Sub

    ''' <summary>Column of a voucher type row that holds its class's key.</summary>
    Public ReadOnly Property ClassID() As String
        Get
            ' Returns the column name itself, not a value from any row.
            Return "ClassID"
        End Get
    End Property

    ''' <summary>
    ''' Returns a new, unsaved entity bound to this view, which saves with Add because it was not
    ''' loaded from the view.
    ''' </summary>
    Public Function CreateVoucherType() As IVoucherType Implements IVoucherTypeView.CreateVoucherType
        Return New Masters.VoucherTypes(Me)
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Return MyBase.GetByPrimaryKey(id)
    End Function

    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
        Return MyBase.GetByRemoteID(remoteID)
    End Function

    ''' <summary>
    ''' The base view calls this to wrap each data row in a VoucherTypes entity.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Return New VoucherTypes(Me, row)
    End Function


    ''' <summary>
    ''' Joins the XML of every row's entity, each followed by a line feed. An empty table gives "",
    ''' and every entity must implement IXML for the cast to work.
    ''' </summary>
    Public Overloads Function GetXML() As System.String
        Dim mRow As IBaseEntity
        Dim XMLString As String = ""

        For Each dr As DataRow In MyBase.DataTable.Rows : mRow = GetEntity(dr)
            XMLString &= CType(mRow, IXML).GetXML
            XMLString &= vbLf
        Next
        Return XMLString

    End Function

End Class

#Region " AliasAccountGroups "

#Region " AliasAccountGroup "
''' <summary>
''' Alias entry for an account group. Its Text property is another name for the base Name.
''' </summary>
<Serializable()> Public Class AliasAccountGroup : Inherits BaseAliasEntity : Implements BELMEVEL.IAliasAccountGroup

#Region " Class Ariables "

    ''' <summary>
    ''' The child view this alias belongs to. View and GetView return it.
    ''' </summary>
    Private mView As AliasAccountGroupView

#End Region

#Region " Contructors "
    Public Sub New(ByVal _view As AliasAccountGroupView, ByVal row As DataRow)
        MyBase.New(_view, row)
        mView = _view
    End Sub

    Public Sub New(ByVal _view As AliasAccountGroupView)
        MyBase.New(_view)
        mView = _view
    End Sub

#End Region

#Region " Public Methods "

    Public ReadOnly Property View() As IAliasAccountGroupView Implements IAliasAccountGroup.View
        Get
            Return Me.mView
        End Get
    End Property
    Public Overloads Property Text() As String Implements IAliasAccountGroup.Text
        Get
            Return MyBase.Name
        End Get
        Set(ByVal Value As String)
            MyBase.Name = Value
        End Set
    End Property
    ''' <summary>
    ''' This is an exact string match against this entry's own Name and then every entry in the
    ''' view. The check is not limited to this entry's children.
    ''' </summary>
    Public Overloads Function Contains(ByVal name As String) As Boolean Implements IAliasAccountGroup.Contains

        Dim I As Integer
        Dim Child As BELMEVEL.IAliasAccountGroup

        ' The alias's own Name is checked first, so a match returns without scanning the view.
        If Me.Name = name Then
            Return True
        End If

        ' Scans every entity in the view by position. An empty view skips the loop and gives False
        ' unless the alias's own name matched.
        For I = 0 To Me.View.Count - 1
            Child = Me.View.GetEntity(I)
            If Child.Text = name Then
                Return True
            End If
        Next

        Return False
    End Function
    Public Overrides Sub Save(ByVal Id As Integer)
        MyBase.Save(Id)
    End Sub
    Public Overrides Function IsValid() As Boolean
        Debug.Assert(False, "Valid function is called")
    End Function
    Protected Overrides Function GetView() As IBaseView
        Return mView
    End Function

#End Region

    Public Overrides Function GetXML() As String
        Return MyBase.GetXML()
    End Function

End Class
#End Region

#Region " AliasAccountGroupView "
''' <summary>
''' Child view over the "AliasAccountGroup" table keyed on "AliasAccountGroup_Id" and owned by an
''' AccountGroup. The parameterless constructor creates it with no owner.
''' </summary>
<Serializable()> Public Class AliasAccountGroupView : Inherits BaseChildView : Implements BELMEVEL.IAliasAccountGroupView

#Region " Constructors "
    Public Sub New(ByVal owner As AccountGroup, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "AliasAccountGroup", "AliasAccountGroup_Id", bLoadAllData)
    End Sub
    Public Sub New(ByVal owner As AccountGroup)
        MyBase.New(owner, "AliasAccountGroup", "AliasAccountGroup_Id")
    End Sub
    Public Sub New()
        MyBase.New(Nothing, "AliasAccountGroup", "AliasAccountGroup_Id")
    End Sub
#End Region

#Region " Public Methods "

    ''' <summary>
    ''' The column name this view gives the base child view for its owner's field.
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "AccountGroupName"
        End Get
    End Property
    ''' <summary>
    ''' The base view calls this to wrap each data row in an AliasAccountGroup.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        Return New AliasAccountGroup(Me, row)
    End Function
    ''' <summary>
    ''' Passes straight through to the base child view's Delete.
    ''' </summary>
    Public Overrides Sub Delete()
        MyBase.Delete()
    End Sub

#End Region

End Class
#End Region

#End Region
