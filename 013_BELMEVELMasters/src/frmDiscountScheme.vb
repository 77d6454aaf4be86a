' Edits a discount scheme, which is a name plus grid rows holding a type of scheme, a stock item,
' a quantity and a rate. GridLoad builds the grid's titles when the form loads and again in
' CreateNew. Save reads the data rows, resolves each item name to a stock item ID and writes the
' header row and its detail rows through DBMisc. LastSavedRecordID is the state these methods
' share: Save sets it, DeleteEntry removes that key's rows, and CreateNew resets it to 0 so the
' next Save inserts a new scheme.
Option Strict On
Imports Nav.CommonBase
Imports System.Drawing
Imports System.ComponentModel
Imports BalloonCS
Imports TPPIAPI
Imports Nav.Common
Friend Class frmDiscountScheme
    Inherits BELMEVEL.MasterBaseNew
    Implements IDataEntry, IWindowID

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Declarations"

    Private discountScheme As IDiscountScheme
    Private HasStock As Boolean

#End Region

#Region "Column Details"

    ''' <summary>
    ''' Grid column indexes. GridLoad hides SchemeItemTag with a width of 0, while the visible
    ''' columns start at TypeOfScheme.
    ''' </summary>
    Private Enum ECOL
        TypeOfSchemeTag = 0
        SchemeItemTag = 1
        TypeOfScheme = 2
        SchemeItem = 3
        Quantity = 4
        Rate = 5

    End Enum

    ''' <summary>
    ''' Rows 1 and 2 hold the titles, so data rows begin at iStartRow.
    ''' </summary>
    Private Enum EROW
        MainTitle = 1
        colHeader = 2

    End Enum

    Private Const SchemeRow As String = "Scheme"
    Private Const DetailRow As String = "Detail"
    Private Const DUPLICATE As String = "Duplicate"
    Private Const TOTAL As String = "TOTAL"

    Private Const iStartRow As Integer = 3

    Private Const MSGDuplicateEntry As String = "Duplicate Entry!"

#End Region

#Region "Grid Events"

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys)

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    ''This event is used to validate the Value in a cell before leaving the corresponding column.
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

#End Region

#Region "Methods"


    ''' <summary>The scheme grid: type of scheme, item, quantity and rate under their titles.</summary>
    Private Sub GridLoad()
        ' Reset clears any earlier rows before the titles are rebuilt, so the call from CreateNew
        ' leaves an empty grid.
        grd.Reset()
        ' ColCount takes the Rate value, 5, which is the highest column index that Save reads.
        grd.ColCount = ECOL.Rate
        ' With iStartRow 3 this gives 12. Save loops from 3 to 12 inclusive, so ten data rows can
        ' be stored.
        grd.RowCount = iStartRow + 9
        grd.SetColWidth(ECOL.SchemeItemTag, ECOL.SchemeItemTag, 0)
        ' Sets the width of both columns 2 and 3 (type of scheme and item) to 200.
        grd.SetColWidth(ECOL.TypeOfScheme, ECOL.SchemeItem, 200)
        grd(EROW.MainTitle, ECOL.TypeOfScheme).Text = "Discount Scheme"
        grd(EROW.colHeader, ECOL.TypeOfScheme).Text = "Type of Scheme"
        grd(EROW.colHeader, ECOL.SchemeItem).Text = "Item"
        grd(EROW.colHeader, ECOL.Quantity).Text = "Quantity"
        grd(EROW.colHeader, ECOL.Rate).Text = "Rate"
    End Sub

    Private Function ValidateSchemeDetails() As Boolean

        Return False
    End Function

    Private Function ValidateGrid(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean

        Return False
    End Function

    Private Function IsDuplicateEntry(ByVal iRow As Integer, ByVal iCol As Integer, ByVal IsTypeofSchemeColumn As Boolean, ByVal iCurrentText As String) As Boolean

        Return False
    End Function

    Private Function StartRow(ByVal iRow As Integer) As Integer


        Return 0
    End Function

    Private Function LastRow(ByVal dRow As Integer) As Integer
        Return 0
    End Function

    Private Sub DeleteRow(ByVal iRow As Integer, ByVal iCol As Integer)

    End Sub

    Private Sub StyleTypeOfScheme(ByVal dRow As Integer, Optional ByVal value As eDiscountScheme = CType(-1, eDiscountScheme))
    End Sub

    Private Sub StyleDetails(ByVal dRow As Integer, ByVal Scheme As eDiscountScheme, Optional ByVal ItemID As Integer = 0, Optional ByVal dValue As Decimal = 0)

    End Sub

    Private Sub ToggleCreateMode(ByVal bCreate As Boolean)

    End Sub

    Private Sub FillDiscountScheme()

    End Sub

    Private Sub GetDiscountScheme()

    End Sub

    Private Function GetTypeOfSchemeDatatable() As DataTable

        Return Nothing
    End Function

    Private Function GetStockItemDataTable() As DataTable

        Return Nothing
    End Function

    Private Function CheckDuplicateStockItem(ByVal dRow As Integer) As Boolean

        Return False
    End Function

    Private Sub frmDiscountScheme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid is built before the user can type, because Save expects data to begin at
        ' iStartRow.
        GridLoad()
    End Sub

    Private Sub FillUnderviewCombo()

    End Sub


    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub txtName_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub txtName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region "Save/Save As/Synchronize"

    ''' <summary>
    ''' Stores the scheme under its name with a detail row for each grid row naming a stock item
    ''' (type of scheme: rate of discount when the type says so, else free quantity).
    ''' </summary>
    Public Function Save() As Boolean Implements IDataEntry.Save
        ' An empty or blank name stops the save before any database call and leaves the caller
        ' with False.
        If txtName.Text.Trim = "" Then
            ShowRequiredFieldErrorBalloon(txtName)
            txtName.Focus()
            Return False
        End If
        ClearError(txtName)
        ' Called before any cell is read, so the loop below works from the grid's saved state.
        grd.SaveGrid()
        Dim db As New DBMisc
        ' This starts as the key of the record on screen. It is 0 for a new entry, which sends the
        ' save to the INSERT branch even in Alter mode.
        Dim schemeID As Integer = LastSavedRecordID
        ' A saved scheme (altered) keeps its key and gets its detail rows anew.
        If ModeCA = eSaveModeType.Alter AndAlso schemeID > 0 Then
            db.ExecSQLQuery("UPDATE DiscountScheme SET Name = @p0 WHERE DiscountSchemeID = @p1", txtName.Text.Trim, schemeID)
            db.ExecSQLQuery("DELETE FROM DiscountSchemeDetail WHERE DiscountSchemeID = @p0", schemeID)
        Else
            ' SCOPE_IDENTITY returns the key generated by this INSERT, and that key becomes the
            ' parent for every detail row below.
            schemeID = CInt(db.ExecuteQueryReturnField("INSERT INTO DiscountScheme (Name) VALUES (@p0); SELECT SCOPE_IDENTITY()", txtName.Text.Trim))
        End If
        For r As Integer = iStartRow To grd.RowCount
            ' Rows with no item are skipped, so blank rows between entries are allowed.
            If grd(r, ECOL.SchemeItem).Text.Trim = "" Then Continue For
            Dim item As Object = db.ExecuteQueryReturnField("SELECT ID FROM tblStockItem WHERE Name = @p0", grd(r, ECOL.SchemeItem).Text.Trim)
            ' An item name with no exact match in tblStockItem drops that row silently. No message
            ' is shown, and Save still returns True.
            If item Is Nothing OrElse IsDBNull(item) Then Continue For
            ' The match is case-insensitive. "rate of discount" gives RateOfDiscount, while any
            ' other text, including a blank cell, gives FreeQuantity.
            Dim scheme As eDiscountScheme = If(grd(r, ECOL.TypeOfScheme).Text.StartsWith("Rate", StringComparison.OrdinalIgnoreCase), eDiscountScheme.RateOfDiscount, eDiscountScheme.FreeQuantity)
            ' Val reads only the leading number, so "12.5%" is stored as 12.5 and "abc" or a blank
            ' as 0. Quantity and Rate are both written for every row, whatever its type.
            db.ExecSQLQuery("INSERT INTO DiscountSchemeDetail (DiscountSchemeID, TypeOfScheme, SchemeItemID, Quantity, Rate) VALUES (@p0, @p1, @p2, @p3, @p4)", _
                schemeID, CInt(scheme), CInt(item), CDec(Val(grd(r, ECOL.Quantity).Text)), CDec(Val(grd(r, ECOL.Rate).Text)))
        Next
        ' Keeping the key lets a later Save in Alter mode update this scheme and lets DeleteEntry
        ' find it.
        ID = schemeID
        LastSavedRecordID = schemeID
        Return True
    End Function


    Private Function InternalSaveAs(ByVal newName As String) As Boolean

        Return False
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

        Return False
    End Function


#End Region

#Region "IDataentry"

    Public Sub CancelEntry() Implements IDataEntry.CancelEntry

    End Sub
    Public Sub CreateNew() Implements IDataEntry.CreateNew
        ' The base class resets first, and then this form clears its own name, key and grid.
        MyBase.CreateNew()
        ID = Nothing
        txtName.Text = ""
        ' At 0, the next Save inserts a new scheme instead of rewriting the previous one.
        LastSavedRecordID = 0
        GridLoad()
    End Sub
    ''' <summary>Deletes the scheme on screen and its detail rows.</summary>
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' Nothing has been saved or loaded, so there is nothing to delete.
        If LastSavedRecordID = 0 Then Return
        Dim db As New DBMisc
        ' Detail rows go first so that no detail is left pointing at a removed scheme.
        db.ExecSQLQuery("DELETE FROM DiscountSchemeDetail WHERE DiscountSchemeID = @p0", LastSavedRecordID)
        db.ExecSQLQuery("DELETE FROM DiscountScheme WHERE DiscountSchemeID = @p0", LastSavedRecordID)
        ' Clearing the key makes a repeated delete do nothing, and a following Save then inserts a
        ' fresh scheme.
        LastSavedRecordID = 0
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub

    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged

    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

#End Region

#Region "Notify In Grid"
    Protected Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer, Optional ByVal ico As BalloonCS.BalloonIcon = BalloonIcon.Warning, Optional ByVal timeout As Integer = 3000)

    End Sub

#End Region

#Region "Aftersave"
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)

    End Sub


#End Region

#Region "Delete between Cell Range"

    Private Sub deleteRows(ByVal iRow As Integer, ByVal iCol As Integer)


    End Sub

#End Region

End Class
