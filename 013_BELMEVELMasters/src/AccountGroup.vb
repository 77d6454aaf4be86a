' Defines the account group master entity and its table-backed view, plus factory interfaces for
' credit-limit views. AccountGroupView wraps the "Group" table keyed on "GroupID" and creates
' AccountGroup objects, either fresh with defaults or wrapped around a DataRow. Saving runs in
' order: permission checks, a position/nature update for children, then a check that m_sID matches
' a prefix built from stock, gross-profit, nature and primary settings. It then validates, derives
' the nature, calls SaveEntity and refreshes the view. Entities reach the shared table data
' through the inherited m_view, which HasChildren, SaveAs and Save all query.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports Common
Imports TPPIAPI
Imports BELMEVEL

''' <summary>
''' Credit-limit master views expose a factory for new credit-limit entities, and the detail view
''' below does the same for child detail rows.
''' </summary>
Public Interface ICreditLimitView
    Inherits IBaseMasterView

#Region "Functions"
    Function CreateCreditLimit() As ICreditLimit
#End Region

End Interface

Public Interface ICreditLimitDetailView
    Inherits IBaseChildView

#Region "Functions"
    Function CreateCreditLimitDetail() As ICreditLimitDetail
#End Region

End Interface

#Region " Account Group "

<Serializable()> Partial Public Class AccountGroup
    Inherits BaseMasterEntity
    Implements IAccountGroup

#Region "Member variables"
    Private m_sID As String
    Private m_sName As String
    Private m_sAlterId As Integer
    Private m_sReservedName As String
    Private m_lNature As eNature
    Private m_iPosition As Integer
    Private m_bDeemedPositive As Boolean
    Private m_bIsRevenue As Boolean
    Private m_bCostCentreOn As Boolean
    Private m_bTrackNegativeBalance As Boolean
    Private m_bCondensed As Boolean
    Private m_bBillWise As Boolean
    Private m_bIsAddable As Boolean
    Private m_bIsDefault As Boolean
    Private m_bIsReadOnly As Boolean
    Private m_bSubLedger As Boolean
    Private m_sStateName As eStateName
    Private m_eSection As eTCSSectionNumber
    Private m_VchType As eVoucherType
    ''' <summary>
    ''' Backs IsEECParty; SetDefault resets it to False.
    ''' </summary>
    Private isEECObject As Boolean
    ''' <summary>Nature of stock (eNoS), gross-profit use (eIfGP), calculable and allocation flags.</summary>
    Private NatureOfStock As Integer
    Private ItemForGP As Integer
    Private ItemForCalc As Boolean
    Private MethodOFAddAlloc As Integer
    ''' <summary>True for a primary group (one with no parent group).</summary>
    Private IsParent As Boolean
    ''' <summary>The parent group: a primary group (eAccountGroup) or an account group.</summary>
    Private Parent As Object
    ''' <summary>
    ''' Not serialized, so a deserialized group has no alias view until SetDefault runs again, and
    ''' groups built from a DataRow never get one.
    ''' </summary>
    <NonSerialized()> Private m_childView As AliasAccountGroupView
    Private m_dsChildData As New DataSet
    ''' <summary>
    ''' Tag name whose opening and closing forms GetXML strips from its output text.
    ''' </summary>
    Private Const m_version As String = "VERSION"
    ' XML tags of the group export.
    Private Const tagParent As String = "PARENT"
    Private Const tagL1EECParty As String = "EECPARTY"
    Private Const tagL2EECSubGroup As String = "EECSUBGROUP"
    Private Const tagL3EECGroup As String = "EECGROUP"
    Private Const tagL4AssociatedLedger As String = "ASSOCIATEDLEDGER"
    Private Const tagGroupName As String = "NAME"
    Private Const tagNature As String = "NATURE"
    Private Const tagEECCode As String = "EECCODE"

    ''' <summary>True when another group sits under this one.</summary>
    Private Function HasChildren() As Boolean
        ' Without a view or a ParentID column there is nothing to scan, so the group counts as
        ' childless and Delete may go ahead.
        If m_view Is Nothing OrElse Not m_view.DataTable.Columns.Contains("ParentID") Then Return False
        ' DataTable.Select filter on the numeric key: for PrimaryKey 12 the filter is "ParentID =
        ' 12", and any matching row blocks deletion.
        Return m_view.DataTable.Select("ParentID = " & PrimaryKey).Length > 0
    End Function
