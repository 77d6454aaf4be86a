' Edits one currency: its symbol, formal name and how amounts are written, plus three grids of
' dated standard, selling and buying exchange rates. Loading the form lays out the grids,
' CreateNew clears the screen, and Save writes the currency through entityCurrency before
' rewriting its rates from the grids. DeleteEntry removes the rates first and then the currency.
' The entityCurrency field and the inherited ID are the state these steps share. When the form is
' shown modally, a successful save sets DialogResult to OK, and CurrencyID then returns the saved
' key.
Option Strict Off
Option Explicit On
Imports TPPIAPI
Imports System.Data.SqlClient
Imports Common.Utility

Public Class frmCurrency
    Inherits MasterBaseNew
    Implements IDataEntry 'This interface has function signatures that have to implemented
    Implements IWindowID 'this interface returns the window ID for each class
    Implements IMultiUserSecurity

#Region " Constants "

    ''' <summary>
    ''' Rows 1 and 2 of every grid hold the header and column titles, so data starts at row 3. With
    ''' RowCount set to iStartRow + 9 = 12, each grid has ten data rows, numbered 3 to 12.
    ''' </summary>
    Private Const iStartRow As Integer = 3
    ''' <summary>
    ''' Columns of the selling and buying grids. Extra is column 1 and is hidden, so Date is 2,
    ''' LastVoucherRate is 3 and Rate is 4, which is also the column count.
    ''' </summary>
    Private Enum ECOL
        Extra = 1
        [Date]
        LastVoucherRate
        Rate
    End Enum
    Private Enum EROW
        Header = 1
        Title
    End Enum
    ''' <summary>
    ''' The standard grid uses only columns 3 and 4, so it ends at the same Rate column as the other
    ''' grids. Columns 1 and 2 are hidden.
    ''' </summary>
    Private Enum ESTDCOL
        [Date] = 3
        Rate
    End Enum
#End Region

#Region " Constructors "
    Public sWID As String
    ''' <summary>
    ''' The currency being edited. CreateNew replaces it with a fresh one. DeleteEntry treats a
    ''' PrimaryKey of 0 as a currency that has not been stored.
    ''' </summary>
    Private entityCurrency As ICurrency
    Private NotValid As Boolean

    ''' <summary>
    ''' Stores the window ID that GetWindowID returns and starts with an empty currency.
    ''' </summary>
    Public Sub New(ByVal ssWID As String)
        InitializeComponent()
        sWID = ssWID
        entityCurrency = New Currency()
    End Sub

    ''' <summary>The currency screen opened from a voucher to add a currency.</summary>
    Public Sub New()
        ' Used when the screen is opened from a voucher. The window ID is then empty.
        Me.New(String.Empty)
    End Sub

    ''' <summary>Shows the screen as a dialog; OK when a currency was saved.</summary>
    Public Function ShowModuleDialog() As DialogResult
        Return ShowDialog()
    End Function

    ''' <summary>The id of the currency on the screen (the one just saved).</summary>
    Public ReadOnly Property CurrencyID() As Integer
        Get
            ' Returns 0 when ID is unset or holds a database null, so callers can test for 0
            ' rather than checking for null.
            Return If(ID Is Nothing OrElse IsDBNull(ID), 0, CInt(ID))
        End Get
    End Property

    ''' <summary>
    ''' The grid layouts are set up here, before any data is shown or typed. CreateNew and
    ''' MapExchangeRates rely on these row and column counts.
    ''' </summary>
    Private Sub frmCurrency_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        IntializeStdRateGrid()
        IntializeGrid(grdSellingRate)
        IntializeGrid(grdBuyingRate)
    End Sub

#End Region


