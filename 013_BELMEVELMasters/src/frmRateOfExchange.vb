' Keeps each currency's selling and buying exchange rates for a chosen date. A query built from
' the date loads every currency into a grid whose top three rows hold captions. Each row shows the
' currency's standard rate, its last voucher rates and its current selling and buying rates. Save
' writes the two rate columns back for each currency row and records the date among the dates of
' change, which fill the under-view list. Picking a date in that list, or leaving the date picker
' with a valid date, reloads the grid. DeleteEntry removes every rate of the date. Load lays out
' the columns before the first fill, because the fill and Save address cells by the ECOL indexes.
Imports TPPIAPI
Imports GridExtensions
Imports Common.Grid
Partial Public Class frmRateOfExchange : Inherits MasterBaseNew : Implements IDataEntry : Implements IWindowID
  ''' <summary>
  ''' Heads grid column colIndex on the header row (captionFields: a further heading on the title
  ''' row), marks it read-only or hidden, and sizes it (width 0 leaves the width alone). A format
  ''' such as "99.99" shows its numbers with that many decimals.
  ''' </summary>
  Private Sub AddColumn(ByVal g As GridExtensions.DataEntryGrid, ByVal colIndex As Integer, ByVal caption As String, Optional ByVal format As String = "", Optional ByVal readOnlyColumn As Boolean = False, Optional ByVal hidden As Boolean = False, Optional ByVal width As Integer = 0, Optional ByVal captionFields As String() = Nothing)
    ' The column count is raised to colIndex when it is below it and is never lowered, so adding
    ' columns out of order keeps the ones already there.
    If g.ColCount < colIndex Then g.ColCount = colIndex
    ' The row count is raised to at least the header row index so the caption cells can be
    ' written. Existing data rows are kept.
    If g.RowCount < EROW.Header Then g.RowCount = EROW.Header
    ' The caption rows stay above the currencies (ClearData keeps them).
    If g.FrozenRows < EROW.Header Then g.FrozenRows = EROW.Header
    g(EROW.Header, colIndex).Text = caption
    If captionFields IsNot Nothing Then g(EROW.Title, colIndex).Text = String.Join(" ", captionFields)
    ' The number of decimals is the count of characters after the first dot. For example, "99.99"
    ' gives 5 - 2 - 1 = 2, so the column gets format N2. A format with no dot leaves the column's
    ' format unchanged.
    If format.Contains(".") Then g.SetColumnFormat(colIndex, "N" & (format.Length - format.IndexOf(".") - 1))
    g.Cols(colIndex).AllowEdit = Not readOnlyColumn
    g.Cols(colIndex).Hidden = hidden
    If width > 0 Then g.ColWidths(colIndex) = width
  End Sub

  ''' <summary>
  ''' A column kept for the row's key but not shown.
  ''' </summary>
  Private Sub AddHidden(ByVal g As GridExtensions.DataEntryGrid, ByVal colIndex As Integer)
    AddColumn(g, colIndex, "", hidden:=True)
  End Sub

  Private dtCurrencies As DataTable

  ''' <summary>
  ''' These are the fixed caption rows at the top of the grid: Extra (0), Title (1) for the second
  ''' heading and Header (2) for the column captions. Currency rows start below them, at iStartRow.
  ''' </summary>
  Private Enum EROW As Integer
    Extra = 0
    Title = 1
    Header = 2
  End Enum

  ''' <summary>
  ''' Grid column indexes run 0 to 7 in display order. ID holds the currency key that Save reads
  ''' back. SellingRate and BuyingRate are the values Save stores. The other columns only show
  ''' fields of the fill query.
  ''' </summary>
  Private Enum ECOL As Integer
    ID
    No
    Currency
    StdRate
    LastSellingVoucherRate
    SellingRate
    LastBuyingVoucherRate
    BuyingRate
  End Enum

  ''' <summary>
  ''' This is the first currency row, one past EROW.Header (2). Save, the fill and NotifyInGrid all
  ''' count currency rows from here.
  ''' </summary>
  Const iStartRow As Integer = 3

  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

#Region "Form Level IWindowID"
  ''' <summary>
  ''' The window is identified by the full name of its type, so every instance of this form reports
  ''' the same ID.
  ''' </summary>
  Function GetWindowID() As String Implements IWindowID.GetWindowID
    Return Me.GetType.FullName
  End Function
#End Region

#Region "IDataEntry Implementation"
  ''' <summary>
  ''' Edits are discarded by laying out the columns again and reloading the rates of the date on
  ''' screen from the database.
  ''' </summary>
  Public Sub CancelEntry() Implements IDataEntry.CancelEntry
    Me.InitializeGrid()
    Me.FillExchangeRatesNew(Me.DTP_DateOfExchange.Value)
  End Sub

  ''' <summary>
  ''' Opens a date for entry. The under-view list is disabled, the date picker is enabled, and the
  ''' grid shows the rates for the picker's current date.
  ''' </summary>
  Public Sub CreateNew() Implements IDataEntry.CreateNew
    Me.IsCreated = False
    Me.cmbUnderView.Enabled = False
    Me.DTP_DateOfExchange.Enabled = True
    Me.FillExchangeRatesNew(Me.DTP_DateOfExchange.Value)
  End Sub

  ''' <summary>Removes the selling and buying rates of the date on screen, and the date from the dates of change.</summary>
  Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
    ' The time of day is dropped, so the parameter is the bare day, which is the same value Save
    ' stores.
    Dim day As Date = Me.DTP_DateOfExchange.Value.Date
    Dim db As New DBMisc
    ' Both rate tables lose every currency's row for the day. The table names are fixed literals
    ' and only the date is passed as a parameter.
    For Each table As String In New String() {"SellingExchangeRate", "BuyingExchangeRate"}
      db.ExecSQLQuery("DELETE FROM " & table & " WHERE ExchangeDate = @p0", day)
    Next
    db.ExecSQLQuery("DELETE FROM tblEffectiveDateofChanges WHERE DateofChange = @p0", day)
    ' The under-view list is refilled so the removed date no longer appears in it.
    Me.FillUnderViewCombo()
  End Sub
  Public Sub PrintDirect() Implements IDataEntry.PrintDirect
  End Sub
  Public Sub PrintPreview() Implements IDataEntry.PrintPreview
  End Sub

  ''' <summary>
  ''' Stores each currency's selling and buying rate for the date on screen (replacing the rates
  ''' of that date; a blank or zero rate is none) and keeps the date among the dates of change.
  ''' </summary>
  Public Function Save() As Boolean Implements IDataEntry.Save
    ' An invalid date stops the save before anything is written, and the caller gets False.
    If Not Me.DTP_DateOfExchange.IsValid Then Return False
    Dim day As Date = Me.DTP_DateOfExchange.Value.Date
    Dim db As New DBMisc
    ' Rows are walked from iStartRow to the last grid row, so the caption rows above are never
    ' read.
    For r As Integer = iStartRow To Me.grd.RowsCount - 1
      ' Val reads the leading number of the hidden key cell. A blank or non-numeric cell gives 0,
      ' so rows without a currency key are skipped.
      Dim currencyID As Integer = CInt(Val(Me.grd(r, ECOL.ID).Text))
      If currencyID = 0 Then Continue For
      ' Each currency's two rates are written independently. Because SaveRate deletes before it
      ' inserts, saving the same date twice still leaves at most one row per currency, table and
      ' day.
      SaveRate(db, "SellingExchangeRate", currencyID, day, Me.grd(r, ECOL.SellingRate).Text)
      SaveRate(db, "BuyingExchangeRate", currencyID, day, Me.grd(r, ECOL.BuyingRate).Text)
    Next
    ' The date is added to the dates of change only when no row for it exists yet, so repeated
    ' saves of one date keep a single entry.
    If db.ExecuteQueryReturnField("SELECT pkEffectiveDateID FROM tblEffectiveDateofChanges WHERE DateofChange = @p0", day) Is Nothing Then
      db.ExecSQLQuery("INSERT INTO tblEffectiveDateofChanges (DateofChange) VALUES (@p0)", day)
    End If
    ' Refilling the under-view list shows a newly added date. ResetChanges then makes the grid's
    ' current contents the saved state.
    Me.FillUnderViewCombo()
    Me.grd.ResetChanges()
    Return True
  End Function

  ''' <summary>The rate of a currency on a day in table (SellingExchangeRate or BuyingExchangeRate): rate replaces the day's rate.</summary>
  Private Shared Sub SaveRate(ByVal db As DBMisc, ByVal table As String, ByVal currencyID As Integer, ByVal day As Date, ByVal rate As String)
    ' The delete comes first so the insert never duplicates a currency's rate for the day. With a
    ' zero rate, the delete alone leaves the currency with no rate for that day. For example,
    ' Val("1.25") stores 1.25 as a Decimal, Val("12abc") stores 12, and "" or "abc" give 0 and
    ' only delete.
    db.ExecSQLQuery("DELETE FROM " & table & " WHERE CurrencyID = @p0 AND ExchangeDate = @p1", currencyID, day)
    If Val(rate) <> 0 Then db.ExecSQLQuery("INSERT INTO " & table & " (CurrencyID, ExchangeDate, MultiplyRate) VALUES (@p0, @p1, @p2)", currencyID, day, CDec(Val(rate)))
  End Sub
  Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs

  End Function

  ''' <summary>
  ''' The base synchronisation runs first, then the grid is reloaded for the picker's date.
  ''' </summary>
  Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    MyBase.SynchronizeData()
    Me.FillExchangeRatesNew(Me.DTP_DateOfExchange.Value)
  End Sub

  Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged

  End Sub

#End Region


#Region "Form Level Events"
  Private Sub frmRateOfExchange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.ShowSearchPanel = False
    Me.FillUnderViewCombo()
    ' The columns must exist before CreateNew fills the grid. Setting the picker to today first
    ' makes the first load show today's rates.
    Me.InitializeGrid()
    Me.DTP_DateOfExchange.Value = Date.Today
    Me.CreateNew()
  End Sub

  Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    Dim dt As DataTable

    ' When nothing is picked (empty combo text), the grid is left as it is.
    If Not Me.cmbUnderView.Text = "" Then
      ' SelectedValue is the pkEffectivedateID that FillUnderViewCombo binds to each date.
      Dim iId As Integer = CInt(Me.cmbUnderView.SelectedValue)
      Dim dtDateOfExchange As Date

      dt = Me.ConWin.GetDataTable("SELECT DateofChange FROM tblEffectiveDateofChanges WHERE pkEffectiveDateID = " & iId)
      ' Exactly one row is expected for an effective-date ID. Anything else makes the picker and
      ' grid fall back to the start of the financial year.
      If dt.Rows.Count = 1 Then
        dtDateOfExchange = CDate(dt.Rows(0).Item("DateofChange"))
        ' When the picker already holds the date, setting it again would change nothing, so the
        ' grid is reloaded directly. Otherwise only the picker is changed here.
        If Me.DTP_DateOfExchange.Value <> dtDateOfExchange Then
          Me.DTP_DateOfExchange.Value = dtDateOfExchange
        Else
          Me.FillExchangeRatesNew(dtDateOfExchange)
        End If
      Else
        ' When no single row is found, the picker is set to the financial-year start from the
        ' features before the reload, because the fill query takes its date from the picker.
        Me.DTP_DateOfExchange.Text = BELMEVELInstance.Features.FinancialYearFrom
        Me.FillExchangeRatesNew(BELMEVELInstance.Features.FinancialYearFrom)
      End If
    End If
  End Sub


#End Region

#Region "Functions & Sub"
  'Fill the underview combo
  Private Overloads Sub FillUnderViewCombo()
    ' The dates of change are listed in date order, each shown by its date and bound to its
    ' pkEffectivedateID. The list is left disabled after every refill.
    Me.FillUnderViewCombo("SELECT tblEffectiveDateofChanges.DateofChange, pkEffectivedateID From tblEffectiveDateofChanges Order By tblEffectiveDateofChanges.DateofChange", "DateofChange", "pkEffectivedateID")
    Me.cmbUnderView.Enabled = False
  End Sub

  Private Sub InitializeGrid()
    AddHidden(Me.grd, ECOL.ID)
    AddColumn(Me.grd, ECOL.No, "No.", , , , 38)
    AddColumn(Me.grd, ECOL.Currency, "Currency", "", , captionFields:=New String() {"Currency Symbol"})
    AddColumn(Me.grd, ECOL.StdRate, "Standard Rate", "99.99")
    AddColumn(Me.grd, ECOL.LastSellingVoucherRate, "Last Selling Voucher Rate", "99.99")
    AddColumn(Me.grd, ECOL.SellingRate, "Selling Rate", "99.99")
    AddColumn(Me.grd, ECOL.LastBuyingVoucherRate, "Last Buying Voucher Rate", "99.99")
    AddColumn(Me.grd, ECOL.BuyingRate, "Buying Rate", "99.99")
    ' These widths replace the ones passed to AddColumn. For example, the No. column ends up 40
    ' wide, not 38.
    Me.grd.ColWidths(ECOL.Currency) = 350
    Me.grd.ColWidths(ECOL.No) = 40
    Me.grd.ColWidths(ECOL.StdRate) = 110
    Me.grd.ColWidths(ECOL.LastSellingVoucherRate) = 139
    Me.grd.ColWidths(ECOL.SellingRate) = 110
    Me.grd.ColWidths(ECOL.LastBuyingVoucherRate) = 146
    Me.grd.ColWidths(ECOL.BuyingRate) = 110


    ' InitializeGrid runs on Load and again on every CancelEntry. Removing each handler before
    ' adding it keeps exactly one subscription per event, so validation does not fire twice.
    RemoveHandler Me.grd.ValidateCell, AddressOf Me.grd_ValidateCell
    RemoveHandler Me.grd.ValidateCellOnLostFocus, AddressOf Me.grd_ValidateCellOnLostFocus
    AddHandler Me.grd.ValidateCell, AddressOf Me.grd_ValidateCell
    AddHandler Me.grd.ValidateCellOnLostFocus, AddressOf Me.grd_ValidateCellOnLostFocus
  End Sub

  ''' <summary>
  ''' Clears the data rows, runs the fill query and writes one grid row per currency, starting at
  ''' iStartRow and numbering the rows from 1. The query reads its date from the picker.
  ''' </summary>
  Private Sub FillExchangeRatesNew(ByVal ExchangeDate As Date)
    Dim dt As DataTable
    Dim IRow As Integer
    Dim IRows As Integer


    Me.grd.ClearData()

    dt = Me.ConWin.GetDataTable(GetFillSQL(Me.DTP_DateOfExchange.Value))
    IRows = dt.Rows.Count
    ' Rows are only ever added. For example, with 5 currencies the data needs rows 3 to 7, so
    ' RowsCount becomes 3 + 5 = 8 when it is 7 or less. A larger grid keeps its extra rows.
    If iStartRow + IRows - 1 >= Me.grd.RowsCount Then Me.grd.RowsCount = iStartRow + IRows

    'Loading Querys Resultset to Grid with Row And Column Indexes
    Me.grd.Redraw = False
    IRow = 0
    While IRow < dt.Rows.Count
      With dt.Rows(IRow)
        ' The key column gets pkCurID, which Save reads back with Val. The No. column counts 1, 2,
        ' 3 and so on, independent of the key.
        Me.ShowInGrid(Me.grd, ECOL.ID, iStartRow + IRow, CType(.Item("pkCurID"), Int32), , True)
        Me.ShowInGrid(Me.grd, ECOL.No, iStartRow + IRow, IRow + 1, , True)
        ' The currency shows as symbol, then formal name and ISO code in brackets. For example,
        ' symbol X, name Y and code Z give "X (Y,Z)".
        Me.ShowInGrid(Me.grd, ECOL.Currency, iStartRow + IRow, .Item("Currency_Symbol").ToString & " (" & .Item("Currency_Formal").ToString & "," & .Item("ISOCode").ToString & ")", , True)
        Me.ShowInGrid(Me.grd, ECOL.StdRate, iStartRow + IRow, .Item("Exchange_Rate").ToString, , True)
        Me.ShowInGrid(Me.grd, ECOL.LastSellingVoucherRate, iStartRow + IRow, .Item("LastSellCurrATE2").ToString, , True)
        Me.ShowInGrid(Me.grd, ECOL.SellingRate, iStartRow + IRow, .Item("NewSellCurrATE2").ToString, , True)
        Me.ShowInGrid(Me.grd, ECOL.LastBuyingVoucherRate, iStartRow + IRow, .Item("LastBuyCurrATE2").ToString, , True)
        Me.ShowInGrid(Me.grd, ECOL.BuyingRate, iStartRow + IRow, .Item("NewBuyCurrATE2").ToString, , True)
      End With
      IRow = IRow + 1
    End While
    ' Painting resumes only after every row is written. ResetChanges makes the loaded values the
    ' baseline, so they do not count as edits.
    Me.grd.Redraw = True
    Me.grd.ResetChanges()
  End Sub

  ''' <summary>
  ''' ValidateGrid returns True to cancel, and that result is passed straight into Cancel.
  ''' </summary>
  Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
    Cancel = ValidateGrid(rowIndex, colIndex, value)
  End Sub

  ''' <summary>
  ''' On losing focus the check still runs and shows its balloon, but its result is dropped, so
  ''' nothing is cancelled.
  ''' </summary>
  Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
    ValidateGrid(rowIndex, colIndex, value)
  End Sub


  ''' <summary>
  ''' Returns True only for a blank Standard Rate cell, after pointing at it with a balloon. Every
  ''' other listed column accepts any value, including text in the rate columns. A column outside
  ''' ECOL falls through the Select and returns False, the Boolean default.
  ''' </summary>
  Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal value As String) As Boolean
    Select Case dCol
      Case ECOL.ID
        Return False
      Case ECOL.No
        Return False
      Case ECOL.Currency
        Return False
      Case ECOL.StdRate
        ' A cell holding only spaces counts as blank.
        If value.ToString.Trim.Length = 0 Then
          Me.NotifyInGrid("", "Please fill this increasing general reserve", dRow, ECOL.StdRate)
          Return True
        Else
          Return False
        End If
      Case ECOL.LastSellingVoucherRate
        Return False
      Case ECOL.SellingRate
        Return False
      Case ECOL.LastBuyingVoucherRate
        Return False
      Case ECOL.BuyingRate
        Return False
    End Select
  End Function

  ''' <summary>
  ''' Shows the balloon at the cell's screen position, then moves the selection to that cell. A
  ''' caption row (above iStartRow) selects the first currency row instead, so row 1 selects row 3.
  ''' </summary>
  Public Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer)
    Dim pt As Point

    pt = Common.Grid.GetCellLocation(Me.grd, rowIndex, colIndex)
    NotifyInGrid(title, message, pt)
    With grd
      .CurCol = colIndex
      .SelectCell(CInt(IIf(rowIndex >= iStartRow, rowIndex, iStartRow)), colIndex)
    End With
  End Sub
  ''' <summary>
  ''' The icon defaults to the error icon and the timeout defaults to 3000. Both are passed to
  ''' Notify with the grid as the anchor control.
  ''' </summary>
  Protected Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal pt As Point, Optional ByVal ico As BalloonCS.BalloonIcon = BalloonCS.BalloonIcon.Error, Optional ByVal timeout As Integer = 3000)
    Notify(title, message, Me.grd, ico, timeout)
  End Sub

