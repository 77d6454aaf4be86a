' Class to represent VAT forms, from drop down in DlgVoucherrForm
<Serializable()> Partial Public Class DlgCRVATForm
    Implements BELMEVEL.IReportCustomizeDialog

    Private dtLedger As DataTable
    Public DisplayOptions As ParamVATForms
    ''' <summary>
    ''' The constructor takes no window ID and does not set this field.
    ''' </summary>
    Private sWindowID As String

    Public Sub New(ByVal prop As ParamVATForms, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DISPLAY, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


        DisplayOptions = prop
        'Set the form state from MemBlock
        Me.UpdateControls(prop)


    End Sub

    Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls

        ' Throws InvalidCastException when prop is not a ParamVATForms.
        Me.DisplayOptions = CType(prop, ParamVATForms)

    End Sub

    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
    End Sub


    Private Sub DlgCRCForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

End Class

' Class to represent VAT forms with vat classification, from drop down in DlgVoucherrForm
<Serializable()> Partial Public Class DlgCRVATVouchers
    Implements BELMEVEL.IReportCustomizeDialog

    Public DisplayOptions As ParamVatClassificationVouchers
    ''' <summary>
    ''' Window identifier from the constructor, returned by GetReportWindowID.
    ''' </summary>
    Private sWindowID As String

    Public Sub New(ByVal prop As ParamVatClassificationVouchers, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DISPLAY, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        DisplayOptions = prop
        Me.sWindowID = strWindowID

        Me.UpdateControls(prop)


    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        ' Hands back the same options reference the dialog holds, so changes made to it through
        ' the dialog are what gets serialized.
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls

        ' Throws InvalidCastException when prop is not a ParamVatClassificationVouchers.
        Me.DisplayOptions = CType(prop, ParamVatClassificationVouchers)

    End Sub

    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
    End Sub


End Class

' Class to represent Voucher Extract Report, from drop down in DlgVoucherrForm
<Serializable()> Partial Public Class DlgCRVoucherExtract
    Implements BELMEVEL.IReportCustomizeDialog

    Public DisplayOptions As ParamVoucherExtract
    Private sWindowID As String

    Public Sub New(ByVal prop As ParamVoucherExtract, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DISPLAY, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        DisplayOptions = prop
        Me.sWindowID = strWindowID

        Me.UpdateControls(prop)


    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    ''' <summary>
    ''' Stores the options and lets SetControls adjust the form for them. When options exist, it
    ''' fills the voucher type list from the database, with an "&lt;All Vouchers&gt;" entry of ID 0,
    ''' and selects the stored voucher type and detail flag.
    ''' </summary>
    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls

        Me.DisplayOptions = CType(prop, ParamVoucherExtract)
        ' SetControls runs before the Nothing check, so it receives Nothing when prop is Nothing.
        Me.SetControls(prop)
        If DisplayOptions Is Nothing Then Return
        ' The UNION adds a row with ID 0, and ORDER BY ID sorts both parts by that column. The 0
        ' entry therefore comes before every positive VoucherType_Id.
        Dim types As DataTable = New DBMisc().GetDataTableSQL("SELECT 0 AS ID, '<All Vouchers>' AS Name UNION ALL SELECT VoucherType_Id, Name FROM VoucherType ORDER BY ID")
        cboVchType.BindDataWithSelect(types.DefaultView, "ID", "Name", True)
        ' A VchType of 0 selects "<All Vouchers>".
        cboVchType.SelectedValue = DisplayOptions.VchType
        chkDetailed.Checked = DisplayOptions.ShowDetailed
    End Sub

    ''' <summary>Writes the voucher type chosen and whether the ledgers show under their groups into the options.</summary>
    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
        ' With nothing selected the previous VchType is kept, but VchTypeName still takes the
        ' combo text, which may then be empty.
        If cboVchType.SelectedValue IsNot Nothing Then DisplayOptions.VchType = CInt(cboVchType.SelectedValue)
        DisplayOptions.VchTypeName = cboVchType.Text
        DisplayOptions.ShowDetailed = chkDetailed.Checked
    End Sub

    ''' <summary>
    ''' The two check boxes stay mutually exclusive: checking one clears the other, which raises the
    ''' other box's handler. That handler sees an unchecked box and only calls SetControls, so
    ''' SetControls runs twice for each check.
    ''' </summary>
    Private Sub ChkColumnarRegister_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkColumnarRegister.CheckStateChanged
        If Me.ChkColumnarRegister.CheckState = CheckState.Checked Then
            ' The Boolean False converts to CheckState.Unchecked, whose value is 0.
            Me.ChkExtract.CheckState = False
            Me.ChkColumnarRegister.Enabled = True
        End If
        Me.SetControls(Me.DisplayOptions)
    End Sub

    Private Sub ChkExtract_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkExtract.CheckStateChanged
        If Me.ChkExtract.CheckState = CheckState.Checked Then
            Me.ChkColumnarRegister.CheckState = False
            Me.ChkExtract.Enabled = True
        End If
        Me.SetControls(Me.DisplayOptions)
    End Sub
End Class

' Class to represent Voucher Register Report, from drop down in DlgVoucherrForm
<Serializable()> Partial Public Class DlgCRVoucherRegister
    Implements BELMEVEL.IReportCustomizeDialog

    Public DisplayOptions As ParamVoucherRegister
    Private sWindowID As String

    ''' <summary>
    ''' Same construction order as the other dialogs: the form is built, the options are stored,
    ''' then UpdateControls fills the lists.
    ''' </summary>
    Public Sub New(ByVal prop As ParamVoucherRegister, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.DISPLAY, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        DisplayOptions = prop
        Me.sWindowID = strWindowID

        Me.UpdateControls(prop)


    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    ''' <summary>Lists the periodicities (day, week, month) and the company's voucher types (all types first) with the options' choices selected.</summary>
    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls

        Me.DisplayOptions = CType(prop, ParamVoucherRegister)
        cboPeriodicity.Items.Clear()
        cboPeriodicity.Items.AddRange(New Object() {ENUM_PERIOD.Daily.ToString(), ENUM_PERIOD.Weekly.ToString(), ENUM_PERIOD.Monthly.ToString()})
        ' The options' Period integer is used directly as the list index and capped at 2, so any
        ' value of 2 or more shows Monthly. The list order must match ENUM_PERIOD's integer
        ' values, because UpdateReportParameters casts the index back.
        cboPeriodicity.SelectedIndex = Math.Min(CInt(DisplayOptions.Period), 2)
        ' Same voucher type query as the extract dialog, so "<All Vouchers>" with ID 0 comes
        ' first.
        Dim types As DataTable = New DBMisc().GetDataTableSQL("SELECT 0 AS ID, '<All Vouchers>' AS Name UNION ALL SELECT VoucherType_Id, Name FROM VoucherType ORDER BY ID")
        cboVchType.BindDataWithSelect(types.DefaultView, "ID", "Name", True)
        cboVchType.SelectedValue = DisplayOptions.VchType

    End Sub

    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
        ' No selection (index -1) is saved as index 0, the first item. The index is cast straight
        ' to ENUM_PERIOD.
        DisplayOptions.Period = CType(Math.Max(cboPeriodicity.SelectedIndex, 0), ENUM_PERIOD)
        ' The previous VchType is kept when nothing is selected, while VchTypeName still takes the
        ' combo text.
        If cboVchType.SelectedValue IsNot Nothing Then DisplayOptions.VchType = CInt(cboVchType.SelectedValue)
        DisplayOptions.VchTypeName = cboVchType.Text
    End Sub


End Class