#Region " GridInit and other functions "

    Private Sub IntializeGrid(ByRef GrdName As GridExtensions.DataEntryGrid)
        GrdName.ColCount = ECOL.Rate
        GrdName.RowCount = iStartRow + 9
        ' A width of 0 hides the Extra column, so the user sees Date, Last Voucher Rate and Rate.
        GrdName.SetColWidth(ECOL.Extra, ECOL.Extra, 0)
        ' The heading is chosen by which grid object was passed in. Any grid other than
        ' grdSellingRate gets "Buying Rate".
        GrdName(EROW.Header, ECOL.Date).Text = If(GrdName Is grdSellingRate, "Selling Rate", "Buying Rate")
        GrdName(EROW.Title, ECOL.Date).Text = "Date"
        GrdName(EROW.Title, ECOL.LastVoucherRate).Text = "Last Voucher Rate"
        GrdName(EROW.Title, ECOL.Rate).Text = "Rate"
    End Sub

    Private Sub IntializeStdRateGrid()
        grdStdRate.ColCount = ESTDCOL.Rate
        grdStdRate.RowCount = iStartRow + 9
        ' Hides columns 1 and 2, which leaves the Date and Rate columns from ESTDCOL visible.
        grdStdRate.SetColWidth(1, 2, 0)
        grdStdRate(EROW.Header, ESTDCOL.Date).Text = "Standard Rate"
        grdStdRate(EROW.Title, ESTDCOL.Date).Text = "Date"
        grdStdRate(EROW.Title, ESTDCOL.Rate).Text = "Rate"
    End Sub

    Private Sub Style_AddNewRow(ByVal dRow As Integer, ByVal GrdName As GridExtensions.DataEntryGrid)
    End Sub

    Private Function IsPercent(ByVal value As String) As Boolean
    End Function

    Private Sub Style_AddNewStdRow(ByVal dRow As Integer)
    End Sub

    Private Function Check_Duplicates_BeforeSave(ByVal bFromAbbr As Boolean) As Boolean
    End Function

#End Region

#Region " Show and Hide Controls "

    Private Sub ShowHideControls(Optional ByVal hasDecimalSymbol As Boolean = True)
	End Sub
#End Region

#Region " Validate and Leave Controls section "

    Private Sub txtCurrencySymbol_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
	End Sub

    Private Sub txtCurrencySymbol_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub txtCurrencySymbol_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
	End Sub

    Private Sub txtFormalName_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
	End Sub

    Private Sub txtFormalName_ProcessTabKey(ByVal forward As Boolean)
	End Sub

    Private Sub txtFormalName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
	End Sub

    Private Sub txtDecimalPlaces_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
	End Sub

    Private Sub txtDecimalPlaces_ProcessTabKey(ByVal forward As Boolean)
	End Sub

    Private Sub txtDecimalPlaces_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txtDecimalSymbol_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
	End Sub

    Private Sub ChkHasSpace_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
	End Sub

    Private Sub ChkInMillions_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
	End Sub

    Private Sub ChkIsSuffix_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
	End Sub

    Private Sub ChkIsSuffix_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
	End Sub
#End Region

