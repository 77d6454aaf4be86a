' Defines budgets, budget periods, budget stock items, cost centre classes and cost centre class
' details, each as an entity class paired with a view class that holds its rows. A view turns a
' data row into an entity in GetEntityFromDataRow, which is also where a view can find an entity
' it already holds by primary key and hand that back. Child views name the column that holds their
' owner's key in OwnerEntityFieldName, which links periods to a budget, stock items to a period
' and details to a class. For cost centre classes, each Save, SaveAs and Delete goes through the
' base class first and then raises a class-level notification. SaveAs also records the rename in a
' remote masters entry.
#Region "Imports"
Imports Common
Imports System.Data.SqlClient
Imports Common.Constants
Imports BELMEVEL.Interface.Masters
Imports BELMEVEL.Interface.Common
#End Region

#Region "BudgetView Class"
''' <summary>
''' Master view over the budget table that builds Budget entities from its rows and finds budgets by
''' searching the entries it already holds.
''' </summary>
<Serializable()> Public Class BudgetView
    Inherits BaseMasterView
    Implements IBudgetView

#Region "Constructors"
    ''' <summary>
    ''' All constructors hand the budget table name and alias to the base view, along with the
    ''' load-all flag or the filter text where one is given.
    ''' </summary>
    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New(TABLE_BUDGET, TABLE_BUDGET_ALIAS, bLoadAllData)
    End Sub

    Public Sub New()
        MyBase.New(TABLE_BUDGET, TABLE_BUDGET_ALIAS)
    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New(TABLE_BUDGET, TABLE_BUDGET_ALIAS, sFilter)

    End Sub

#End Region

#Region "Methods"


    ''' <summary>
    ''' The new budget is built against this view, so it belongs to this collection from the start.
    ''' </summary>
    Public Function CreateBudget() As IBudget Implements BELMEVEL.IBudgetView.CreateBudget
        Return New Budget(Me)
    End Function

    ''' <summary>
    ''' Walks the budgets in the view one at a time and returns the first whose PrimaryKey equals
    ''' id, or Nothing if none does. The time taken grows with the number of loaded budgets.
    ''' </summary>
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As Common.IBaseEntity
        Dim _budget As IBudget
        For Each _budget In Me
            If _budget.PrimaryKey = id Then
                Return _budget
            End If
        Next
        Return Nothing

    End Function

    ''' <summary>
    ''' Uses the same scan as GetByPrimaryKey, matching RemoteID with VB string equality. If no
    ''' budget matches, the loop ends and the function returns Nothing, the default for a reference
    ''' return.
    ''' </summary>
    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As Common.IBaseEntity
        Dim iBudget As IBudget

        For Each iBudget In Me
            If iBudget.RemoteID = remoteID Then
                Return iBudget
            End If
        Next


    End Function

    ''' <summary>
    ''' A budget is built only when the row has the budget id column; otherwise _budget stays
    ''' Nothing and that is what is returned.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As Common.IBaseEntity
        Dim _budget As IBudget
        If row.Table.Columns.Contains(CProviderAlias(DCV_BUDGET_ID)) = True Then
            Dim id As Integer

            ' When the id text equals GIVENUMBER, a new Budget is always made. Any other id is
            ' looked up first, so if a budget with id 7 is already held, a second row with id 7
            ' gives back that same object instead of a copy.
            If row.Item(CProviderAlias(F_BUDGETID)).ToString <> GIVENUMBER Then
                ' CType throws if the stored value cannot be turned into an Integer, for example
                ' DBNull.
                id = CType(row.Item(CProviderAlias(F_BUDGETID)), Integer)
                _budget = Me.GetByPrimaryKey(id)
                If _budget Is Nothing Then
                    _budget = New Budget(Me, row)
                End If
            Else
                _budget = New Budget(Me, row)
            End If
        End If

        Return _budget

    End Function

#Region "GETXML Method"

    Public Function GetXML() As String
        ' Returns fixed header text with question-mark placeholders and no data from any budget.
        Return "Master Type=""BUD-"" Master RemoteID=""?"" Master Name=""?"""
    End Function

#End Region

#End Region

End Class
#End Region

#Region "Budget Period Class"

''' <summary>
''' Child entity of a budget that covers one date span and carries flags for which kinds of budget
''' lines (cost centres, groups, ledgers, stock items) it holds.
''' </summary>
<Serializable()> Public Class BudgetPeriod
    Inherits BaseChildEntity
    Implements IBudgetPeriod

#Region "Constructor"
    Public Sub New(ByVal _view As BudgetPeriodView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub
    Public Sub New(ByVal _view As BudgetPeriodView)
        MyBase.New(_view, Nothing)
    End Sub

#End Region

#Region "Public Property"

	Public ReadOnly Property View() As IBudgetPeriodView Implements IBudgetPeriod.View
		Get
			Return Me.GetView
		End Get
	End Property
	Public Property EndingAt() As Date Implements IBudgetPeriod.EndingAt

	Public Property HasCostCentres() As Boolean Implements IBudgetPeriod.HasCostCentres
	Public Property HasGroups() As Boolean Implements IBudgetPeriod.HasGroups

	Public Property HasLedgers() As Boolean Implements IBudgetPeriod.HasLedgers
	Public Property HasStockItem() As Boolean Implements IBudgetPeriod.HasStockItem
	Public Property StartingFrom() As Date Implements IBudgetPeriod.StartingFrom

	''' <summary>The period's start and end dates as one pair (StartingFrom and EndingAt).</summary>
	Public Property DateRange() As BELMEVEL.Date.DateRange
		Get
			' A new DateRange is built on every read, so changing the returned object does not
			' change the period; set the property to change both dates.
			Return New BELMEVEL.Date.DateRange(StartingFrom, EndingAt)
		End Get
		Set(ByVal value As BELMEVEL.Date.DateRange)
			StartingFrom = value.StartDate : EndingAt = value.EndDate
		End Set
	End Property

	''' <summary>The budget the period belongs to (0 for a new budget), as the budget details screen keeps it.</summary>
	Public Budget_ID As Integer
	''' <summary>The period's amounts as the budget details screen edits them.</summary>
	Public ReadOnly Values As New BudgetPeriodValues

	Public ReadOnly Property BudgetID() As Integer Implements IBudgetPeriod.BudgetID
		Get
			' Reads the owner key from the row column named by the view's OwnerEntityFieldName,
			' which is F_BUDGETID for BudgetPeriodView. The cast throws if that column holds
			' DBNull or a non-number.
			Return CType(Me.Row(Me.View.OwnerEntityFieldName), Integer)
		End Get
	End Property

