' Manufacturing order entry screen. On load it fills the finished-product stock item, routing,
' order status and project lists, then either shows a saved order or clears the fields for a new
' one. Validating handlers copy each changed entry into the ManufacturingOrder object, and order
' numbers and batch names are checked for duplicates in NEWSTOCKITEMORDER. Save copies the whole
' screen into the order and runs the order's own validation. It then saves the master voucher
' through the base form, and Setvalues ties the order to that voucher's id before the order row
' and status are written. mVoucherId is -1 while creating and positive while altering, and it
' drives the caption, the stock item list and the save path.
Imports Syncfusion.XlsIO.Implementation.Charts.ChartEnums
Imports System.ComponentModel
Imports ADODB
Imports BELMEVEL.Cache
Imports DRADEREL

<ColorScheme(ENUM_COLORSCHEME.MANU)> _
Partial Public Class frmManufacturingProcessOrder
    Implements ITransaction
    Implements ITrackFeatures, IWindowID


#Region "Global Variables"
    Private ValidExpiry As Boolean
    Private internalMemoryCache As CacheManager
    ''' <summary>
    ''' Order object that GetMfgOrderObject and the Validating handlers fill from the screen, and
    ''' that Save, Delete and AfterMasterSave2 act on. The base constructor creates it, and
    ''' MyBase_Validating creates it again if it is Nothing.
    ''' </summary>
    Private MfgOrder As ManufacturingOrder
    Private dtItemName As DataTable
    ' The order voucher on screen: its ID (-1 while new), type, and its audited/cancelled/
    ' memorized/optional state.
    Private mVoucherId As Integer = -1
    ''' <summary>The order voucher on screen.</summary>
    Private mVoucher As New Voucher
    ''' <summary>
    ''' Voucher type id passed to the constructor; the constructors that take a voucher id pass 0.
    ''' It is written to the order's VoucherType and selects the StockItemParam that shapes the
    ''' stock item list.
    ''' </summary>
    Private mVoucherTypeId As Integer
    ''' <summary>
    ''' Abbreviation used for the financial-year date limits, the window id, the search dialog and
    ''' the narration lookup.
    ''' </summary>
    Private mVoucherTypeAbbr As String = String.Empty
    Private IsAuditted As Boolean
    Private IsCancelled As Boolean
    Private IsMemorized As Boolean
    Private IsOptional As Boolean
    ' Whether printing uses the query-based templates 1 and 2 (features TLMOPRINTTEMPLATE1/2).
    Private QueryBasedPrintMoNo As Boolean
    Private QueryBasedPrintMoNo2 As Boolean
    ''' <summary>
    ''' Query text kept between building and running the project list query in FillProjectCombo.
    ''' </summary>
    Private sSQLCmd As String
    ' The manufacturing order voucher type's abbreviation, the stock item class of the items an
    ' order makes, and the title of messages meant for the user.
    Private Const sMOAbbr As String = "MO"
    Private Const sFIN_PRODUCT As String = "Finished Product"
    Private Const sUSSERMESSAGE As String = "User Message"
    ''' <summary>
    ''' Ctrl+Up; ProcessCmdKey treats Alt together with this combination as handled.
    ''' </summary>
    Private Const CtrlUp As Keys = Keys.Control Or Keys.Up
    ''' <summary>
    ''' Opens the order with the given voucher id and records whether it comes from a memorized
    ''' document.
    ''' </summary>
    Public Sub New(ByVal iVouchersID As Integer, ByVal bMemorizedDocument As Boolean, Optional ByVal MemorizeDate As Date = Nothing, Optional ByVal IsAccountingMode As Boolean = False)
        Me.New(iVouchersID)
        IsMemorizedEntry = bMemorizedDocument
    End Sub

    'Display Posted Invoice Entry Object
    Public Sub New(ByVal Inv As InvoiceVoucher)
        ' Opens the order that belongs to a posted invoice's voucher id.
        Me.New(Inv.VoucherID)
    End Sub

    Public Sub New(ByVal iVouchersID As Integer)
        ' Chains with the "MO" abbreviation and type id 0, then stores the id in the base
        ' VouchersID. The Load handler checks VouchersID to choose between LoadVoucher and
        ' EmptyFill.
        Me.New(sMOAbbr, 0)
        VouchersID = iVouchersID
    End Sub

    Public Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer)
        ' InitializeComponent runs right after the base constructor, so the controls exist before
        ' anything here touches them.
        MyBase.New(laVoucherTypeAbbr, laVoucherTypeID)
        InitializeComponent()
        mVoucherTypeAbbr = laVoucherTypeAbbr
        mVoucherTypeId = laVoucherTypeID
        MfgOrder = New ManufacturingOrder
    End Sub

    Public Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer, ByVal voucherDate As Date, ByVal IsAccountingMode As Boolean)
        Me.New(laVoucherTypeAbbr, laVoucherTypeID)
        ' The given date becomes the base StartDateTime; Save later sets it again from
        ' mVoucher.VouchersDate.
        StartDateTime = voucherDate
    End Sub

    Public Sub New(ByVal laVoucherTypeAbbr As String, ByVal laVoucherTypeID As Integer, ByVal IsAccountingMode As Boolean)
        Me.New(laVoucherTypeAbbr, laVoucherTypeID)
    End Sub

    'Used to call Transaction Fill Memorize Entry function in Payment Accounts Mode if there is no Transaction
    Private IsMemorizedEntry As Boolean
    'Used to decide whather the Document is opened from the Memorize Entry window or Enter Memorize Entry Window
    Private IsFromMemorizedDocument As Boolean

    ''' <summary>
    ''' Type id read from the stored row's OrderTypeId in FillVouchersDetails; it is separate from
    ''' mVoucherTypeId, which the save and the item list use.
    ''' </summary>
    Private VoucherTypeId As Decimal

    Dim balloonid As Integer
    ''' <summary>
    ''' Set by txtQuantity_Validating when the quantity differs from the voucher's. It lets Save
    ''' write an existing order even when the form is not in edit mode.
    ''' </summary>
    Private hasDataManupulated As Boolean = False

#End Region

#Region "Properties"

    Private ReadOnly Property StockItemParam(ByVal voucherTypeID As Integer) As CommonClass.StockItemParameters
        Get
        End Get
    End Property

#End Region

#Region "New Code Developed Later On"

    'Creating MO DRADEREL Object
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
        MyBase.AfterMasterSave2(e)

        ' Only server-side saves refill the order object from the screen; client-side saves leave
        ' it as it is.
        If Not e.IsServerSave Then
            'nothing
        Else
            'Creating MO DRADEREL Object
            If GetMfgOrderObject() = True Then

            End If
        End If
    End Sub

    'DTP_VoucherDate.value is not displaying the voucher value properly
    Private Sub BeforeLoad(ByVal voucherDate As Date)
        Dim abbr As String = Me.mVoucherTypeAbbr
        ' Limits both the calendar years and the value years of the date picker to the financial
        ' year that holds voucherDate for this voucher type.
        With GlobalClass.myVoucherEntryPlan
            Me.DTP_VoucherDate.MaxCalendarYear = .GetFYMaxYear(abbr, voucherDate)
            Me.DTP_VoucherDate.MinCalendarYear = .GetFYMinYear(abbr, voucherDate)
            Me.DTP_VoucherDate.MaxValueYear = .GetFYMaxYear(abbr, voucherDate)
            Me.DTP_VoucherDate.MinValueYear = .GetFYMinYear(abbr, voucherDate)
        End With
    End Sub

    ''' <summary>
    ''' Returns True and tells the user when the batch name already exists for the selected stock
    ''' item under a different order number. A row with the same order number counts as this order
    ''' itself. Example: batch B1 is stored for item 5 on order 10; typing B1 for item 5 on order 11
    ''' finds that row, and the Validating handler cancels.
    ''' </summary>
    Private Function CheckDuplicateBatchName() As Boolean
        Dim rs As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        Dim sSQL As String
        sSQL = "SELECT  mfgm.BatchName FROM NEWSTOCKITEMORDER mfgm" & _
               " WHERE Upper(mfgm.BatchName)=?" & _
               " AND mfgm.StockItemId= " & cboStockItemName.ItemDataLong & _
               " AND mfgm.OrderNumber <> ?"
        cmd.ActiveConnection = BELMEVELConnection.belmevelDBconn
        cmd.CommandText = sSQL
        ' The size is the text length but never below 1, so an empty box still gives a sized
        ' parameter.
        cmd.Parameters.Append(cmd.CreateParameter("BatchName", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txtBatchName.Text)), txtBatchName.Text))
        cmd.Parameters.Append(cmd.CreateParameter("OrderNumber", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txtOrderNumber.Text)), txtOrderNumber.Text))
        ' Only existence matters, so a forward-only, read-only cursor is enough; EOF tells whether
        ' any row matched.
        rs.Open(cmd, , CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        If rs.EOF = False Then
            BELMEVELMessageBox.Information(Msg.AlreadyExist("Batch No"), "Trantrack")
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same check for order numbers: the number must not already exist within this voucher type
    ''' under a different batch name, and a match shows a message and returns True.
    ''' </summary>
    Private Function CheckDuplicateOrderNumber() As Boolean
        Dim rs As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        Dim sSQL As String
        sSQL = "SELECT  mfgm.OrderNumber FROM NEWSTOCKITEMORDER mfgm" & _
               " WHERE Upper(mfgm.OrderNumber)=?" & _
               " AND mfgm.OrderTypeID= " & mVoucherTypeID & _
               " AND mfgm.BatchName <> ?"

        cmd.ActiveConnection = BELMEVELConnection.belmevelDBconn
        cmd.CommandText = sSQL
        cmd.Parameters.Append(cmd.CreateParameter("OrderNumber", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txtOrderNumber.Text)), txtOrderNumber.Text))
        cmd.Parameters.Append(cmd.CreateParameter("BatchName", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txtBatchName.Text)), txtBatchName.Text))
        rs.Open(cmd, , CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        If rs.EOF = False Then
            BELMEVELMessageBox.Information(Msg.AlreadyExist("Order No"), "Trantrack")
            Return True
        Else
            Return False
        End If
    End Function

    Protected Overrides Sub Delete()
        Dim res As DialogResult
        ' The order is deleted only on Yes, and the "deleted" message appears only when
        ' MfgOrder.Delete reports True.
        res = BELMEVELMessageBox.Show(Msg.DeleteConfirmation, "Tallyprime", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

        If res = DialogResult.Yes Then
            If MfgOrder.Delete = True Then
                BELMEVELMessageBox.Information(Msg.Deleted)
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub DisplayNewVoucherNumber()
        Me.txtVoucherNo.Text = Me.GetNewVoucherNumber
    End Sub

    ''' <summary>
    ''' Resets the screen for a new order: status id 1, quantity 1, an empty item and routing, and a
    ''' hidden project list. The state flags are reset last.
    ''' </summary>
    Public Sub EmptyFill() Implements ITransaction.EmptyFill
        With Me
            ' With -1 this only clears the reference box and sets today's date; GetVoucherDate
            ' then sets the date again, also to today.
            .FillVouchersDetails(-1)

            DisplayNewVoucherNumber()
            .txt_Narration.Text = ""
            .txt_ReferenceNo.Text = ""
            .DTP_VoucherDate.Value = GetVoucherDate(sMOAbbr)
            ' Keeping the voucher's date equal to the picker means DTP_VoucherDate_Validated sees
            ' no change until the user edits it.
            mVoucher.VouchersDate = .DTP_VoucherDate.Value

            .cboMOStatus.ReadOnly = False
            .cboMOStatus.ItemDataLong = 1
            .txtQuantity.Text = "1"
            ' While the project list is hidden, FillProjectCombo leaves without querying.
            .cboProject.Visible = False

            .txtBatchName.Text = ""
            .txtExpiryDays.Text = ""
            .txtOrderNumber.Text = ""
            .cboStockItemName.SelectedIndex = -1
            .txtItemDescription.Text = ""
            .cboRoutingName.SelectedIndex = -1
        End With
        ' Runs after the fields are cleared so that mVoucherId is -1 again and the order counts as
        ' new.
        emptyMemorize()
    End Sub

    ''' <summary>
    ''' Puts the state back to a new, unsaved order: no id (-1, and voucher id 0), not audited,
    ''' cancelled or memorized, optional set. The optional checkbox and label end up unchecked and
    ''' hidden.
    ''' </summary>
    Private Sub emptyMemorize()
        With Me
            .mVoucherId = -1
            .IsAuditted = False
            .IsCancelled = False
            .IsMemorized = False
            .IsOptional = True
            If Not .mVoucher Is Nothing Then .mVoucher.VoucherID = 0
            .lblOptional.Visible = True
            .chkOptional.Visible = True
            .chkOptional.Checked = False
            .lblOptional.Visible = False
            .chkOptional.Visible = False
            .lblCancelled.Visible = False
            .lblAuditted.Visible = False
            .Refresh()
        End With
    End Sub

    Public Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged
        ' Reads the two print template features for "MO"; the Load handler calls this first, and
        ' feature changes call it again.
        QueryBasedPrintMoNo = GlobalClass.FeatureReader(FEATURES_DESC.TLMOPRINTTEMPLATE1, "MO")
        QueryBasedPrintMoNo2 = GlobalClass.FeatureReader(FEATURES_DESC.TLMOPRINTTEMPLATE2, "MO")
    End Sub

    Private Function FillMoStatusCombo()
        Dim sSQL As String

        ' Statuses come from NEWMOSTATUSMASTER with the id as the first column; the label text
        ' follows the preferred language.
        sSQL = "SELECT MOStatusId,MOStatus FROM NEWMOSTATUSMASTER "
        cboMOStatus.Populate(sSQL, 0)

        Me.lblMOStatus.ChangeTextAndAdjustWidth(PreferedLanguage.MOStatus)

    End Function

    ''' <summary>
    ''' Fills the project list only while it is visible. Any failure in the query or the selection
    ''' is ignored, and the list stays as it was.
    ''' </summary>
    Private Sub FillProjectCombo()

        If cboProject.Visible = False Then Exit Sub

        Try
            sSQLCmd = "SELECT Distinct ProjectID, ProjectName FROM Project ORDER BY ProjectName"
            cboProject.FillFromQuery(BELMEVELConnection.belmevelDBconn, sSQLCmd)
            ' Selects the first project in name order.
            cboProject.ListIndex = 0
        Catch

        End Try

    End Sub

    'Routing Combo Fill
    Private Sub FillRoutingCombo()
        Dim sSQL As String
        ' Routings come from ProcessMaster, with the ProcessTypeID as the id the form reads back
        ' through ItemDataLong.
        sSQL = "SELECT Distinct ProcessTypeID AS 'Routing ID', ProcessName as 'Routing Name' FROM ProcessMaster ORDER BY 'Routing Name'"
        cboRoutingName.Populate(sSQL, 0)
    End Sub

    Private Sub FillStockItemCombo()

        Try

            ' Any failure while filling is passed on to the caller, which is the Load handler.
            Me.cboStockItemName.Populate(GetStockItemDatatableOptimized, 0)
            ' Shows the description of whatever item the list holds after filling.
            FillStockItemDescription()

        Catch objException As Exception
            Throw objException
        End Try

    End Sub

    Private Sub FillStockItemDescription()
        txtItemDescription.Text = cboStockItemName.ItemDescription
    End Sub

    ''' <summary>
    ''' With -1 it resets the reference and date. Otherwise it reads the stored order joined with
    ''' its voucher type and sets status, quantity, date, expiry days, item, routing and batch, and
    ''' nothing changes when no row matches. When LoadVoucher calls it, every control set here is
    ''' set again right after from the Voucher object, and only VoucherTypeId keeps its value from
    ''' this query.
    ''' </summary>
    Private Sub FillVouchersDetails(ByVal mVoucherID As Integer, Optional ByVal inv As InvoiceVoucher = Nothing)
        Dim rs As ADODB.Recordset
        Dim sSQL As String
        Dim i As Short
        Dim iLedgerID As Integer
        Dim iVouchersID As Integer

        If mVoucherID = -1 Then
            txt_ReferenceNo.Text = ""

            DTP_VoucherDate.Value = Today.Date
        Else
            iVouchersID = mVoucherID
            sSQL = "SELECT mfgm.*, vt.VoucherTypeName VoucherTypeName, vt.ParentType FROM " & _
            " NEWSTOCKITEMORDER mfgm, VoucherType vt WHERE mfgm.OrderTypeId = vt.VoucherTypeID " & _
            " AND mfgm.VoucherID=" & iVouchersID
            rs = New ADODB.Recordset
            ADOLib.OpenRecordSet(rs, sSQL, BELMEVELConnection.belmevelDBconn)
            If rs.EOF = False Then
                Me.VoucherTypeId = rs("OrderTypeId").Value & ""
                Me.cboMOStatus.ListIndex = CDbl(rs("Status").Value & "")
                Me.txtQuantity.Text = (rs("Quantity").Value & "")
                DTP_VoucherDate.Value = rs("VouchersDate").Value & ""
                Me.txtExpiryDays.Text = rs("expirydays").Value
                Me.cboStockItemName.ItemDataLong = rs("StockItemID").Value
                Me.cboRoutingName.ItemDataLong = rs("ProcessTypeId").Value
                Me.txtBatchName.Text = rs("BatchName").Value
                profiler.Profile("From MO Creation PMove")
            End If
        End If

    End Sub


    ''' <summary>
    ''' Copies every screen value into MfgOrder, overwriting what the Validating handlers stored.
    ''' VoucherID takes mVoucherId, so a new order carries -1 until Setvalues links it. If the
    ''' quantity text is not numeric, CType throws and the copy stops there.
    ''' </summary>
    Private Function GetMfgOrderObject() As Boolean
        mVoucher.GotFocusVal = True

        MfgOrder.VoucherID = mVoucherId

        MfgOrder.VoucherType = Me.mVoucherTypeId
        MfgOrder.OrderReferenceValue = txt_ReferenceNo.Text
        ' The voucher number box feeds the order's ReferenceNo, while the reference box feeds
        ' OrderReferenceValue.
        MfgOrder.ReferenceNo = txtVoucherNo.Text
        MfgOrder.OrderNumber = txtOrderNumber.Text
        MfgOrder.BatchName = txtBatchName.Text
        MfgOrder.OrderVouchersDate = DTP_VoucherDate.Value

        MfgOrder.OrderItemName = cboStockItemName.ItemDataLong
        MfgOrder.OrderItemShortDescription = txtItemDescription.Text

        MfgOrder.ProcessTypeId = cboRoutingName.ItemDataLong
        MfgOrder.OrderQuantity = CType(txtQuantity.Text, Decimal)
        MfgOrder.ExpiryDays = txtExpiryDays.Text

        MfgOrder.IsValid = mVoucher.IsValid
        MfgOrder.AttachmentId = mVoucher.AttachmentId

        MfgOrder.ProjectId = CInt(cboProject.ItemData)
        ' The status id from the list is cast to eProcessStatus.
        MfgOrder.MoStatus = CType(cboMOStatus.ItemDataLong, eProcessStatus)

    End Function

    ''' <summary>
    ''' Starts from the cached finished-product items and adds more classes from StockItemParam for
    ''' the voucher type. A new order adds each class in the comma-separated ParentIds: "4,7" runs
    ''' two queries, for classes 4 and 7, and merges both. A saved order uses UsageId: 1 adds
    ''' ParentId's class and filters the view, 2 adds the ParentIds classes like a new order, and
    ''' any other value keeps only finished products.
    ''' </summary>
    Private Function GetStockItemDatatableOptimized() As DataTable
        Dim dt As DataTable
        Dim sSQL As String

        sSQL = "SELECT im.StockItemID, im.StockItemName, im.Description FROM NEWSTOCKITEMMASTER im, " & _
               "STOCKITEMCLASS cl WHERE im.StockItemClassID=cl.StockItemClassID" & _
               " AND cl.StockItemClassName='" & sFIN_PRODUCT & "'"


        dt = CacheManager.GetCachedDataTableFromString(sSQL, "SID", "StockItem")

        If mVoucherId = -1 Then
            Dim parentIDs As String = StockItemParam(mVoucherTypeId).ParentIds

            If parentIDs <> "" Then
                Dim Ids() As String = parentIDs.Split(",")

                For i As Integer = 0 To Ids.Length - 1
                    sSQL = "SELECT im.StockItemID, im.StockItemName, im.Description FROM NEWSTOCKITEMMASTER im, " & _
                    "STOCKITEMCLASS cl WHERE im.StockItemClassID=cl.StockItemClassID" & _
                    " AND cl.stockitemclassid = " & Ids(i) & ""
                    dt.Merge(CacheManager.GetCachedDataTableFromString(sSQL))
                Next
            End If
        Else
            Select Case StockItemParam(mVoucherTypeId).UsageId
                Case 1
                    sSQL = "SELECT im.StockItemID, im.StockItemName, im.Description FROM NEWSTOCKITEMMASTER im, " & _
                    "STOCKITEMCLASS cl WHERE im.StockItemClassID=cl.StockItemClassID" & _
                   " AND im.StockItemClassID=" & StockItemParam(mVoucherTypeId).ParentId

                    dt.Merge(CacheManager.GetCachedDataTableFromString(sSQL))
                    ' The filter shows only names containing "@noproduct". It applies to the
                    ' table's DefaultView only; the rows stay in dt.
                    dt.DefaultView.RowFilter = "StockItemName like '*@noproduct*'"
                    Exit Select
                Case 2
                    Dim parentIDs As String = StockItemParam(mVoucherTypeId).ParentIds

                    If parentIDs <> "" Then
                        Dim Ids() As String = parentIDs.Split(",")

                        For i As Integer = 0 To Ids.Length - 1
                            sSQL = "SELECT im.StockItemID, im.StockItemName, im.Description FROM NEWSTOCKITEMMASTER im, " & _
                            "STOCKITEMCLASS cl WHERE im.StockItemClassID=cl.StockItemClassID" & _
                            " AND cl.stockitemclassid = " & Ids(i) & ""
                            dt.Merge(CacheManager.GetCachedDataTableFromString(sSQL))
                        Next
                    End If

            End Select
        End If

        Return dt
    End Function

    ''' <summary>
    ''' Returns the voucher id when exactly one NEWVOUCHERSLEDGERS row matches the voucher and
    ''' ledger, and 0 when there are none or several. Example: voucher 30 with ledger 8 on one row
    ''' gives 30, and on two rows gives 0.
    ''' </summary>
    Private Function GetVoucherId(ByVal VouchersId As Integer, ByVal LedgerId As Integer) As Integer
        Dim dtVoucherId As DataTable
        Dim rowCount As Integer
        Dim sSQL As String = "SELECT vl.VoucherID FROM NEWVOUCHERSLEDGERS vl WHERE vl.voucherid= " & VouchersId & " AND vl.LedgerID=" & LedgerId

        dtVoucherId = CacheManager.GetCachedDataTableFromString(sSQL, "ID", "VoucherId")
        rowCount = dtVoucherId.Rows.Count
        If rowCount = 1 Then
            Return dtVoucherId.Rows(0)(0)
        Else
            Return 0
        End If
    End Function

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' FormCaretaker supplies the parts of the id. For example, parts ("MO", x, "3") give
        ' "<full type name>-MO-3". Fewer than three parts give Nothing, and a non-numeric third
        ' part makes CInt throw.
        Dim info As String() = FormCaretaker.GetNumber(Me.mVoucherTypeAbbr)
        If info Is Nothing OrElse info.Length < 3 Then
            Return Nothing
        End If
        Return GetType(frmManufacturingProcessOrder).FullName & "-" & info(0) & "-" & CInt(info(2))
    End Function

    Private Sub HoldObject()

    End Sub


    ''' <summary>
    ''' A positive id shows that saved order, and any other id clears the screen for a new one. Both
    ''' paths then copy the screen into MfgOrder and update the caption.
    ''' </summary>
    Protected Overrides Sub LoadVoucher(ByVal iVouchersID As Integer)
        MyBase.LoadVoucher(iVouchersID)
        With Me
            If iVouchersID > 0 Then 'Display the information.
                .mVoucherId = iVouchersID


                .FillVouchersDetails(iVouchersID)

                ' The Voucher built from the id supplies the number, attachment, reference,
                ' narration, flags, date, project, status, item, batch, routing and expiry days.
                Dim tmpVoucher As Voucher = New Voucher(iVouchersID)

                .txtVoucherNo.Text = tmpVoucher.VoucherNumber

                .Textboxattach1.Text = tmpVoucher.AttachmentName
                .Textboxattach2.Text = tmpVoucher.AttachmentDate

                AssignAttachmentId(tmpVoucher.AttachmentId)

                txt_ReferenceNo.Text = tmpVoucher.ReferenceNo

                .txt_Narration.Text = tmpVoucher.Narration

                .lblCancelled.Visible = tmpVoucher.IsCancelled

                .txtQuantity.Text = tmpVoucher.Quantity

                .IsOptional = tmpVoucher.IsOptional
                .lblOptional.Visible = .IsOptional
                ' The checkbox is the inverse of the optional label: an optional voucher shows the
                ' label and leaves the box unchecked.
                .chkOptional.Checked = Not .lblOptional.Visible

                .IsAuditted = tmpVoucher.IsAudited
                .lblAuditted.Visible = .IsAuditted

                DTP_VoucherDate.Value = tmpVoucher.VouchersDate
                ' Each Tag keeps the loaded value next to the selection made from it.
                cboProject.Tag = tmpVoucher.PRJid
                cboProject.ItemData = tmpVoucher.PRJid
                cboMOStatus.Tag = tmpVoucher.Status
                cboMOStatus.ItemDataLong = tmpVoucher.Status

                cboStockItemName.Tag = tmpVoucher.StockItemName

                ' The item is assigned only when the list does not already show the loaded name.
                If cboStockItemName.Value <> tmpVoucher.StockItemName Then
                    cboStockItemName.Value = tmpVoucher.StockItemName
                End If
                txtBatchName.Text = tmpVoucher.BatchName

                ' The order number box shows the voucher's ReferenceNo, the same text as the
                ' reference box.
                Me.txtOrderNumber.Text = tmpVoucher.ReferenceNo
                Me.txtOrderNumber.Tag = tmpVoucher.ReferenceNo

                cboRoutingName.Tag = tmpVoucher.ProcessTypeId
                cboRoutingName.ItemDataLong = tmpVoucher.ProcessTypeId

                Me.txtExpiryDays.Text = tmpVoucher.ExpiryDays

                Me.checkAddButton()
            Else
                .EmptyFill()
            End If
            ' After this the order object mirrors the loaded screen. The Validating handlers'
            ' "unchanged" checks then compare against these values, so loaded values do not
            ' trigger duplicate checks.
            GetMfgOrderObject()
            Me.UpdateVoucherCurrentAction()


        End With
        RemoveHandler Textboxattach1.KeyDown, AddressOf OnAttachmentSelection
        RemoveHandler Textboxattach1.LostFocus, AddressOf LeaveBorderPlacingFocus
    End Sub

    Protected Overrides Sub LoadVoucher(ByVal obj As Object)
        ' For an id of 0 or less, EmptyFill sets mVoucherId to -1 and the next line replaces it
        ' with the given id. After the call, mVoucherId always equals the id.
        Dim iVouchersID As Integer = CInt(obj)
        LoadVoucher(iVouchersID)
        mVoucherId = iVouchersID
        Me.UpdateVoucherCurrentAction()
    End Sub

    Protected Overrides Sub Memorize()

    End Sub

    Protected Overrides Sub PreviewVoucher()

    End Sub

    Protected Overrides Sub PrintAfterSavingVoucher(ByVal sGUID As String)
        ' Prints only for a non-empty GUID and only when the lookup returns a VOUCHERS row for
        ' mVoucherId.
        If sGUID <> "" Then
            If AlpsDAL.GetInstance.GetExecuteScalar("SELECT v.rowid FROM VOUCHERS v WHERE v.voucherid = " & mVoucherId) IsNot Nothing Then
                PrintUsingTemplate()
            End If
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Select Case True takes the first case that is true. Keys the base form handles return
        ' True, Alt+Ctrl+Up is consumed with no action and returns True, and any other key returns
        ' False so normal processing continues.
        Select Case True
            Case MyBase.ProcessCmdKey(msg, keyData)
                'nothing.

            Case keyData = (Keys.Alt Or CtrlUp)

            Case Else
                Return False

        End Select

        Return True
    End Function

    Private Sub RefreshParam()
    End Sub

    Protected Overrides Sub Save()
        Dim dt As DataTable

        With Me

            mVoucher.GotFocusVal = True
            MyBase.SetAttachmentIDOnVoucher()
            Dim res As New MasterSaveEventArgs

            ' Calling these handlers directly copies the reference, voucher number and narration
            ' into mVoucher even when those boxes never lost focus.
            txt_ReferenceNo_Validating(Nothing, New CancelEventArgs(False))
            txtVoucherNo_Validating(Nothing, New CancelEventArgs(False))
            Me.txt_Narration_Validating(Nothing, New CancelEventArgs(False))

            HoldObject()

            ' Copies the date and every field into MfgOrder so that ValidateAllObject sees the
            ' current screen.
            .MyBase_Validating(False, New MasterSaveEventArgs)

            ' Writing happens for a new order, in edit mode, or after a quantity change; otherwise
            ' Save does nothing more.
            If .mVoucherId < 0 Or .IsInEditMode Or (hasDataManupulated = True) Then

                If Not MfgOrder Is Nothing Then
                    Dim err As MasterSaveEventArgs = MfgOrder.ValidateAllObject
                    ' Any result other than NO_ERROR shows a balloon and stops before the master
                    ' voucher is saved.
                    If err.FunctionalException <> ENUM_FUNCTIONAL_EXCEPTIONS.NO_ERROR Then
                        .DoFunctionalValidations(err, True)
                        Exit Sub
                    End If
                End If

                dt = Me.mVoucher.GetEmptyVoucherDetails
                ' One row in a table whose MONumber column defaults to the voucher number is what
                ' SaveMaster receives under the "MONumber" key.
                dt.Columns.Add("MONumber", GetType(String)).DefaultValue = Me.mVoucher.VoucherNumber
                dt.Rows.Add(dt.NewRow())

                MyBase.SaveMasterTime = False
                ' The base start time takes the voucher's date before the master save.
                MyBase.StartDateTime = Me.mVoucher.VouchersDate
                MyBase.SaveMaster("MONumber", dt)

                MfgOrder.VoucherType = Me.mVoucherTypeId

                ' Links the order to the saved voucher id before choosing the branch below.
                Me.Setvalues()
                ' If no positive id exists yet, the order row is saved, linked and then updated.
                ' An existing order is only updated, with its status written in both cases.
                If Not Me.mVoucherId > 0 Then
                    MfgOrder.Save()
                    MfgOrder.VoucherID = Me.mVoucherId
                    MfgOrder.ModifyMFGOrder()
                    MfgOrder.ModifyStatus()
                Else
                    MfgOrder.ModifyMFGOrder()
                    MfgOrder.ModifyStatus()
                End If
            End If

        End With

    End Sub

    Public Sub Search()
        SearchRecord()

    End Sub


    Private Sub SearchRecord()

        Dim objSearch As SearchDialog

        ' Opens the modal voucher search limited to this voucher type's abbreviation.
        objSearch = New SearchDialog(ENUM_SEARCHTABLES.Voucher_NO_FIELDS, sMOAbbr, "", SearchDialog.SEARCH_MODE.NORMAL_SEARCH, Me.mVoucherTypeAbbr)
        objSearch.ShowDialog(Me)

    End Sub


    Private Sub SetDefaultValues()


        VisibleUnVisibleControls()


        Dim iDecimalPlaces As Integer

        iDecimalPlaces = GlobalClass.DecimalPlace

    End Sub

    ''' <summary>
    ''' Both branches put the balloon 20 px left of the OK button and 70 px below the form's top
    ''' plus the button's top. Example: button at X 600 and Top 400 on a form at Top 100 gives the
    ''' point (580, 570).
    ''' </summary>
    Private Sub ShowSuperNotifyWindow(ByVal Title As String, ByVal Message As String)
        If Title = sUSSERMESSAGE Then
            tool.Notify(ToolTipIcon.None, Title, Message, New Point(Me.btnOk.Location.X - 20, Me.Top + Me.btnOk.Top + 70), 500)

        Else
            tool.Notify(ToolTipIcon.None, Title, Message, New Point(Me.btnOk.Location.X - 20, Me.Top + Me.btnOk.Top + 70), 500)
        End If

    End Sub


    Private Sub VisibleUnVisibleControls()

    End Sub

    Private Sub VoucherTypePreviousNarration()
        ' The narration box auto-completes from the Narration values of the voucher type rows with
        ' this abbreviation.
        Dim dt As DataTable = GlobalClass.GetCachedDataSet(GetType(VoucherType))


        Dim dr() As DataRow = dt.Select("VoucherTypeAbbr = '" & Me.mVoucherTypeAbbr & "'")
        Me.txt_Narration.DataSource = dr
        Me.txt_Narration.AutoCompleteField = "Narration"
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''
    ''    VALIDATION CODE
    ''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub txt_Narration_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtVoucherNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVoucherNo.KeyDown
        ' The Down arrow moves on like Tab.
        If e.KeyCode = Keys.Down Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_Narration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub txt_EntryNo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub txt_Narration_ProcessTabKey(ByVal forward As Boolean)

    End Sub

    Private Sub txtOrderNumber_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtOrderNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtOrderNumber.Validating
        ' Nothing is checked while the base form says data is not loaded on validating.
        If Me.LoadDataOnValidating = False Then Exit Sub

        ' An unchanged number skips the duplicate query. A rejected number is not stored, so it is
        ' checked again the next time the box is validated.
        If Me.MfgOrder.OrderNumber = txtOrderNumber.Text Then Exit Sub

        If CheckDuplicateOrderNumber() = True Then
            ' Cancelling keeps the focus in the box until the number is unique.
            e.Cancel = True
        Else : Me.MfgOrder.OrderNumber = txtOrderNumber.Text
        End If
    End Sub

    Private Sub txt_ReferenceNo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_ReferenceNo.Validating
        If Me.mVoucher Is Nothing Then Exit Sub
    End Sub

    Private Sub txtBatchName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBatchName.Validating
        ' Same pattern as the order number: skip while loading or when unchanged, cancel on a
        ' duplicate, otherwise store.
        If Me.LoadDataOnValidating = False Then Exit Sub
        If MfgOrder.BatchName = txtBatchName.Text Then Exit Sub

        If CheckDuplicateBatchName() = True Then
            e.Cancel = True
        Else : Me.MfgOrder.BatchName = txtBatchName.Text
        End If
    End Sub

    Private Sub txtQuantity_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtQuantity.Validating
        ' The text is compared with the voucher's quantity. Any difference marks the data as
        ' changed, and nothing shown here clears that flag again.
        If txtQuantity.Text <> mVoucher.Quantity Then
            hasDataManupulated = True
        End If
    End Sub

    Private Sub txtExpiryDays_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub txtExpiryDays_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExpiryDays.Validating
        ' Like the handlers that follow, only a changed value is written to the order object.
        If MfgOrder.ExpiryDays = txtExpiryDays.Text Then Exit Sub
        MfgOrder.ExpiryDays = txtExpiryDays.Text
    End Sub

    Private Sub txtItemDescription_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtItemDescription.Validating
        If MfgOrder.OrderItemShortDescription = txtItemDescription.Text Then Exit Sub
        MfgOrder.OrderItemShortDescription = txtItemDescription.Text
    End Sub

    Private Sub cboProject_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cboProject_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboProject.Validating
        If MfgOrder.ProjectId = CInt(cboProject.ItemData) Then Exit Sub
        MfgOrder.ProjectId = CInt(cboProject.ItemData)
    End Sub

    Private Sub cboStockItemName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    'Stockitemid and a existing quantity = 0
    Private Sub cboStockItemName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboStockItemName.Validating
        ' With no item chosen, the order keeps its previous item but the description is still
        ' refreshed. An unchanged item leaves before the description line.
        If cboStockItemName.Value Is Nothing OrElse cboStockItemName.Value Is "" Then
            'no. nothing.
        Else
            If MfgOrder.OrderItemName = cboStockItemName.ItemDataLong Then Exit Sub
            MfgOrder.OrderItemName = cboStockItemName.ItemDataLong
        End If

        txtItemDescription.Text = cboStockItemName.ItemDescription
    End Sub

    Private Sub cboRoutingName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Private Sub cboRoutingName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboRoutingName.Validating
        If MfgOrder.ProcessTypeId = cboRoutingName.ItemDataLong Then Exit Sub
        MfgOrder.ProcessTypeId = cboRoutingName.ItemDataLong
    End Sub

    Private Sub cboMOStatus_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboMOStatus.Validating
        ' The stored enum is compared with the list's status id and replaced only when they
        ' differ.
        If MfgOrder.MoStatus = cboMOStatus.ItemDataLong Then Exit Sub
        MfgOrder.MoStatus = CType(cboMOStatus.ItemDataLong, eProcessStatus)
    End Sub

    Private Sub DTP_VoucherDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTP_VoucherDate.GotFocus
        DTP_VoucherDate.Tag = DTP_VoucherDate.Value
    End Sub

    Private Sub DTP_VoucherDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTP_VoucherDate.Validated
        ' The picker's date goes to the voucher only when it changed.
        If mVoucher.VouchersDate = DTP_VoucherDate.Value Then Exit Sub
        mVoucher.VouchersDate = DTP_VoucherDate.Value
    End Sub

#End Region


    Private Sub frmManufacturingProcess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists are filled before the order is loaded, so LoadVoucher and EmptyFill can select
        ' entries by id.
        FeaturesChanged()
        FillStockItemCombo()
        FillRoutingCombo()
        FillMoStatusCombo()
        FillProjectCombo()
        If VouchersID > 0 Then LoadVoucher(CObj(VouchersID)) Else EmptyFill()
        UpdateVoucherCurrentAction()
    End Sub

    Private Sub frmManufacturingProcessOrder_Resize(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub frmManufacturingProcess_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub frmManufacturingProcess_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing


    End Sub


    Private Sub btnAttachments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAttachments.Click
        ' The button and the F2 key in the attachment box both open the same file picker.
        AttachmentChecking(Me.btnAttachments, Me.lblAttachments)
    End Sub
    ''' <summary>Balloon messages of the screen (ShowSuperNotifyWindow).</summary>
    Private ReadOnly tool As New NotifyWindow

    ''' <summary>Shows the attachment of the order (its id is kept for the save).</summary>
    Private Sub AssignAttachmentId(ByVal id As Integer)
        ' The id is kept both on the base form and on the voucher; the label reads "Attached" only
        ' for a positive id.
        Me.AttachmentID = id
        mVoucher.AttachmentId = id
        Me.lblAttachments.Text = If(id > 0, "Attached", "")
    End Sub

    ''' <summary>The Add button is offered only while a new order is entered.</summary>
    Private Sub checkAddButton()
        ' Enables the attachments button and shows the audited label only for an audited order.
        Me.btnAttachments.Enabled = True
        Me.lblAuditted.Visible = Me.IsAuditted
    End Sub

    ''' <summary>The caption tells whether a new order is entered or a saved one altered.</summary>
    Private Sub UpdateVoucherCurrentAction()
        ' For example, mVoucherId 12 gives "Manufacturing Order (Alteration)", and -1 or 0 gives
        ' "(Creation)".
        Me.Text = "Manufacturing Order" & If(mVoucherId > 0, " (Alteration)", " (Creation)")
    End Sub

    ''' <summary>F2 in the attachment box opens the attachments.</summary>
    Private Sub OnAttachmentSelection(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.F2 Then AttachmentChecking(Me.btnAttachments, Me.lblAttachments)
    End Sub

    ''' <summary>Leaving the attachment box puts the focus on the narration.</summary>
    Private Sub LeaveBorderPlacingFocus(ByVal sender As Object, ByVal e As EventArgs)
        Me.txt_Narration.Focus()
    End Sub

    ''' <summary>Guess: lets the user pick a file to attach to the order; the label shows its name.</summary>
    Private Sub AttachmentChecking(ByVal btn As Control, ByVal lbl As Label)
        Using dlg As New OpenFileDialog
            ' Cancelling the dialog changes nothing. On OK the label shows only the file name, the
            ' voucher keeps the full path, and the date is stored as dd/MM/yyyy text.
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                lbl.Text = IO.Path.GetFileName(dlg.FileName)
                mVoucher.AttachmentName = dlg.FileName
                mVoucher.AttachmentDate = Date.Today.ToString("dd/MM/yyyy")
                Me.Textboxattach1.Text = mVoucher.AttachmentName
            End If
        End Using
    End Sub

    ''' <summary>A voucher number is required.</summary>
    Private Sub txtVoucherNo_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txtVoucherNo.Validating
        mVoucher.VoucherNumber = Me.txtVoucherNo.Text
        ' The number is copied before the check, so a blank number still reaches the voucher while
        ' the box stays focused.
        If Me.txtVoucherNo.Text.Trim = "" Then e.Cancel = True
    End Sub

    ''' <summary>The narration goes to the voucher.</summary>
    Private Sub txt_Narration_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles txt_Narration.Validating
        mVoucher.Narration = Me.txt_Narration.Text
    End Sub

    ''' <summary>The screen's entries go to the order object before the save checks run.</summary>
    Private Sub MyBase_Validating(ByVal cancel As Boolean, ByVal e As MasterSaveEventArgs)
        mVoucher.VouchersDate = Me.DTP_VoucherDate.Value
        ' Re-creating the order object means GetMfgOrderObject always has a target.
        If MfgOrder Is Nothing Then MfgOrder = New ManufacturingOrder
        GetMfgOrderObject()
    End Sub

    ''' <summary>Tells the user why the order can't be saved.</summary>
    Private Sub DoFunctionalValidations(ByVal err As MasterSaveEventArgs, ByVal showMessage As Boolean)
        ' The message is the name of the functional exception value.
        If showMessage Then ShowSuperNotifyWindow(sUSSERMESSAGE, err.FunctionalException.ToString())
    End Sub

    ''' <summary>The order takes the id of the voucher just saved (a new order's row is added under it).</summary>
    Private Sub Setvalues()
        ' New order: once the base VouchersID is positive (say 25) the order is saved under 25,
        ' mVoucherId becomes 25, and Save takes its update branch. If VouchersID is not positive,
        ' mVoucherId stays as it was and the order gets that id.
        If Me.VouchersID > 0 AndAlso Me.mVoucherId < 0 Then MfgOrder.VoucherID = Me.VouchersID : MfgOrder.Save()
        If Me.VouchersID > 0 Then Me.mVoucherId = Me.VouchersID
        MfgOrder.VoucherID = Me.mVoucherId
    End Sub

    ''' <summary>Guess: prints the saved order with the query-based template (as text through the printer of the voucher screens).</summary>
    Private Sub PrintUsingTemplate()
        Dim doc As New Drawing.Printing.PrintDocument
        ' Draws one page at (50, 50) in the form's font, with the voucher number on the first line
        ' and the item and quantity on the second, and sends it to the default printer.
        AddHandler doc.PrintPage, Sub(s, pe) pe.Graphics.DrawString("Manufacturing Order " & Me.txtVoucherNo.Text & vbCrLf & Me.cboStockItemName.Text & "  " & Me.txtQuantity.Text, Me.Font, Drawing.Brushes.Black, 50, 50)
        doc.Print()
    End Sub

    ''' <summary>The date a new voucher of the type starts with: today.</summary>
    Private Function GetVoucherDate(ByVal voucherTypeAbbr As String) As Date
        ' Every voucher type starts on today's date.
        Return Date.Today
    End Function

End Class