#End Region

#Region "Constructor"

    ''' <summary>
    ''' Used by AccountGroupView.GetEntityFromDataRow. It binds the view but skips SetDefault, so
    ''' the flags keep their type defaults and no alias view is created.
    ''' </summary>
    Public Sub New(ByVal _view As AccountGroupView, ByVal row As DataRow)
        MyBase.New(Nothing)
        m_view = _view

    End Sub
    ''' <summary>
    ''' Binds the entity to its view and resets all flags, which also creates the alias child view
    ''' with one empty row.
    ''' </summary>
    Public Sub New(ByVal _view As AccountGroupView)
        MyBase.New(Nothing)
        m_view = _view

        SetDefault()

    End Sub
    ''' <summary>
    ''' Creates an unbound group whose View stays Nothing, so Save and SaveAs have no table to
    ''' consult and fail, while HasChildren just returns False.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)
        SetDefault()

    End Sub

#End Region

#Region "Public Methods"

#Region "Get Functions"

    Public ReadOnly Property View() As IAccountGroupView Implements IAccountGroup.View
        Get
            Return CType(m_view, IAccountGroupView)
        End Get
    End Property

    ''' <summary>
    ''' Builds the same prefixed key that Save demands for m_sID. A stock-affecting group gives
    ''' Client &amp; "_STK_" &amp; name; otherwise the gross-profit kind, nature and primary status
    ''' pick _LBI_, _ASE_, _EXP_, _PG_ or _GRP_. For example, with Client "C1", NatureOfStock =
    ''' AffectStock and GroupName "Sundry", the result is "C1_STK_Sundry".
    ''' </summary>
    Public ReadOnly Property RemoteID() As String Implements IAccountGroup.RemoteID
        Get
            Select Case CType(Me.NatureOfStock, eNoS)
                Case eNoS.AffectStock
                    Return Client & "_STK_" & Me.GroupName
                Case eNoS.NA
                    Select Case CType(Me.ItemForGP, eIfGP)
                        Case eIfGP.Income
                            Select Case Me.Nature
                                Case eNature.Liability
                                    Return Client & "_LBI_" & Me.GroupName
                                ' Income groups whose nature is not Liability fall through here
                                ' and end with the empty result below.
                                Case Else

                            End Select
                        Case eIfGP.Expense
                            Select Case Me.Nature
                                Case eNature.Asset
                                    Return Client & "_ASE_" & Me.GroupName
                                Case Else
                                    Return Client & "_EXP_" & Me.GroupName
                            End Select
                        Case eIfGP.NA
                            Select Case Me.IsPrimary
                                Case Primary.Yes
                                    Return Client & "_PG_" & Me.GroupName
                                Case Primary.No, Primary.NA
                                    Return Client & "_GRP_" & Me.GroupName
                            End Select
                    End Select
            End Select
            ' Reached when no branch returned, for instance for an unmatched NatureOfStock code.
            Return String.Empty
        End Get
    End Property

    'Description 	: This property is used to store the Alter ID.
    'Return Type	: Integer
    Private Property AlterID() As Integer
        Get
            Return Me.m_sAlterId
        End Get
        Set(ByVal Value As Integer)
            Me.m_sAlterId = Value
        End Set
    End Property

    Public Property ReservedName() As String
        Get
            Return Me.m_sReservedName
        End Get
        Set(ByVal Value As String)
            Me.m_sReservedName = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept as the integer code of eMoA: the setter converts the incoming eMethodOfAllocation value
    ''' through eMoA before storing it in MethodOFAddAlloc.
    ''' </summary>
    Public Property AdditionalAllocationType() As eMethodOfAllocation Implements IAccountGroup.AdditionalAllocationType
        Get
            Return CType(Me.MethodOFAddAlloc, eMoA)
        End Get
        Set(ByVal Value As eMethodOfAllocation)
            Me.MethodOFAddAlloc = CType(Value, eMoA)
        End Set
    End Property

    ''' <summary>
    ''' Exposes the integer ItemForGP as a Boolean. Any nonzero code reads as True, and by the
    ''' language's Boolean-to-Integer conversion, setting True stores -1 while False stores 0.
    ''' RemoteID and Save read the same field as an eIfGP code, so writing through this property
    ''' changes which ID prefix they pick.
    ''' </summary>
    Public Property AffectsGrossProfit() As Boolean Implements IAccountGroup.AffectsGrossProfit
        Get
            Return Me.ItemForGP
        End Get
        Set(ByVal Value As Boolean)
            Me.ItemForGP = Value
        End Set
    End Property

    ''' <summary>
    ''' Same Boolean view over the integer NatureOfStock: True is stored as -1 and False as 0.
    ''' RemoteID and Save read the field as an eNoS code when choosing the _STK_ prefix.
    ''' </summary>
    Public Property AffectsStock() As Boolean Implements IAccountGroup.AffectsStock
        Get
            Return Me.NatureOfStock
        End Get
        Set(ByVal Value As Boolean)
            Me.NatureOfStock = Value
        End Set
    End Property

    Public Property GroupIsCalculable() As Boolean Implements IAccountGroup.GroupIsCalculable
        Get
            Return Me.ItemForCalc
        End Get
        Set(ByVal Value As Boolean)
            Me.ItemForCalc = Value
        End Set
    End Property

    Public Property GroupName() As String Implements IAccountGroup.GroupName
        Get
            Return Me.m_sName
        End Get
        Set(ByVal Value As String)
            Me.m_sName = Value
        End Set
    End Property

    Public ReadOnly Property IsPrimary() As Boolean Implements IAccountGroup.IsPrimary
        Get
            Return Me.IsParent
        End Get

    End Property

    ''' <summary>
    ''' Reads and writes IsParent, the same field IsPrimary returns, so setting this also changes
    ''' whether Save expects the _PG_ or the _GRP_ prefix.
    ''' </summary>
    Public Property IsSubLedger() As Boolean Implements IAccountGroup.IsSubLedger
        Get
            Return Me.IsParent
        End Get
        Set(ByVal Value As Boolean)
            Me.IsParent = Value
        End Set
    End Property


    Public Property Nature() As eNature Implements IAccountGroup.Nature
        Get
            Return Me.m_lNature
        End Get
        Set(ByVal Value As eNature)
            Me.m_lNature = Value
        End Set
    End Property

    ''' <summary>
    ''' Alias of IsDeemedPositive: both read and write m_bDeemedPositive.
    ''' </summary>
    Public Property NetBalancesForReporting() As Boolean Implements IAccountGroup.NetBalancesForReporting
        Get
            Return Me.IsDeemedPositive
        End Get
        Set(ByVal Value As Boolean)
            Me.IsDeemedPositive = Value
        End Set
    End Property

    Public Property PositionIndex() As Integer Implements IAccountGroup.PositionIndex
        Get
            Return Me.m_iPosition
        End Get
        Set(ByVal Value As Integer)
            Me.m_iPosition = Value
        End Set
    End Property

    Public Property IsDeemedPositive() As Boolean Implements IAccountGroup.IsDeemedPositive
        Get
            Return Me.m_bDeemedPositive
        End Get
        Set(ByVal Value As Boolean)
            Me.m_bDeemedPositive = Value
        End Set
    End Property

    Public Property IsRevenue() As Boolean Implements IAccountGroup.IsRevenue
        Get
            Return Me.m_bIsRevenue
        End Get
        Set(ByVal Value As Boolean)
            Me.m_bIsRevenue = Value
        End Set
    End Property

    Public Property IsCostCentresOn() As Boolean Implements IAccountGroup.IsCostCentresOn
        Get
            Return Me.m_bCostCentreOn 'Costing (form F11)/Statutory
        End Get
        Set(ByVal Value As Boolean)
            Me.m_bCostCentreOn = Value
        End Set
    End Property

    Public Property TrackNegativeBalances() As Boolean Implements IAccountGroup.TrackNegativeBalances
        Get
            Return Me.m_bTrackNegativeBalance
        End Get
        Set(ByVal Value As Boolean)
            Me.m_bTrackNegativeBalance = Value
        End Set
    End Property

    Public Property IsCondensed() As Boolean Implements IAccountGroup.IsCondensed
        Get
            Return Me.m_bCondensed
        End Get
        Set(ByVal Value As Boolean)
            Me.m_bCondensed = Value
        End Set
    End Property

    Public Property IsBillWiseOn() As Boolean Implements IAccountGroup.IsBillWiseOn
        Get
            Return Me.m_bBillWise 'Maintain Bill-wise details
        End Get
        Set(ByVal Value As Boolean)
            Me.m_bBillWise = Value
        End Set
    End Property

    Public Property IsAddable() As Boolean Implements IAccountGroup.IsAddable
        Get
            Return Me.m_bIsAddable
        End Get
        Set(ByVal Value As Boolean)
            Me.m_bIsAddable = Value
        End Set
    End Property

    ''' <summary>
    ''' Reading casts Parent to IAccountGroup, so it works only when Parent holds an account group
    ''' or Nothing; a primary-group eAccountGroup value stored there does not convert. GetXML reads
    ''' this to name the level-3 group.
    ''' </summary>
    Public Property ParentGroup() As IAccountGroup Implements IAccountGroup.ParentGroup
        Get
            Return CType(Me.Parent, IAccountGroup)
        End Get
        Set(ByVal Value As IAccountGroup)
            Me.Parent = Value
        End Set

    End Property

#End Region

#Region "Set Functions"

    Public Property IsEECParty() As Boolean Implements IAccountGroup.IsEECParty
        Get
            Return isEECObject
        End Get
        Set(ByVal value As Boolean)
            isEECObject = value
        End Set
    End Property

#End Region

#Region "Validating Function"

    ''' <summary>
    ''' InternalIsValid reports problems by throwing, so this either returns True or logs the
    ''' exception under the Account Groups screen and rethrows it.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean
        'This Function check valid group or not
        Try


            If InternalIsValid() = False Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            UpdateExceptionDB(ThreadId, ex.Message, ex.StackTrace, ex.Source, ScreenName.Account_Groups.ToString)
            Throw ex
        End Try

    End Function