#End Region

#Region "Public Methods/functions"



	Protected Overrides Function GetView() As Common.IBaseView

	End Function
	''' <summary>
	''' The argument is a name, not a range: "EndDate" and "StartingAt" both return True only when
	''' all four Has flags are set. For example, HasLedgers True with HasGroups False gives False.
	''' Any other text matches no Case and returns False, the Boolean default.
	''' </summary>
	Public Function Contains(ByVal dateRange As String) As Boolean
		Return InternalContains(dateRange)
	End Function
	Public Overrides Function IsValid() As Boolean
		Return Me.InternalIsValid

	End Function
	Public Overrides Sub Save(ByVal parentId As Integer)
		InternalSave(parentId)
	End Sub

#End Region

	Protected Function InternalContains(ByVal dateRange As String) As Boolean

		Select Case dateRange
			Case "EndDate"
				Return Me.HasLedgers And Me.HasCostCentres And Me.HasGroups And Me.HasStockItem
			Case "StartingAt"
				Return Me.HasLedgers And Me.HasCostCentres And Me.HasGroups And Me.HasStockItem
		End Select
	End Function

	Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

	End Function

	Private Function InternalIsValid() As Boolean
	End Function

    Public Overrides Function GetXML() As String
        ' Wraps the period's Name in a tag built from the budget id. For example, BudgetID 12 and
        ' Name "Q1" give "<BUD-12>Q1</BUD-12>". A row without a valid owner id makes this throw
        ' through BudgetID.
        Return "<BUD-" + Me.BudgetID.ToString + ">" + Me.Name + "</BUD-" + Me.BudgetID.ToString + ">"
    End Function

	Public Function CreateBudgetCostCentre() As IBudgetCostCentre Implements BELMEVEL.IBudgetPeriod.CreateBudgetCostCentre

	End Function

	Public ReadOnly Property BudgetCostCentre() As BELMEVEL.IBudgetCostCentreView Implements BELMEVEL.IBudgetPeriod.BudgetCostCentre
		Get

		End Get
	End Property

	Public Function CreateBudgetGroup() As IBudgetGroup Implements BELMEVEL.IBudgetPeriod.CreateBudgetGroup

	End Function

	Public ReadOnly Property BudgetGroup() As BELMEVEL.IBudgetGroupView Implements BELMEVEL.IBudgetPeriod.BudgetGroup
		Get

		End Get
	End Property

	Public Function CreateBudgetLedger() As IBudgetLedger Implements BELMEVEL.IBudgetPeriod.CreateBudgetLedger

	End Function

	Public ReadOnly Property BudgetLedger() As BELMEVEL.IBudgetLedgerView Implements BELMEVEL.IBudgetPeriod.BudgetLedger
		Get

		End Get
	End Property

	Public Function CreateBudgetStockItem() As IBudgetStockItem Implements BELMEVEL.IBudgetPeriod.CreateBudgetStockItem

	End Function

	Public ReadOnly Property BudgetStockItem() As BELMEVEL.IBudgetStockItemView Implements BELMEVEL.IBudgetPeriod.BudgetStockItem
		Get

		End Get
	End Property

	Private Function CheckDuplicateGroup() As Boolean

	End Function

	Private Function CheckDuplicateLedger() As Boolean

	End Function

	Private Function CheckDuplicateCostCentre() As Boolean

	End Function
	Private Function CheckDuplicateStockItem() As Boolean

	End Function

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)

	End Sub
End Class
#End Region

#Region "Budget Period View Class"

''' <summary>
''' Child view holding a budget's periods; the owner column is F_BUDGETID. Every constructor passes
''' Nothing and empty strings to the base, whatever owner or load flag is given.
''' </summary>
<Serializable()> Public Class BudgetPeriodView
	Inherits BaseChildView
	Implements IBudgetPeriodView

#Region "Constructor"

	Public Sub New(ByVal owner As Budget, ByVal bLoadAllData As Boolean)
		MyBase.New(Nothing, String.Empty, String.Empty)
	End Sub

	Public Sub New(ByVal owner As Budget)
		MyBase.New(Nothing, String.Empty, String.Empty)



	End Sub
    Public Sub New()
        MyBase.New(Nothing, String.Empty, String.Empty)
    End Sub


#End Region

#Region "Properties"

	''' <summary>
	''' BudgetPeriod.BudgetID reads this column name to get the owning budget's id from each row.
	''' </summary>
	Public Overrides ReadOnly Property OwnerEntityFieldName() As String
		Get
			Return F_BUDGETID
		End Get
	End Property