#Region " IDataEntry Implementations "

    Private Sub CancelEntry() Implements IDataEntry.CancelEntry
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        MyBase.CreateNew()
        ' The fresh entity has no key. Clearing ID as well makes CurrencyID return 0 until the
        ' next save.
        entityCurrency = New Currency()
        ID = Nothing
        ' The decimal places box starts at "2". Every other text box and check box is cleared.
        txtCurrencySymbol.Text = "" : txtFormalName.Text = "" : txtDecimalPlaces.Text = "2" : txtDecimalSymbol.Text = ""
        ChkInMillions.Checked = False : ChkIsSuffix.Checked = False : ChkHasSpace.Checked = False
        ' The new currency starts with no rates.
        For Each g As GridExtensions.DataEntryGrid In New GridExtensions.DataEntryGrid() {grdStdRate, grdSellingRate, grdBuyingRate}
            ' Every data row from iStartRow to the last row is blanked in every column, hidden
            ' ones included. Stale text could otherwise be stored again by MapExchangeRates.
            For r As Integer = iStartRow To g.RowCount
                For c As Integer = 1 To g.ColCount
                    g(r, c).Text = ""
                Next
            Next
        Next
        txtCurrencySymbol.Focus()
    End Sub

    ''' <summary>Deletes the currency on screen and its dated rates.</summary>
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ' There is nothing to delete when the currency was never saved, so no SQL runs.
        If entityCurrency Is Nothing OrElse entityCurrency.PrimaryKey = 0 Then Return
        ' Rate rows are removed before the currency itself, so that no rate is left pointing at a
        ' deleted currency. The table names are fixed literals, and the currency key is passed as
        ' the parameter @p0.
        For Each table As String In New String() {"StandardExchangeRate", "SellingExchangeRate", "BuyingExchangeRate"}
            CompanyConnect.execute("DELETE FROM " & table & " WHERE CurrencyID = @p0", entityCurrency.PrimaryKey)
        Next
        entityCurrency.Delete()
    End Sub

    Private Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Private Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Private Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
    End Sub

    Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    ''' <summary>Writes the screen's currency (symbol, formal name, how amounts are written) to the company.</summary>
    Private Function InternalSave() As Boolean
        ' The symbol is the only required field. When it is blank, a balloon is shown, focus goes
        ' back to the box and nothing is written.
        If txtCurrencySymbol.Text.Trim = "" Then
            ShowRequiredFieldErrorBalloon(txtCurrencySymbol)
            txtCurrencySymbol.Focus()
            Return False
        End If
        ClearError(txtCurrencySymbol)
        ' Name and Symbol both take the trimmed symbol text, so the two always match after a save.
        entityCurrency.Name = txtCurrencySymbol.Text.Trim
        entityCurrency.Symbol = txtCurrencySymbol.Text.Trim
        entityCurrency.FormalName = txtFormalName.Text.Trim
        ' Val reads the leading number and ignores the rest. For example, "3abc" gives 3, and text
        ' with no leading number gives 0.
        entityCurrency.DecimalPlaces = CInt(Val(txtDecimalPlaces.Text))
        entityCurrency.DecimalPlacesForPrintingInWords = entityCurrency.DecimalPlacesForPrintingInWords
        entityCurrency.InMillions = ChkInMillions.Checked
        entityCurrency.IsSuffix = ChkIsSuffix.Checked
        entityCurrency.HasSpace = ChkHasSpace.Checked
        entityCurrency.DecimalSymbol = txtDecimalSymbol.Text
        ' The currency is saved before its rates. MapExchangeRates keys every delete and insert on
        ' entityCurrency.PrimaryKey.
        entityCurrency.Save()
        MapExchangeRates()
        ' ID and LastSavedRecordID are set only after both writes have completed.
        ID = entityCurrency.PrimaryKey
        LastSavedRecordID = entityCurrency.PrimaryKey
        ' Setting DialogResult on a modal form closes it, so ShowModuleDialog returns OK to the
        ' caller.
        If Modal Then DialogResult = DialogResult.OK
        Return True
    End Function

	Private Function InternalSaveAs(ByVal newSymbol As String, ByVal newFormalName As String) As Boolean
	End Function

    Public Function Save() As Boolean Implements IDataEntry.Save
        Return InternalSave()
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
    End Function

    ''' <summary>
    ''' A date typed in a rate grid: day first, as the program's date boxes take dates (01-04-2024 is
    ''' 1 April), else as the culture reads it; Nothing when it is no date.
    ''' </summary>
    Private Shared Function TypedDate(ByVal text As String) As Object
        Dim d As Date
        ' The fixed day-first patterns are tried first with the invariant culture, and
        ' Date.TryParse with the current culture is the fallback. For example, text such as
        ' "5-11-2023" matches "d-M-yyyy" and is read as 5 November, whatever the culture. Text
        ' that matches none of the patterns is left to the culture's own order.
        If Date.TryParseExact(text.Trim(), New String() {"d/M/yyyy", "d-M-yyyy", "d.M.yyyy", "yyyy-M-d"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) OrElse Date.TryParse(text, d) Then Return d
        ' The result is returned as Object so that Nothing can mean "not a date", which a plain
        ' Date value cannot express.
        Return Nothing
    End Function

    Private Function CheckVoucherEntry() As Boolean
    End Function

#End Region

#Region "Voucher Entry Functions"

    Private Sub DisplayControls()
    End Sub

#End Region

#Region " Underview Combo Functions "

    Private Sub FillUnderviewComboWithView()
    End Sub

    Private Sub FillUnderviewCombo()
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
#End Region


#Region " Exchange Rates Functions "
    Private Sub FillExchangeRateGrids()
    End Sub

    Private Function ValidateStdRateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean
    End Function

    Private Function ValidateGridsX(ByVal g As GridExtensions.DataEntryGrid, ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean
    End Function

    <Obsolete()> _
    Private Function ValidateStdRateGridOLD(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean
    End Function

    <Obsolete()> _
    Private Function ValidateGridsXOLD(ByVal g As GridExtensions.DataEntryGrid, ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String) As Boolean
    End Function

    Private Sub grdExchangeRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub grdSellingRate_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub

    Private Sub grdStdRate_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub

    Private Sub grdBuyingRate_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    End Sub

    Private Sub MapExchangeRatesOld()
    End Sub

    ''' <summary>Stores the dated rates typed in the standard, selling and buying grids for the saved currency.</summary>
    Private Sub MapExchangeRates()
        ' The grids hold the currency's rates: they replace those stored by an earlier save.
        For Each table As String In New String() {"StandardExchangeRate", "SellingExchangeRate", "BuyingExchangeRate"}
            ' Every stored rate for this currency is removed, including rows whose grid cells are
            ' now empty. A rate cleared on screen therefore disappears on save.
            CompanyConnect.execute("DELETE FROM " & table & " WHERE CurrencyID = @p0", entityCurrency.PrimaryKey)
        Next
        ' Rows 3 to 12 are read inclusively. A row is kept only when its date parses and its rate
        ' is numeric, so half-filled or blank rows are skipped silently.
        For r As Integer = iStartRow To grdStdRate.RowCount
            If TypedDate(grdStdRate(r, ESTDCOL.Date).Text) Is Nothing OrElse Not IsNumeric(grdStdRate(r, ESTDCOL.Rate).Text) Then Continue For
            Dim rate As StandardExchangeRate = CType(entityCurrency.CreateStandardExchangeRateRow(), StandardExchangeRate)
            ' The standard grid reads its Date and Rate columns through ESTDCOL (columns 3 and 4),
            ' not ECOL.
            rate.ExchangeDate = CDate(TypedDate(grdStdRate(r, ESTDCOL.Date).Text)) : rate.Rate = CDec(grdStdRate(r, ESTDCOL.Rate).Text)
            rate.Save(entityCurrency.PrimaryKey)
        Next
        For r As Integer = iStartRow To grdSellingRate.RowCount
            ' The selling and buying grids read Date from column 2 and Rate from column 4. The
            ' Last Voucher Rate column is never stored.
            If TypedDate(grdSellingRate(r, ECOL.Date).Text) Is Nothing OrElse Not IsNumeric(grdSellingRate(r, ECOL.Rate).Text) Then Continue For
            Dim rate As SellingExchangeRate = CType(entityCurrency.CreateSellingExchangeRateRow(), SellingExchangeRate)
            rate.ExchangeDate = CDate(TypedDate(grdSellingRate(r, ECOL.Date).Text)) : rate.Rate = CDec(grdSellingRate(r, ECOL.Rate).Text)
            rate.Save(entityCurrency.PrimaryKey)
        Next
        For r As Integer = iStartRow To grdBuyingRate.RowCount
            If TypedDate(grdBuyingRate(r, ECOL.Date).Text) Is Nothing OrElse Not IsNumeric(grdBuyingRate(r, ECOL.Rate).Text) Then Continue For
            Dim rate As BuyingExchangeRate = CType(entityCurrency.CreateBuyingExchangeRateRow(), BuyingExchangeRate)
            rate.ExchangeDate = CDate(TypedDate(grdBuyingRate(r, ECOL.Date).Text)) : rate.Rate = CDec(grdBuyingRate(r, ECOL.Rate).Text)
            rate.Save(entityCurrency.PrimaryKey)
        Next
    End Sub

#End Region

#Region " Assign values to list box "
    Private Function CheckIntegrityOfCurrency(ByVal CurrencyID As Integer) As Boolean
    End Function

    Private Sub ToggleCreateMode(ByVal bCreate As Boolean)
    End Sub

    Private Function CheckCurrencyAlreadyInUse(ByVal CurrencyID As Integer) As Boolean
    End Function

    Public Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer, ByRef grd As GridExtensions.DataEntryGrid)
    End Sub

    Protected Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal pt As System.Drawing.Point, ByRef grd As GridExtensions.DataEntryGrid, Optional ByVal ico As BalloonCS.BalloonIcon = BalloonCS.BalloonIcon.Warning, Optional ByVal timeout As Integer = 3000)
    End Sub

    Protected Overrides Sub ShowSearchMaster()
    End Sub

    Public Function GetWindowID() As String Implements TPPIAPI.IWindowID.GetWindowID
        ' Returns the ID given to the constructor, which is empty when the form was opened from a
        ' voucher.
        Return sWID
    End Function

#End Region

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        ' Every instance of this form reports the same security ID.
        Return MultiUserSecurity.entityCurrency
    End Function

End Class