#End Region

#End Region

#Region "Public Function"

    ''' <summary>
    ''' Order matters: the permission check comes first, then default groups and groups with
    ''' children are refused. Only after that does the key-based delete command run, followed by the
    ''' base class removal.
    ''' </summary>
    Public Overrides Sub Delete()
        Try


            HasPermissionToDelete()
            If Me.m_bIsDefault = True Then
                Throw New Exception("Default item(s) unable to delete.")
            End If
            If Me.HasChildren() Then
                Throw New Exception("This group or ledger has child member(s), hence can not be deleted.")
            End If
            ExecuteIDCommand(CommandOperation.DeleteByKey)
            If Me.m_bIsDefault = False Then
                MyBase.Delete()
            End If
        Catch ex As Exception
            UpdateExceptionDB(Me.ThreadId, ex.Message, ex.StackTrace, ex.Source, ScreenName.Account_Groups.ToString)
            Throw ex

        End Try

    End Sub

#Region "Save"
    ''' <summary>
    ''' Steps run in a fixed order: permission, the child position/nature update using the current
    ''' Nature, default refusal, ID-prefix check, empty-view check, then InternalSave and a view
    ''' refresh. GetNature only recomputes Nature later, inside InternalSave. The child update call
    ''' therefore comes before any check that may throw.
    ''' </summary>
    Public Overrides Sub Save()
        'This Method is used to save the record of account group
        '---------------------------------------------------
        Try
            Dim Id As String
            HasPermissionToSave()

            'update child position index and nature 
            UpdateChildPositionIndexNature(m_sID, Me.Nature.ToString, Me.PositionIndex)

            If m_bIsDefault = True Then Throw New Exception("Default item(s) unable to save.")
            'Bcz Of Multi Screen ID Is Used With 4 Digits In Name 
            ' or Add the R Digit In ID 
            'Wrong Entry Is Not Allowed In Group 
            Select Case CType(Me.NatureOfStock, eNoS)
                Case eNoS.AffectStock
                    Id = Client & "_STK_" & Me.GroupName
                Case eNoS.NA
                    Select Case CType(Me.ItemForGP, eIfGP)
                        Case eIfGP.Income
                            Select Case Me.Nature
                                Case eNature.Liability
                                    Id = Client & "_LBI_" & Me.GroupName
                                Case Else

                            End Select
                        Case eIfGP.Expense
                            Select Case Me.Nature
                                Case eNature.Asset
                                    Id = Client & "_ASE_" & Me.GroupName
                                Case Else
                                    Id = Client & "_EXP_" & Me.GroupName
                            End Select
                        Case eIfGP.NA
                            Select Case Me.IsPrimary
                                Case True
                                    Id = Client & "_PG_" & Me.GroupName
                                Case False
                                    Id = Client & "_GRP_" & Me.GroupName
                            End Select
                    End Select
            End Select
            If Id <> Me.m_sID Then
                Throw New Exception("Select proper combination for Add to GP, Belongs to Primary group, NoS, Nature the group name should start with " & Id)
            End If
            ' An empty view is taken to mean the primary groups have not been imported yet, so no
            ' group can be saved.
            If Me.View.Count = 0 Then
                'bcz primary group avilable
                Throw New Exception("500-Primary group not avilable First import primary group proper")
            End If
            If InternalSave() Then

                ' Only a successful InternalSave pushes this entity back into the view's cached
                ' data.
                m_view.UpdateBaseView(Me)
            End If

        Catch ex As Exception

            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Rejects a name already present in the view's table, then renames this entity and saves it in
    ''' place through Save. The ID-prefix check then uses newName, so m_sID must already match it.
    ''' </summary>
    Public Sub SaveAs(ByVal newName As String) Implements IAccountGroup.SaveAs
        Dim newExists As Object
        Try


            ' Single quotes are doubled for the Compute filter, so O'Neil becomes 'O''Neil'; COUNT
            ' gives 0 when no row matches.
            newExists = Me.View.DataTable.Compute("COUNT(GroupGUID)", "GroupName = '" & Replace(newName, "'", "''") & "'")
            If Not newExists Is Nothing Then
                If CType(newExists, Integer) > 0 Then
                    Throw New Exception("An Account group " & newName & " already exists.")
                End If
            End If

            Me.GroupName = newName
            'save as new
            Me.Save()
        Catch ex As Exception
            UpdateExceptionDB(Me.ThreadId, ex.Message, ex.StackTrace, ex.Source, ScreenName.Account_Groups.ToString)
            Throw ex

        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Builds a four-level export: PARENT wraps one EECPARTY holding this group's NAME and NATURE.
    ''' Inside it sit an empty EECSUBGROUP, an EECGROUP with the parent group's name and an empty
    ''' NATURE, and an ASSOCIATEDLEDGER whose EECCODE is a new GUID on every call. ParentGroup must
    ''' be set, or reading its name throws.
    ''' </summary>
    Public Overrides Function GetXML() As String

        Try
            Dim xmlText As String = ""

            Dim XDoc As New XDocument(New XDeclaration("1.0", "utf-8", "yes"))
            Dim xRoot As XElement = New XElement(tagParent)

            'Level 1 EEC Party
            Dim xEEC As XElement = New XElement(tagL1EECParty)

            Dim xEECName As XElement = New XElement(tagGroupName)
            xEECName.Value = Me.GroupName

            Dim xEECNature As XElement = New XElement(tagNature)
            ' Assigning the enum to the string Value stores its underlying number as text, not its
            ' name.
            xEECNature.Value = Me.Nature

            xEEC.Add(xEECName)
            xEEC.Add(xEECNature)

            'Level 2 EEC Sub-Group
            Dim xEECSubGroup As XElement = New XElement(tagL2EECSubGroup)

            'Level 3 Group
            Dim xGroup1 As XElement = New XElement(tagL3EECGroup)

            Dim xGroup1Name As XElement = New XElement(tagGroupName)
            Dim xGroup1Nature As XElement = New XElement(tagNature)

            xGroup1Name.Value = Me.ParentGroup.GroupName
            xGroup1Nature.Value = ""

            xGroup1.Add(xGroup1Name)
            xGroup1.Add(xGroup1Nature)

            'Level 4 Associated Ledger
            Dim xAssociatedLedger As XElement = New XElement(tagL4AssociatedLedger)

            Dim xEECCode As XElement = New XElement(tagEECCode)
            xEECCode.Value = System.Guid.NewGuid.ToString

            xAssociatedLedger.Add(xEECCode)

            xEEC.Add(xEECSubGroup)
            xEEC.Add(xGroup1)
            xEEC.Add(xAssociatedLedger)

            xRoot.Add(xEEC)

            XDoc.Add(xRoot)

            ' XDocument.ToString returns the element tree without the XML declaration set above.
            xmlText = XDoc.ToString
            ' Removes any opening and closing VERSION tags from the text while keeping what was
            ' between them.
            xmlText = xmlText.Replace("<" & m_version & ">", "").Replace("</" & m_version & ">", "")
            Return xmlText

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Overrides Function LoadXML(ByVal Xml As String) As Boolean
        Return MyBase.LoadXML(Xml)
    End Function

#End Region

#Region "Private Function"
    ''' <summary>
    ''' Derives Nature from Parent read as an eAccountGroup code. Expense, income, asset and
    ''' liability primary groups map straight to a nature. Any other code takes the nature of the
    ''' parent entity, looked up by its key through late binding. InternalSave calls this after
    ''' validation, so the saved row carries the derived nature.
    ''' </summary>
    Private Sub GetNature()
        'This SP gets the nature of the group from the group views nature property  
        Try


            Select Case CType(Me.Parent, eAccountGroup)
                Case eAccountGroup.EXPENSES, eAccountGroup.DIRECT_EXPENSES, eAccountGroup.INDIRECT_EXPENSES
                    Me.Nature = eNature.Expense
                Case eAccountGroup.INCOME, eAccountGroup.DIRECT_INCOME, eAccountGroup.INDIRECT_INCOME
                    Me.Nature = eNature.Income
                Case eAccountGroup.ASSETS, eAccountGroup.CURRENT_ASSETS, eAccountGroup.FIXED_ASSETS, eAccountGroup.INVESTMENTS
                    Me.Nature = eNature.Asset
                Case eAccountGroup.BRANCH_DIVISIONS, eAccountGroup.CAPITAL_ACCOUNT, eAccountGroup.CURRENT_LIABILITIES, eAccountGroup.LOANS_ADVANCES, eAccountGroup.MISC_ADVANCE, eAccountGroup.SUSPENSE_ACCT
                    Me.Nature = eNature.Liability
                Case Else
                    Me.Nature = Me.Parent.View.GetByPrimaryKey(CInt(Me.Parent.PrimaryKey)).Nature
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub GetNature1()

        'Description 	: This Store Procedure is used that method assign value to Nature perticular Group when Parent group is primary group
        Try


        Catch Ex As Exception
            UpdateExceptionDB(ThreadId, Ex.Message, Ex.StackTrace, Ex.Source, "Exception in GetNature1()")
            Throw Ex

        End Try
    End Sub

    Private Sub SetPositionIndex()
        'This Store Procedure updates the Position Index values for sub primary/primary groups
        Try


        Catch Ex As Exception
            UpdateExceptionDB(ThreadId, Ex.Message, Ex.StackTrace, Ex.Source, "Exception in SetPositionIndex()")
            Throw Ex
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure throws with its message: missing name, default
    ''' group, missing parent, then an unset group type. It never returns False.
    ''' </summary>
    Private Function InternalIsValid() As Boolean
        Try


            If String.IsNullOrEmpty(Me.m_sName) Then
                Throw New Exception("Account Group must have a name")
            ElseIf Me.m_bIsDefault Then
                Throw New Exception("Default item(s) unable to save.")
            ElseIf Me.Parent Is Nothing Then
                Throw New Exception("Please specify a Parent Account Group")
            ElseIf m_VchType = eVoucherType.NOTHING Then
                Throw New Exception("Please specify a Group Type")
            Else
                Return True
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Validation comes first, then nature derivation, then SaveEntity. GetNature must come before
    ''' SaveEntity because it overwrites whatever Nature the caller set with the value derived from
    ''' the parent.
    ''' </summary>
    Private Function InternalSave() As Boolean
        Try
            'Do validation checks here
            '-------------------------
            If Me.IsValid() = False Then Return False
            'Ledger.Nature property depends on nature of parent groups. Set it right here
            '---------------------------------------------------------------------------
            GetNature()

            'Now Save the row into Database
            '------------------------------
            Me.SaveEntity(Me)

            Return True

        Catch ex As Exception
            UpdateExceptionDB(Me.ThreadId, ex.Message, ex.StackTrace, ex.Source, ScreenName.Account_Groups.ToString)
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Lets the base entity reach this group's view through the IBaseView contract.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return Me.View
    End Function