#End Region

#Region "Public methods/functions"

	Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As Common.IBaseEntity

		' Unlike BudgetView, a GIVENUMBER id here gives Nothing rather than a new entity. Any
		' other id is converted and looked up with GetByPrimaryKey, and a new BudgetPeriod is
		' built only when the lookup returns Nothing.
		If row.Item(CProviderAlias(DCV_BUDGET_PERIOD_ID)).ToString <> GIVENUMBER Then
			Dim id As Integer = CType(row.Item(CProviderAlias(DCV_BUDGET_PERIOD_ID)), Integer)
			Dim _period As Common.IBaseEntity = Me.GetByPrimaryKey(id)
			If _period Is Nothing Then
				_period = New BudgetPeriod(Me, row)
			End If
			Return _period
		Else
            Return Nothing
        End If

	End Function

	Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As Common.IBaseEntity

	End Function


	Public Overrides Sub Delete()

	End Sub

#End Region

End Class
#End Region

#Region "Budget Stock Item Class"


''' <summary>
''' Child entity for one stock item line in a budget period, with an amount, a transaction flag, and
''' the cost centre and stock item it applies to.
''' </summary>
<Serializable()> Public Class BudgetStockItem
	Inherits BaseChildEntity
	Implements IBudgetStockItem
#Region "Constructor"

	Public Sub New(ByVal _view As BudgetStockItemView, ByVal row As DataRow)
		MyBase.New(_view, row)
	End Sub

	Public Sub New(ByVal _view As BudgetStockItemView)
		MyBase.New(_view, Nothing)
	End Sub


#End Region

#Region "Public properties/functions/events"

	Public ReadOnly Property View() As IBudgetStockItemView Implements BELMEVEL.IBudgetStockItem.View
		Get
			Return Me.GetView
		End Get
	End Property
	Protected Overrides Function GetView() As Common.IBaseView

	End Function
	Public Property Amount() As Decimal Implements BELMEVEL.IBudgetStockItem.Amount
	Public Property IsTransaction() As Boolean Implements BELMEVEL.IBudgetStockItem.IsTransaction
	Public ReadOnly Property BudgetPeriodID() As Integer Implements IBudgetStockItem.BudgetPeriodID
		Get

		End Get
	End Property
	Public Property BudgetCostCentre() As Common.ICostCentre Implements BELMEVEL.IBudgetStockItem.BudgetCostCentre
	Public Property StockItem() As Common.IStockItem Implements BELMEVEL.IBudgetStockItem.StockItem


