' Runs a dialog for the point-of-sale voucher settings. On Load it looks up the voucher type named
' "POS" and stamps it with the sales and POS methods taken from the voucher type passed to the
' constructor. Only after that does it fill the combo boxes, most of them from that voucher type's
' setup collections. Accepting copies that voucher type's Vch_type into ClosingVch and runs the
' base save step. CreatePriceLevel separately writes two godowns and two ledgers into the company
' database through pPCs collections, using the same names PL and PL1 that FillPriceLevel offers.
Imports System.ComponentModel
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports GridExtensions
Imports System.Drawing.Drawing2D
Imports BELMEVEL.StringUtilities


Public Class frmPOSDetails
    Inherits BaseDialog2

    ''' <summary>
    ''' Grid row roles by position: Extra is 0, ColHeader is 1 and StartRow is 2.
    ''' </summary>
    Private Enum EROW
        Extra
        ColHeader
        StartRow
    End Enum

    ''' <summary>
    ''' Grid column positions counted from 0; ValidateGrid compares the column index against Ledger,
    ''' which is 1.
    ''' </summary>
    Private Enum ECOL
        Extra
        Ledger
        Percentage
        IsDefault
    End Enum

    ''' <summary>
    ''' Set in Load by FindVT, not from the constructor argument; the stock, godown and ledger fills
    ''' and the accept handler all read it.
    ''' </summary>
    Private vt As IVoucherType
    Private PurchaseAccountingMethod As Object
    Private PosMethod As Object
    ''' <summary>The price level the POS voucher type is looked up with (none chosen yet).</summary>
    Private priceLevel As Object
    ''' <summary>The accept handlers for adding and for altering, and the voucher type the dialog was accepted with.</summary>
    Private hAdd As AcceptEventHandler
    Private hAlter As AcceptEventHandler
    Public ClosingVch As Object
    ''' <summary>The ledger list entry that removes the row it is picked in.</summary>
    Private Const KEY_DELETE_CONTRA As String = "<Delete>"

    ''' <summary>
    ''' Only the two method values are kept from e; the voucher type used later is fetched again in
    ''' Load.
    ''' </summary>
    Sub New(ByRef e As IVoucherType)
        InitializeComponent()

        ' Adding and altering share one accept handler.
        hAdd = AddressOf frmPOSDetails_Accept
        hAlter = AddressOf frmPOSDetails_Accept


        PurchaseAccountingMethod = e.SalesMethod
        PosMethod = e.PosMethod
    End Sub
    ''' <summary>
    ''' Reads vt, so it relies on Load having set it; AfterMasterSave(False) then hands over to the
    ''' base class's save step.
    ''' </summary>
    Private Sub frmPOSDetails_Accept(ByVal sender As Object, ByRef e As CancelEventArgs)
        ClosingVch = vt.Vch_type
        AfterMasterSave(False)
    End Sub
    ''' <summary>
    ''' Each fill method has its own Try, so a failure in one is logged under that method's name and
    ''' the later fills still run.
    ''' </summary>
    Private Sub FillPOSDetails()
        Try
            FillStockCategory()
            FillStockGroup()
            FillGodowns()
            FillSalesLedger()
            FillTaxLedger()
            FillRoundingLedger()
            FillRoundingMethod()
            FillPriceLevel()
        Catch ex As Exception
            Log.Write(Me.Text + " FillPOSDetails()", ex)
        End Try
    End Sub
    Private Sub GetPOSDetails()
    End Sub
    Private Sub FillStockCategory()
        Try

            ' A Nothing collection leaves the combo empty; items are appended rather than
            ' replaced, so a second call would list each entry twice.
            If Not vt.Settings_Setup.StockCategoryCollection Is Nothing Then
                For Each StockCategory In vt.Settings_Setup.StockCategoryCollection
                    Me.cboStockCategory.Items.Add(StockCategory)
                Next
            End If

        Catch ex As Exception
            Log.Write(Me.Text + " FillStockCategory()", ex)
        End Try

    End Sub
    Private Sub FillStockGroup()
        Try
            If Not vt.Settings_Setup.StockGroupCollection Is Nothing Then
                For Each StockGroup In vt.Settings_Setup.StockGroupCollection
                    Me.cboStockGroup.Items.Add(StockGroup)
                Next
            End If
        Catch ex As Exception
            Log.Write(Me.Text + " FillStockGroup()", ex)
        End Try

    End Sub
    Private Sub FillGodowns()
        Try

            ' There is no Nothing check here, so a missing collection throws, is logged, and
            ' leaves the godown list empty; the same holds for the three ledger fills.
            For Each Godown In vt.Settings_Setup.GodownCollection
                cboSalesGodown.Items.Add(Godown)
            Next

        Catch ex As Exception
            Log.Write(Me.Text + " FillGodowns()", ex)

        End Try

    End Sub
    Private Sub FillSalesLedger()
        Try

            For Each Ledger In vt.Settings_Setup.SalesLedgerCollection
                cboSalesLedger.Items.Add(Ledger)
            Next

        Catch ex As Exception
            Log.Write(Me.Text + " FillSalesLedger()", ex)

        End Try

    End Sub
    Private Sub FillTaxLedger()
        Try

            For Each Ledger In vt.Settings_Setup.TaxLedgerCollection
                cboTaxLedger.Items.Add(Ledger)
            Next

        Catch ex As Exception
            Log.Write(Me.Text + " FillTaxLedger()", ex)

        End Try

    End Sub
    Private Sub FillRoundingLedger()
        Try

            For Each Ledger In vt.Settings_Setup.RoundingLedgerCollection
                cboRoundingLedger.Items.Add(Ledger)
            Next

        Catch ex As Exception
            Log.Write(Me.Text + " FillRoundingLedger()", ex)

        End Try

    End Sub
    Private Sub FillRoundingMethod()
        Try


            ' The display texts map to the values 0 (Add to Bill) and 1 (Less from Bill).
            cboRoundingMethod.Items.Add(New ListItem("Add to Bill", 0))
            cboRoundingMethod.Items.Add(New ListItem("Less from Bill", 1))



        Catch ex As Exception
            Log.Write(Me.Text + " FillRoundingMethod()", ex)


        End Try

    End Sub
    ''' <summary>
    ''' Builds a semicolon-separated list of sales ledger names followed by the string form of an
    ''' &lt;Add New Ledger&gt; entry, then turns it into a combo list table. For ledgers Cash and
    ''' Sales the string is "Cash;Sales;" followed by that entry. With no ledgers the string stays
    ''' empty and the add entry is left out. On an exception it logs and returns Nothing, the
    ''' default for a function that reaches its end.
    ''' </summary>
    Private Function GetSalesLedgersDatatable(ByVal dRow As Integer) As DataTable
        Dim dt As DataTable
        Dim s As String = ""
        Dim sAddItem As String

        Try
            dt = New DataTable

            sAddItem = New ListItem("<Add New Ledger>", -1).ToString

            For Each objLedger As ledger In vt.Settings_Setup.SalesLedgerCollection
                s = s & objLedger.Name & ";"

            Next
            If Not s = "" Then
                s = s & sAddItem
            End If

            dt = tooltip.GetComboListTable(s, False)

            Return dt
        Catch ex As Exception
            Log.Write(Me.Text + " GetSalesLedgersDatatable()", ex)
        End Try
    End Function

    ''' <summary>
    ''' The voucher type named name, given the sales and POS methods the dialog works with;
    ''' Nothing when no voucher type has that name.
    ''' </summary>
    Private Function FindVT(ByVal name As String, ByVal salesMethod As Object, ByVal priceLevel As Object, ByVal posMethod As Object) As IVoucherType
        ' Loads all voucher types into a view and turns each row into an entity until one matches.
        Dim view As New VoucherTypeView(True)
        For Each drv As DataRowView In view.DataView
            Dim t As IVoucherType = view.GetEntity(drv.Row)
            ' Ordinal, case-insensitive match, so "pos" or "Pos" also qualifies; the first match
            ' in view order wins.
            If String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase) Then
                ' The methods are stamped onto the found entity before it is returned, so later
                ' reads of vt see the dialog's values.
                t.SalesMethod = salesMethod
                t.PosMethod = posMethod
                Return t
            End If
        Next
        ' With no match, Load leaves vt as Nothing. Each fill that reads vt then fails, is logged,
        ' and leaves its list empty, while the rounding-method and price-level lists still fill.
        Return Nothing
    End Function

    ''' <summary>
    ''' Starts a partial update of the collection collName over the table tableName.
    ''' </summary>
    Private Sub StartPartialUpdation(ByVal collName As String, ByVal tableName As String)
        ' Maps the collection name to its table in pPCs.Tables; CreatePriceLevel calls it for each
        ' collection before adding records to it.
        pPCs.Tables(collName) = tableName
    End Sub

    Private Sub frmPOSDetailsNew_FormClosing(ByVal sender As System.Object, _
                                            ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                            Handles Me.FormClosing

        Dim bChanged As Boolean

    End Sub
    Private Sub frmPOSDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Must come before FillPOSDetails, which reads vt; the priceLevel field is still Nothing
        ' at this point.
        vt = FindVT("POS", PurchaseAccountingMethod, priceLevel, PosMethod)


        FillPOSDetails()

        GetPOSDetails()

    End Sub

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)

    End Sub

    Private Sub cboSalesGodown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesGodown.KeyDown

        If e.KeyCode = Keys.Return Then

        End If

    End Sub

    Private Sub cboSalesPriceLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesPriceLevel.KeyDown

        If e.KeyCode = Keys.Return Then
        End If
    End Sub
    Private Sub CreatePriceLevel()
        Try
            Dim objGodowns As IGodowns
            Dim godownInvalidFields As String
            Dim godownInvalidFieldParts() As String
            Dim objGodownColl As IGodownsColl
            ' Godowns go to the CompanyInfo database, and their names PL and PL1 match the entries
            ' FillPriceLevel adds.
            objGodownColl = pPCs.CreateObject("GodownsColl")
            objGodownColl.DBName = "CompanyInfo"
            StartPartialUpdation("GodownsColl", "Godowns")
            'Filter Godown Hardcoding
            objGodowns = objGodownColl.Add("PL")
            objGodowns.GodownNo = 1
            objGodowns.SetField("MSFLGINACTIVE", "A")
            ' The result is split on "~", and its second part, when not empty, names the fields
            ' passed to UpdateFields; for "A~B" the fields in "B" are updated. A result with no
            ' "~" gives Split a single element, so index 1 throws, the Catch logs it, and the
            ' records after it are not added.
            godownInvalidFields = objGodownColl.GetInvalidPartialFields("GodownsColl")
            godownInvalidFieldParts = Split(godownInvalidFields, "~")
            If godownInvalidFieldParts(1) <> "" Then
                pPCs.UpdateFields(objGodownColl, godownInvalidFieldParts(1))

            End If


            ' The second godown, number 2, is built the same way as the first.
            objGodowns = objGodownColl.Add("PL1")
            objGodowns.GodownNo = 2
            objGodowns.SetField("MSFLGINACTIVE", "A")
            godownInvalidFields = objGodownColl.GetInvalidPartialFields("GodownsColl")
            godownInvalidFieldParts = Split(godownInvalidFields, "~")
            If godownInvalidFieldParts(1) <> "" Then

                pPCs.UpdateFields(objGodownColl, godownInvalidFieldParts(1))

            End If

            Dim objLedColl As ILedgerColl
            Dim objLedger As ILedger
            Dim ledgerInvalidFields As String
            Dim ledgerInvalidFieldParts() As String
            objLedColl = pPCs.CreateObject("LedgersColl")
            objLedColl.DBName = "CompanyInfo"
            StartPartialUpdation("LedgersColl", "Ledgers")
            ' The ledgers P1 and P2 both go into group 19 and are marked with MSFLGINACTIVE "A",
            ' like the godowns.
            objLedger = objLedColl.Add("P1")
            objLedger.GroupNo = 19
            objLedger.SetField("MSFLGINACTIVE", "A")
            ' For P1 the flag is also set on the collection itself, which is not repeated for P2.
            objLedColl.SetField("MSFLGINACTIVE", "A")

            ledgerInvalidFields = objLedColl.GetInvalidPartialFields("LedgersColl")
            ledgerInvalidFieldParts = Split(ledgerInvalidFields, "~")
            If ledgerInvalidFieldParts(1) <> "" Then
                pPCs.UpdateFields(objLedColl, ledgerInvalidFieldParts(1))
            End If
            objLedger = objLedColl.Add("P2")
            objLedger.GroupNo = 19
            objLedger.SetField("MSFLGINACTIVE", "A")
            ledgerInvalidFields = objLedColl.GetInvalidPartialFields("LedgersColl")
            ledgerInvalidFieldParts = Split(ledgerInvalidFields, "~")
            If ledgerInvalidFieldParts(1) <> "" Then
                pPCs.UpdateFields(objLedColl, ledgerInvalidFieldParts(1))
            End If

        Catch ex As Exception
            Log.Write(Me.Text + " CreatePriceLevel()", ex)
        End Try

    End Sub
    Private Sub FillPriceLevel()
        Try
            ' These are plain strings, not ListItems, and they match the godown names
            ' CreatePriceLevel writes.
            Me.cboSalesPriceLevel.Items.Add("PL")
            Me.cboSalesPriceLevel.Items.Add("PL1")

        Catch ex As Exception
            Log.Write(Me.Text + " FillPriceLevel()", ex)

        End Try
    End Sub
    Private Sub GridLoad()
        Try

        Catch ex As Exception
            Log.Write(Me.Text + " GridLoad()", ex)
        End Try

    End Sub
    Private Sub styleLedger(ByRef dRow As Integer)

    End Sub
    Private Function ValidateGrid(ByRef dRow As Integer, _
                                ByRef dCol As Integer, _
                                ByVal sValue As String, _
                                ByVal iID As Integer) As Boolean

        Dim s1 As String
        Dim i As Integer

        Try
            ' An empty value is accepted before the column is checked.
            If sValue = String.Empty Then Return True

            ' Every branch returns True, including the <Delete> entry in the Ledger column (index
            ' 1). Only an exception reaches the end, where the Boolean function returns False by
            ' default.
            If dCol = ECOL.Ledger Then
                If sValue = KEY_DELETE_CONTRA Then
                    Return True
                Else

                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            Log.Write(Me.Text + " ValidateGrid()", ex)
        End Try

    End Function
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, _
                                 ByVal value As String, ByVal ID As Integer, _
                                 ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        Dim s As String
        Dim i As Integer = 0
        Dim dRow As Integer
        Dim dCol As Integer
        Dim mID As Integer = 0
        Try


        Catch ex As Exception
            Log.Write(Me.Text + " grd_ValidateCell()", ex)

        End Try


    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, _
                ByVal value As String, ByVal ID As Integer)
        Dim dRow As Integer
        Dim iid As Integer
        Try


        Catch ex As Exception
            Log.Write(Me.Text + " grd_ValidateCellOnLostFocus()", ex)

        End Try


    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached with AddHandler.
    ''' </summary>
    Private Sub cboRoundingMethod_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

        Catch ex As Exception
            Log.Write(Me.Text + " cboRoundingMethod_SelectedValueChanged()", ex)
        End Try


    End Sub
    Private Sub cboSalesLedger_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesLedger.KeyDown
        If e.KeyCode = Keys.Return Then

        End If
    End Sub
    Private Sub cboTaxLedger_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTaxLedger.KeyDown
        If e.KeyCode = Keys.Return Then
        End If
    End Sub
    Private Sub cboRoundingLedger_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboRoundingLedger.KeyDown
        If e.KeyCode = Keys.Return Then


        End If
    End Sub

    Private Sub cboRoundingLedger_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try


        Catch ex As Exception
            Log.Write(Me.Text + " cboRoundingLedger_SelectedValueChanged()", ex)
        End Try
    End Sub

End Class