#End Region

#Region " Alias Account Group "

    ''' <summary>
    ''' Creates a new alias entity bound to this group's alias view. That view is Nothing for groups
    ''' built from a DataRow or after deserialization.
    ''' </summary>
    Public Function CreateAliasRow() As IAliasAccountGroup Implements IAccountGroup.CreateAliasRow
        Try


            Return CType(New AliasAccountGroup(CType(Me.Alias, AliasAccountGroupView)), IAliasAccountGroup)

        Catch ex As Exception
            UpdateExceptionDB(Me.ThreadId, ex.Message, ex.StackTrace, ex.Source, ScreenName.Account_Groups.ToString)
            Throw ex
        End Try

    End Function


    Public ReadOnly Property [Alias]() As IAliasAccountGroupView Implements IAccountGroup.Alias
        Get
            Return CType(Me.m_childView, IAliasAccountGroupView)
        End Get
    End Property

#End Region
    Private Sub UpdateChildPositionIndexNature(ByVal sID As String, ByVal sNature As String, ByVal iPositionIndex As Integer)
        Try


        Catch Ex As Exception
            UpdateExceptionDB(ThreadId, Ex.Message, Ex.StackTrace, Ex.Source, "Exception in UpdateChildPositionIndexNature()")
            Throw Ex
        End Try
    End Sub

    ''' <summary>
    ''' Passes IsNew so the Groups permission check can tell a new group from an edit; failures
    ''' propagate unchanged.
    ''' </summary>
    Private Sub HasPermissionToSave()
        Try
            GeneralValidation.HasPermissionToSave(Me.IsNew, WID.Masters.Accounts.Groups)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub HasPermissionToDelete()
        Try
            GeneralValidation.HasPermissionToDelete(WID.Masters.Accounts.Groups)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#Region "Set Default Value"
    ''' <summary>
    ''' Resets the base defaults and every flag, then builds a fresh alias child view holding one
    ''' new row, replacing any earlier one. The constructors that take no DataRow call this, so such
    ''' groups always start with an alias row.
    ''' </summary>
    Protected Overrides Sub SetDefault()

        'This property is used to set default property , AccountGroup inherid form baseentity form that property are
        '1.SetDefault
        Try


            MyBase.SetDefault()
            'Declare varable used advantagious
            m_bSubLedger = False
            m_sStateName = eStateName.Not_Applicable
            m_eSection = eTCSSectionNumber.NA
            m_bIsDefault = False
            m_bIsRevenue = False
            m_bDeemedPositive = False
            m_bCostCentreOn = False
            m_bTrackNegativeBalance = False
            m_bIsReadOnly = False
            m_bIsAddable = False
            m_bCondensed = False
            m_bBillWise = False

            isEECObject = False
            Dim row As DataRow = Nothing

            m_childView = New AliasAccountGroupView(Me)
            row = m_childView.CreateRow()
            m_childView.AddRow(row)


        Catch ex As Exception
            UpdateExceptionDB(ThreadId, ex.Message, ex.StackTrace, ex.Source, "Exception in Set_Default_Values() at AccountGroup")
            Throw ex
        End Try

    End Sub

#End Region
#Region "Finalize"
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)


        Try
            MyBase.Dispose(True)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
#End Region

End Class

#End Region
#Region " Account Group View "

<Serializable()> Partial Public Class AccountGroupView

    Inherits BaseMasterView
    Implements IAccountGroupView

    ''' <summary>The template group GetXML serializes.</summary>
    Private m_objEntity As AccountGroup

    ''' <summary>
    ''' Loads the Group table keyed on GroupID, passing bLoadAllData to the base, and keeps a
    ''' template group for GetXML.
    ''' </summary>
    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("Group", "GroupID", bLoadAllData)
        Me.m_objEntity = New AccountGroup(Me)
    End Sub

    Public Sub New()
        MyBase.New("Group", "GroupID")
        Me.m_objEntity = New AccountGroup(Me)
    End Sub

    ''' <summary>
    ''' Filtered load. Unlike the other constructors it creates no template group, so GetXML on such
    ''' a view fails with a null reference.
    ''' </summary>
    Public Sub New(ByVal sFilter As String)
        MyBase.New("Group", "GroupID", sFilter)
    End Sub


    ''' <summary>
    ''' Returns a defaulted group bound to this view, ready to fill and save.
    ''' </summary>
    Public Function CreateGroup() As IAccountGroup Implements IAccountGroupView.CreateGroup
        Try
            Return New AccountGroup(Me)

        Catch ex As Exception
            Throw ex

        End Try
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Try


        Catch ex As Exception
            UpdateExceptionDB(ThreadId, ex.Message, ex.StackTrace, ex.Source, "Exception in GetByPK() at AccountGroupCollection")
            Throw ex
        End Try
    End Function

    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity
        Try


        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Rows become groups through the row constructor, which skips SetDefault.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Return New AccountGroup(Me, row)

    End Function

#Region " Finalizer "

    ''' <summary>
    ''' Delegates to the template group's GetXML, so the export reflects whatever that group holds.
    ''' A freshly made template has no parent, and its GetXML needs one.
    ''' </summary>
    Public Function GetXML() As String
        Try

            '<add/> Level 1
            Return CType(Me.m_objEntity, IAccountGroup).GetXML

        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region


End Class

#End Region