#End Region

	Public Overrides Sub Save(ByVal parentId As Integer)
		InternalSave(parentId)
	End Sub
	Public Overrides Function IsValid() As Boolean
		Return Me.InternalIsValid
	End Function
	Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

	End Function
	Private Function InternalIsValid() As Boolean
	End Function
	Public Overrides Function GetXML() As String
		Return ""
	End Function

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)

	End Sub

End Class
#End Region

#Region "Budget Stock Item View Class"

<Serializable()> Public Class BudgetStockItemView
	Inherits BaseChildView
	Implements IBudgetStockItemView

#Region "Constructor"


	Public Sub New(ByVal owner As BudgetPeriod, ByVal bLoadAllData As Boolean)
		MyBase.New(Nothing, String.Empty, String.Empty)
	End Sub

	Public Sub New(ByVal owner As BudgetPeriod)
		MyBase.New(Nothing, String.Empty, String.Empty)
	End Sub

    Public Sub New()
        MyBase.New(Nothing, String.Empty, String.Empty)
    End Sub


#End Region

#Region "Properties"

	''' <summary>
	''' Stock item rows point to their period through this column, in the same way periods point to
	''' their budget through F_BUDGETID.
	''' </summary>
	Public Overrides ReadOnly Property OwnerEntityFieldName() As String
		Get
			Return F_BUDGETPERIODID
		End Get
	End Property

#End Region

#Region "Public method"

	Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As Common.IBaseEntity

	End Function

	Protected Overrides Function GetViewQuery() As String

	End Function
#End Region

End Class

#End Region

#Region "Cost Centre Class"
''' <summary>
''' Master entity for a cost centre class. Its name sits in the first column of its row, and the
''' class owns a list of detail rows, each giving a cost category, a cost centre and a percentage.
''' </summary>
<Serializable()> Public Class CostCentreClass
    Inherits BaseMasterEntity
    Implements ICostCentreClass