#End Region

#Region "Old SQL"
  <Obsolete()> Private Function GetFillSQL_OLD(ByVal ExDate As Date) As String
    Dim strSQL_FrontPart As String
    Dim strSQL_MidPart As String


    strSQL_FrontPart = "SELECT" & vbCrLf & "          tblStatutoryCurrency.pkCurID," & vbCrLf & "          tblStatutoryCurrency.CurrencySymbol," & vbCrLf & "          tblCurrencySymbol.Currency_Symbol," & vbCrLf & "          tblCurrencySymbol.Currency_Formal," & vbCrLf & "          tblStatutoryCurrency.Exchange_Rate," & vbCrLf & "          tblCurrencyFormat.NEGATIVE_CURR_SYM_POS," & vbCrLf & "          tblCurrencyFormat.NO_SYM_PRECEDES," & vbCrLf & "          tblCurrencyFormat.NO_NEG_SIGN_POS," & vbCrLf & "          tblCurrencyFormat.THOUSAND_SEPARATOR," & vbCrLf & "          tblCurrencyFormat.DECIMAL_PLACES," & vbCrLf & "          tblStatutoryCurrency.From," & vbCrLf & "          tblStatutoryCurrency.Upto," & vbCrLf & "          IIf(-VaryCurr[pkCURId,'" & ExDate & "' ]<0,0,-VaryCurr[pkCURId,'" & ExDate & "' ])  AS LastSellCurrATE2 ," & vbCrLf & "          IIf(-VaryCurr[pkCURId,'" & ExDate & "' ]<0,tblStatutoryCurrency.Exchange_Rate,tblStatutoryCurrency.Exchange_Rate-VaryCurr[pkCURId,'" & ExDate & "' ])  AS NewSellCurrATE2 ," & vbCrLf & "          IIf(VaryCurr[pkCURId,'" & ExDate & "' ]<0,-VaryCurr[pkCURId,'" & ExDate & "' ],0)  AS LastBuyCurrATE2 ," & vbCrLf & "          IIf(VaryCurr[pkCURId,'" & ExDate & "' ]<0,NZero[tblStatutoryCurrency.Exchange_Rate+VaryCurr[pkCURId,'" & ExDate & "' ]],tblStatutoryCurrency.Exchange_Rate+VaryCurr[pkCURId,'" & ExDate & "' ])  AS NewBuyCurrATE2" & vbCrLf
    strSQL_MidPart = "FROM" & vbCrLf & "         tblCurrencyFormat," & vbCrLf & "         tblCurrencySymbol," & vbCrLf & "         tblStatutoryCurrency" & vbCrLf & "WHERE" & vbCrLf & "        (tblCurrencySymbol.pkSymbolID = tblCurrencyFormat.Fk_CurrSymbolID)" & vbCrLf & "AND     (tblCurrencyFormat.pkFormatID = tblStatutoryCurrency.CurrencySymbol)" & vbCrLf & "AND     VarCurr[pkCURId,'" & ExDate & "' ]" & vbCrLf

    Return strSQL_FrontPart & strSQL_MidPart
  End Function
  <Obsolete()> Private Function GetFillSQL_OLD1(ByVal ExDate As Date) As String
    Dim strSQL_FrontPart As String
    Dim strSQL_MidPart As String

    Return strSQL_FrontPart & strSQL_MidPart
  End Function

  Private Function GetFillSQL_25Nov2006(ByVal ExDate As Date) As String
    Dim strSQL_FrontPart As String
    Dim strSQL_MidPart As String

    strSQL_FrontPart = "SELECT" & vbCrLf & "          tblStatutoryCurrency.pkCurID," & vbCrLf & "          tblStatutoryCurrency.CurrencySymbol," & vbCrLf & "          tblCurrencySymbol.Currency_Symbol," & vbCrLf & "          tblCurrencySymbol.Currency_Formal," & vbCrLf & "          tblStatutoryCurrency.Exchange_Rate," & vbCrLf & "          tblCurrencyFormat.NEGATIVE_CURR_SYM_POS," & vbCrLf & "          tblCurrencyFormat.NO_SYM_PRECEDES," & vbCrLf & "          tblCurrencyFormat.NO_NEG_SIGN_POS," & vbCrLf & "          tblCurrencyFormat.THOUSAND_SEPARATOR," & vbCrLf & "          tblCurrencyFormat.DECIMAL_PLACES," & vbCrLf & "          tblStatutoryCurrency.From," & vbCrLf & "          tblStatutoryCurrency.Upto," & vbCrLf & "          IIf(-VaryCurr[pkCURId,'" & ExDate & "' ]<0,0,-VaryCurr[pkCURId,'" & ExDate & "' ])  AS LastSellCurrATE2 ," & vbCrLf & "          IIf(-VaryCurr[pkCURId,'" & ExDate & "' ]<0,tblStatutoryCurrency.Exchange_Rate,tblStatutoryCurrency.Exchange_Rate-VaryCurr[pkCURId,'" & ExDate & "' ])  AS NewSellCurrATE2 ," & vbCrLf & "          IIf(VaryCurr[pkCURId,'" & ExDate & "' ]<0,-VaryCurr[pkCURId,'" & ExDate & "' ],0)  AS LastBuyCurrATE2 ," & vbCrLf & "          IIf(VaryCurr[pkCURId,'" & ExDate & "' ]<0,NZero[tblStatutoryCurrency.Exchange_Rate+VaryCurr[pkCURId,'" & ExDate & "' ]],tblStatutoryCurrency.Exchange_Rate+VaryCurr[pkCURId,'" & ExDate & "' ])  AS NewBuyCurrATE2" & vbCrLf
    strSQL_MidPart = "FROM" & vbCrLf & "         tblCurrencyFormat," & vbCrLf & "         tblCurrencySymbol," & vbCrLf & "         tblStatutoryCurrency" & vbCrLf & "WHERE" & vbCrLf & "        (tblCurrencySymbol.pkSymbolID = tblCurrencyFormat.Fk_CurrSymbolID)" & vbCrLf & "AND     (tblCurrencyFormat.pkFormatID = tblStatutoryCurrency.CurrencySymbol)" & vbCrLf & "AND     VarCurr[pkCURId,'" & ExDate & "' ]" & vbCrLf

    Return strSQL_FrontPart & strSQL_MidPart
  End Function


  ''' <summary>
  ''' Builds the fill query as one SQL text that joins the currency, symbol and format tables
  ''' through the two WHERE equalities. The date is inserted as a quoted string into the bracketed
  ''' VaryCurr and VarCurr calls, using the date text of the current culture. FillExchangeRatesNew
  ''' reads pkCurID, Currency_Symbol, Currency_Formal, ISOCode, Exchange_Rate and the four CurrATE2
  ''' aliases by name, so renaming any of them breaks the fill.
  ''' </summary>
  Private Function GetFillSQL(ByVal ExDate As Date) As String
    Dim strSQL_FrontPart As String
    Dim strSQL_MidPart As String

    ' The four computed columns choose an IIf branch by the sign of the VaryCurr value. For
    ' example, LastSellCurrATE2 is 0 when -VaryCurr is negative and -VaryCurr otherwise, so a
    ' value of -0.5 gives 0.5 and a value of 0.5 gives 0.
    strSQL_FrontPart = "SELECT" & vbCrLf & "          tblStatutoryCurrency.pkCurID," & vbCrLf & "          tblStatutoryCurrency.CurrencySymbol," & vbCrLf & "          tblCurrencySymbol.Currency_Symbol," & vbCrLf & "          tblCurrencySymbol.Currency_Formal," & vbCrLf & "          tblCurrencySymbol.ISOCode," & vbCrLf & "          tblStatutoryCurrency.Exchange_Rate," & vbCrLf & "          tblCurrencyFormat.NEGATIVE_CURR_SYM_POS," & vbCrLf & "          tblCurrencyFormat.NO_SYM_PRECEDES," & vbCrLf & "          tblCurrencyFormat.NO_NEG_SIGN_POS," & vbCrLf & "          tblCurrencyFormat.THOUSAND_SEPARATOR," & vbCrLf & "          tblCurrencyFormat.DECIMAL_PLACES," & vbCrLf & "          tblStatutoryCurrency.From," & vbCrLf & "          tblStatutoryCurrency.Upto," & vbCrLf & "          IIf(-VaryCurr[pkCurID,'" & ExDate & "' ]<0,0,-VaryCurr[pkCurID,'" & ExDate & "' ])  AS LastSellCurrATE2 ," & vbCrLf & "          IIf(-VaryCurr[pkCURId,'" & ExDate & "' ]<0,tblStatutoryCurrency.Exchange_Rate,tblStatutoryCurrency.Exchange_Rate-VaryCurr[pkCurID,'" & ExDate & "' ])  AS NewSellCurrATE2 ," & vbCrLf & "          IIf(VaryCurr[pkCurID,'" & ExDate & "' ]<0,-VaryCurr[pkCurID,'" & ExDate & "' ],0)  AS LastBuyCurrATE2 ," & vbCrLf & "          IIf(VaryCurr[pkCURId,'" & ExDate & "' ]<0,NZero[tblStatutoryCurrency.Exchange_Rate+VaryCurr[pkCurID,'" & ExDate & "' ]],tblStatutoryCurrency.Exchange_Rate+VaryCurr[pkCurID,'" & ExDate & "' ])  AS NewBuyCurrATE2" & vbCrLf
    strSQL_MidPart = "FROM" & vbCrLf & "         tblCurrencyFormat," & vbCrLf & "         tblCurrencySymbol," & vbCrLf & "         tblStatutoryCurrency" & vbCrLf & "WHERE" & vbCrLf & "        (tblCurrencySymbol.pkSymbolID = tblCurrencyFormat.Fk_CurrSymbolID)" & vbCrLf & "AND     (tblCurrencyFormat.pkFormatID = tblStatutoryCurrency.CurrencySymbol)" & vbCrLf & "AND     VarCurr[pkCurID,'" & ExDate & "' ]" & vbCrLf

    Return strSQL_FrontPart & strSQL_MidPart
  End Function

  ''' <summary>
  ''' An invalid date cancels leaving the picker and shows the picker's own error message. A valid
  ''' date reloads the grid for it.
  ''' </summary>
  Private Sub DTP_DateOfExchange_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DTP_DateOfExchange.Validating
    If Not Me.DTP_DateOfExchange.IsValid Then
      Me.ShowInGrid(Me.DTP_DateOfExchange, Me.DTP_DateOfExchange.ErrorMessage)

      e.Cancel = True
    Else
      Me.FillExchangeRatesNew(Me.DTP_DateOfExchange.Value)
    End If
  End Sub

#End Region
End Class
