' Opens master screens by window ID. Show and ShowDialog follow the same path: if a screen of the
' mapped type is already open it is brought forward and nothing more happens; otherwise
' VerifySecurity asks the home module for access in the requested mode and stops on refusal after
' showing a message. CreateForm then builds the screen from the type GetFormType maps the ID to
' and passes it the mode, window ID and record ID. Show opens it as an MDI child of the home
' module, ShowDialog modally over it, and both hook WindowView.UpdateHomeModule to its Closed
' event.
Imports System.Exception
Imports System.Windows.Forms.Form
Imports FENLAVIA.Tally
Imports FENLAVIA
Imports FENLAVIA.Tally.TallyFunctions
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports FENLAVIA.Tally.StatusStrip
Imports FENLAVIA.MaterializedView


<Serializable()> _
Public Class MasterFactory
    ''' <summary>
    ''' To check If a user is having priviliges to create 
    ''' </summary>
    ''' <param name="sWID">Form ID</param>
    ''' <param name="ModeCA">Criteria</param>
    ''' <returns>True if hasaccess false otherwise</returns>
    ''' <remarks>The home module's VerifyAccess throws when the user may not; the denial is then shown.</remarks>
    Public Function VerifySecurity(ByVal sWID As String, ByVal ModeCA As eSaveModeType) As Boolean

        Try
            WindowView.GetHomeModule.VerifyAccess(sWID, ModeCA)
            Return True
        Catch ex As Exception
            AccessDenied()
            Return False
        End Try

    End Function


    ''' <summary>
    ''' VerifySecurity calls this on every refusal: the home module is switched to its frmProcessing
    ''' window before MessageWindow shows message 174 modally.
    ''' </summary>
    Private Sub AccessDenied()
        WindowView.ShowHomeModule("frmProcessing")
        MessageWindow.ShowDialog(174)
    End Sub

    ''' <summary>
    ''' The screen each master window ID opens (Nothing for an ID no master screen has here).
    ''' </summary>
    Public Shared Function GetFormType(ByVal sWID As String) As Type
        Select Case sWID
            Case WID.Masters.Accounts.Ledger : Return GetType(frmTestLedger)
            Case WID.Masters.Accounts.CreditLimit : Return GetType(frmCreditLimit)
            Case WID.Masters.Accounts.Scenarios : Return GetType(frmScenario)
            Case WID.Masters.Accounts.VoucherTypes : Return GetType(frmVoucherType)
            Case WID.Masters.Accounts.Currencies : Return GetType(frmCurrency)
            Case WID.Masters.Accounts.CostCentreClass : Return GetType(frmCostCentreClass)
            Case WID.Masters.Accounts.Budgets : Return GetType(frmBudgetDetailsNew)
            Case WID.Masters.Accounts.RateOfExchange : Return GetType(frmRateOfExchange)
            Case WID.Masters.Accounts.Project : Return GetType(frmProjects)
            Case WID.Masters.Accounts.ProjectStatus : Return GetType(frmProjectStatus)
            Case WID.Masters.Accounts.CustomerLedger : Return GetType(frmCustomerLedger)
            Case WID.Masters.Accounts.Address : Return GetType(frmAddress)
            ' Both IDs map to frmStkItem, so while one is open IsFormAlreadyOpened reports the
            ' other as open too.
            Case WID.Masters.Inventory.StockItems, WID.Masters.MultiMode.Inventory.StockItem : Return GetType(frmStkItem)
            Case WID.Masters.Inventory.PriceList : Return GetType(frmPriceList)
            Case WID.Masters.Inventory.ReorderLevels : Return GetType(frmReorderLevel)
            Case WID.Masters.Inventory.PriceLevel : Return GetType(frmPriceLevels)
            Case WID.Masters.Inventory.ItemAttributes : Return GetType(frmStockItemAttributes)
            Case WID.Masters.Inventory.DiscountScheme : Return GetType(frmDiscountScheme)
            Case WID.Masters.Inventory.Brand : Return GetType(frmBrand)
            Case WID.Masters.Inventory.Manufacturer : Return GetType(frmManufacturer)
            Case WID.Masters.Inventory.ExciseTypeOfDuty : Return GetType(frmExciseTypeOfDuty)
            Case WID.Masters.Inventory.MRPList : Return GetType(frmMRPList)
            Case WID.Masters.POS.Tender : Return GetType(frmTender)
            Case WID.Masters.LCManagement.LCMaster : Return GetType(frmLCMaster)
            Case WID.Masters.Statutory.DeducteeTypes : Return GetType(frmDeducteeType)
            Case WID.Masters.Statutory.TCSNatureOfGoods : Return GetType(frmNatureOfGoods)
            Case WID.Masters.Statutory.TDSNatureOfPymts : Return GetType(frmNatureOfPayments)
            Case WID.Masters.Statutory.ServiceCategory : Return GetType(frmServiceCategory)
            Case WID.Masters.Statutory.FBTAssesseeType : Return GetType(frmFBTAssessee)
            Case WID.Masters.Statutory.FBTCategory : Return GetType(frmFBTCategory)
            Case WID.Masters.ManufacturingProcess.MachineDefinition : Return GetType(frmMachineDefinition)
            Case WID.Masters.ManufacturingProcess.WorkCenter : Return GetType(frmWorkCenter)
            Case WID.Masters.ManufacturingProcess.Sequence : Return GetType(frmSequence)
            Case WID.Others.Import : Return GetType(frmImportFromExcel)
            Case WID.Others.Export : Return GetType(frmExportToExcel)
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' True when the screen of this window ID is open already; it is then brought to the front.
    ''' </summary>
    Public Function IsFormAlreadyOpened(ByVal sWID As String, ByVal ModeCA As eSaveModeType) As Boolean
        Dim t As Type = GetFormType(sWID)
        If t Is Nothing Then Return False
        ' Matching is by exact type only, so a request for another record or mode of an open
        ' screen just activates the existing one.
        For Each open As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
            If open.GetType() Is t Then
                open.Activate()
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' A new screen for the window ID, set to the mode, window ID and record (ID 0: none) asked
    ''' for; Nothing for an ID no master screen has.
    ''' </summary>
    Private Function CreateForm(ByVal sWID As String, ByVal ModeCA As eSaveModeType, ByVal ID As Integer) As System.Windows.Forms.Form
        Dim t As Type = GetFormType(sWID)
        If t Is Nothing Then Return Nothing
        Dim f As System.Windows.Forms.Form
        ' These two screens take constructor arguments, the currency screen its window ID and the
        ' address screen a Nothing argument; every other type is built through a parameterless
        ' constructor, which Activator finds even when it is not public.
        If t Is GetType(frmCurrency) Then
            f = New frmCurrency(sWID)
        ElseIf t Is GetType(frmAddress) Then
            f = New frmAddress(Nothing)
        Else
            f = CType(Activator.CreateInstance(t, True), System.Windows.Forms.Form)
        End If
        ' Screens not deriving from MasterBaseNew are returned without mode, window ID or record
        ' set.
        Dim master As MasterBaseNew = TryCast(f, MasterBaseNew)
        If master IsNot Nothing Then
            master.ModeCA = ModeCA
            master.WindowID = sWID
            ' ID 0 means no record, so the screen's own ID is left as it is.
            If ID <> 0 Then master.ID = ID
        End If
        Return f
    End Function

    Public Sub Show(ByVal sWID As String, Optional ByVal ModeCA As eSaveModeType = 2, Optional ByVal ID As Integer = 0)
        ' The open-screen check comes before the access check, so bringing an open screen forward
        ' never asks for access.
        If IsFormAlreadyOpened(sWID, ModeCA) = True Then
            Exit Sub
        Else
            If VerifySecurity(sWID, ModeCA) = False Then
                Exit Sub
            End If
        End If

        ' The home module is switched to this window ID before the screen is built, so an ID with
        ' no screen exits only after that switch.
        WindowView.ShowHomeModule(sWID)
        Dim f As IHome = WindowView.GetHomeModule()
        Dim frm As System.Windows.Forms.Form = CreateForm(sWID, ModeCA, ID)
        If frm Is Nothing Then Exit Sub
        ' If the home module is not a Form, TryCast gives Nothing and the screen opens as a
        ' top-level window rather than an MDI child.
        FormSettings(frm, TryCast(f, System.Windows.Forms.Form))

    End Sub

    Private Sub FormSettings(ByVal f As System.Windows.Forms.Form, ByVal mdi As System.Windows.Forms.Form)

        ' Hooked before Show so the home module is updated however the screen is closed.
        AddHandler f.Closed, AddressOf WindowView.UpdateHomeModule
        f.MdiParent = mdi
        f.Show()

    End Sub
    ''' <summary>
    ''' Same checks and creation as Show, but the home module is not switched first and the call
    ''' blocks until the screen closes.
    ''' </summary>
    Public Sub ShowDialog(ByVal sWID As String, Optional ByVal ModeCA As eSaveModeType = 2, Optional ByVal ID As Integer = 0)
        If IsFormAlreadyOpened(sWID, ModeCA) = True Then
            Exit Sub
        Else
            If VerifySecurity(sWID, ModeCA) = False Then
                Exit Sub
            End If
        End If

        Dim f As IHome = WindowView.GetHomeModule()
        Dim frm As System.Windows.Forms.Form = CreateForm(sWID, ModeCA, ID)
        If frm Is Nothing Then Exit Sub
        AddHandler frm.Closed, AddressOf WindowView.UpdateHomeModule
        ' Owned by the home module when it implements IWin32Window; otherwise the owner is Nothing
        ' and WinForms uses the active window.
        frm.ShowDialog(TryCast(f, System.Windows.Forms.IWin32Window))

    End Sub


End Class