#Region "Constructor"

    Public Sub New(ByVal _view As CostCentreClassView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As CostCentreClassView)
        MyBase.New(_view, Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub

#End Region

#Region "Properties"

    ''' <summary>The class's entry in the remote masters list (renames are recorded there for data sync).</summary>
    <NonSerialized()> Private ReadOnly DcCostCentreClass As New RemoteMaster(REMOTE_TABLE_MASTERS, UTL_TYPE_COSTCENTRE_CLASS)

    Public ReadOnly Property View() As ICostCentreClassView Implements ICostCentreClass.View
        Get
            Return Me.GetView()
        End Get
    End Property

    Protected Overrides Function GetView() As Common.IBaseView
        ' Returns the view kept by the base entity, which is the view passed to the constructor,
        ' or Nothing after the parameterless one.
        Return m_view
    End Function

    Public ReadOnly Property RemoteID() As String Implements ICostCentreClass.RemoteID
        Get
        End Get
    End Property

    Private Property AlterID() As Integer
        Get

            ' Queried again from the remote masters table on every read, keyed by the class's
            ' current name. The alter-id column is converted with CInt, which throws on DBNull.
            Dim row As DataRow = Core.GetInstance.FetchRemoteAlterID(REMOTE_TABLE_MASTERS, UTL_TYPE_COSTCENTRE_CLASS, Me.CostCentreClassName)
            Return CInt(row(CProviderAlias(DCV_ALTER_ID)))
        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property

    Public Property CostCentreClassName() As String Implements ICostCentreClass.CostCentreClassName
        Get
            ' The name is read by position, so column 0 of the table must stay the name column. A
            ' DBNull there fails the String cast.
            Return CType(Me.Row.Item(0), String)
        End Get
        Set(ByVal Value As String)
            Me.Row.Item(0) = Value
        End Set
    End Property


#End Region

#Region "Public methods/functions"

    ''' <summary>
    ''' The base save runs first, so the notification is raised only if that save does not throw.
    ''' </summary>
    Public Overloads Overrides Sub Save()

        MyBase.Save()

        FireTPAlterNotification("ClassLevel")

    End Sub
    Public Sub SaveAs(ByVal newName As String) Implements ICostCentreClass.SaveAs

        ' The old name must be captured before MyBase.SaveAs, because the remote entry needs both
        ' the old and the new name.
        Dim orignalName As String = Me.CostCentreClassName
        Try
            ' Me.CostCentreClassName is read after the base SaveAs, so it passes on whatever name
            ' the base left in the row. The remote entry's key is set to newName inside BeginEdit
            ' and EndEdit.
            MyBase.SaveAs(newName)
            DcCostCentreClass.BeginEdit()
            DcCostCentreClass.PrimaryKey = newName
            DcCostCentreClass.InternalChange(Me.CostCentreClassName, DcCostCentreClass.RemoteID, Me.CostCentreClassName, orignalName, UTL_TYPE_COSTCENTRE_CLASS)
            DcCostCentreClass.EndEdit()
        Catch ex As Exception
            Throw ex
        Finally
            ' Finally raises the notification whether the rename worked or threw.
            FireTPAlterNotification("ClassLevel")
        End Try

    End Sub
    ''' <summary>
    ''' The notification is skipped if the base delete throws.
    ''' </summary>
    Public Overrides Sub Delete()
        MyBase.Delete()
        FireTPAlterNotification("ClassLevel")

    End Sub

    ''' <summary>
    ''' InternalIsValid either throws or returns True, so in practice the result comes down to
    ''' CheckPercentage. If it ever returned False, the function would end without a Return and give
    ''' False.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean

        If Me.InternalIsValid Then

            If Not CheckPercentage() Then Return False

            Return True

        End If
    End Function

    Private Function InternalIsValid() As Boolean

        ' A clash with an existing name raises DuplicateNameException instead of returning False,
        ' so callers of IsValid must be ready to catch it.
        If MyBase.NameExists(Me.CostCentreClassName) Then
            Throw New DuplicateNameException(gExceptionType.CostCentreClass)
        End If

        ' Execute this if the Master name does not conflict with other existing names

        Return True
    End Function

    Private Function CheckPercentage() As Boolean

    End Function

    Private Function InternalSave() As Boolean

    End Function

    Private Sub HasPermissionToSave()

    End Sub

    Private Sub HasPermissionToDelete()

    End Sub

    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

    End Function


#Region "GETXML Method"

    ''' <summary>
    ''' Writes the header with the number of details as VisibilityOption, then appends each detail's
    ''' own XML in index order. For example, two details give VisibilityOption="2" followed by two
    ''' fragments.
    ''' </summary>
    Public Overrides Function GetXML() As String
        Dim resultstring As String

        resultstring = "Master Type=""CC-"" Master RemoteID=""?"" Master Name=""?""<MASTERCOUNTRY> VisibilityOption=""" + Me.CostcentreDetails.Count.ToString + """>"


        Dim ccdetail As ICostCentreClassDetail
        For i As Integer = 0 To Me.CostcentreDetails.Count - 1
            ' Each detail is fetched by position through the IBaseView interface and cast to
            ' ICostCentreClassDetail; the cast throws if the entity is of another type.
            ccdetail = CType(CType(Me.CostcentreDetails, IBaseView).GetEntity(i), ICostCentreClassDetail)

            resultstring += ccdetail.GetXML()

        Next
        Return resultstring
    End Function

#End Region


#End Region

#Region "CC Class Detail"

    Public Function CreateDetailsRow() As BELMEVEL.ICostCentreClassDetail Implements BELMEVEL.ICostCentreClass.CreateDetailsRow

    End Function

    Public ReadOnly Property CostcentreDetails() As BELMEVEL.ICostCentreClassDetailView Implements BELMEVEL.ICostCentreClass.CostcentreDetails
        Get

        End Get
    End Property
#End Region


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)


    End Sub


End Class
#End Region

#Region "Cost Centre Class Detail "

''' <summary>
''' Child row of a cost centre class that ties a cost category and a cost centre to a percentage.
''' </summary>
<Serializable()> Public Class CostCentreClassDetail
    Inherits BaseChildEntity
    Implements ICostCentreClassDetail

#Region "Constructors"

    Public Sub New(ByVal _view As CostCentreClassDetailView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As CostCentreClassDetailView)
        MyBase.New(_view, Nothing)
    End Sub

    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub


#End Region

#Region "Properties and Methods"

	Public ReadOnly Property View() As ICostCentreClassDetailView Implements ICostCentreClassDetail.View
		Get
			Return Me.GetView()
		End Get
	End Property

	Protected Overrides Function GetView() As Common.IBaseView

	End Function

	Public Property CostCategory() As ICostCategory Implements ICostCentreClassDetail.CostCategory


	Public Property CostCentre() As ICostCentre Implements ICostCentreClassDetail.CostCentre

	Public Property Percentage() As Decimal Implements ICostCentreClassDetail.Percentage

    Public Overrides Sub Save(ByVal OwnerID As Integer)

    End Sub


    ''' <summary>
    ''' InternalIsValid returns True, so this always returns True.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean

        If Me.InternalIsValid Then

            Return True

        End If

    End Function

    Private Function InternalIsValid() As Boolean

        Return True
    End Function


    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

    End Function

#Region "GETXML Method"

    Public Overrides Function GetXML() As String
        Return ""

    End Function


#End Region

#End Region

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

End Class

#End Region

#Region "Cost Centre Class Detail View"

''' <summary>
''' Child view holding a class's detail rows. The owner column is F_COSTCENTRE_CLASS_NAME, so
''' details link to their class by name rather than by a number.
''' </summary>
<Serializable()> Public Class CostCentreClassDetailView
    Inherits BaseChildView
    Implements ICostCentreClassDetailView

#Region "Constructor"

    Public Sub New(ByVal owner As CostCentreClass, ByVal bLoadAllData As Boolean)
        MyBase.New(Nothing, String.Empty, String.Empty)

    End Sub
    Public Sub New(ByVal owner As CostCentreClass)
        MyBase.New(Nothing, String.Empty, String.Empty)

    End Sub

    Public Sub New()
        MyBase.New(Nothing, String.Empty, String.Empty)

    End Sub


    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return F_COSTCENTRE_CLASS_NAME
        End Get
    End Property
#End Region

#Region "Properties and Methods"



    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As Common.IBaseEntity

    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As Common.IBaseEntity

    End Function
    Protected Overrides Function GetViewQuery() As String

    End Function


#End Region
End Class

#End Region

#Region "Cost Centre Class View"

''' <summary>
''' Master view over the cost centre classes table. All three constructors pass only the table name
''' and alias, so the load-all flag and the filter text are not sent to the base.
''' </summary>
<Serializable()> Public Class CostCentreClassView
    Inherits BaseMasterView
    Implements ICostCentreClassView

#Region "constructors"

    Public Sub New(ByVal bLoadAllData As Boolean)

        MyBase.New(TABLE_COST_CENTRE_CLASSES, TABLE_COST_CENTRE_CLASSES_ALIAS)

    End Sub

    Public Sub New()
        MyBase.New(TABLE_COST_CENTRE_CLASSES, TABLE_COST_CENTRE_CLASSES_ALIAS)

    End Sub

    Public Sub New(ByVal sFilter As String)
        MyBase.New(TABLE_COST_CENTRE_CLASSES, TABLE_COST_CENTRE_CLASSES_ALIAS)

    End Sub



#End Region

#Region "Methods"


    Public Function CreateCostCentreClass() As BELMEVEL.ICostCentreClass Implements BELMEVEL.ICostCentreClassView.CreateCostCentreClass
        Return New CostCentreClass(Me)
    End Function

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As Common.IBaseEntity

    End Function

    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As Common.IBaseEntity

    End Function

    ''' <summary>
    ''' When the name column is present, both branches build a new CostCentreClass, so the
    ''' GIVENUMBER test does not change the result and nothing already held is reused. Without the
    ''' column, Nothing is returned.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As Common.IBaseEntity
        Dim _CostCentreClass As CostCentreClass
        If row.Table.Columns.Contains(CProviderAlias(DCV_NAME)) = True Then

            If row.Item(CProviderAlias(DCV_NAME)).ToString <> GIVENUMBER Then

                _CostCentreClass = New CostCentreClass(Me, row)

            Else
                _CostCentreClass = New CostCentreClass(Me, row)


            End If

        End If

        Return _CostCentreClass
    End Function


#Region "GETXML method"

    Public Function GetXML() As String
        ' Returns fixed header text with placeholders, the cost centre class counterpart of
        ' BudgetView.GetXML.
        Return "Master Type=""CCL"" Master RemoteID=""?"" Master Name=""?"""
    End Function

#End Region


#End Region

End Class
#End Region
