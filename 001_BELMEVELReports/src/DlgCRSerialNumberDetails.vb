' Serves as the customize dialog for the serial number details report, editing the
' ParamSerialNumberDetail object it is given. On load it marks access keys in its captions, fills
' the stock item combo and copies the options into the controls. UpdateReportParameters writes the
' controls back into that same object, which GetObjectToSerialize then returns. In both combos the
' first entry means "all" and carries the value Integer.MinValue.
Imports BELMEVEL.DAL
Imports BELMEVEL.UI.Controls

#Region "Customization Dialog"

<Serializable()> _
Public Class DlgCRSerialNumberDetails
    Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog

    ''' <summary>
    ''' This is the caller's own options object, not a copy, so UpdateReportParameters changes what
    ''' the caller holds until UpdateControls swaps in another.
    ''' </summary>
    Public DisplayOptions As ParamSerialNumberDetail
    ''' <summary>
    ''' The report window key, used to look up the access-key abbreviation and returned by
    ''' GetReportWindowID.
    ''' </summary>
    Private sWindowID As String

    Public Sub New(ByVal prop As ParamSerialNumberDetail, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.Default, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(prop, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.DisplayOptions = prop
        Me.sWindowID = strWindowID
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With Me
            ' Each GetWindowAccKey call below takes this abbreviation, a short code and a fallback
            ' caption.
            Dim abbr As String = GetRepAbbreviation(.sWindowID)
            Dim windowText As String = GetWindowText()
            Dim selectText As String = GetWindowAccKey(abbr, "H", "Show/Select Options")
            ' Replace returns the text unchanged when the key text is not found in it, so a
            ' caption without it stays as it was.
            Me.CustomText = Replace(windowText, selectText, (ACC_KEY_PREFIX & selectText))
            .TabControlExt2.TabPages(0).Text = Replace(.TabControlExt2.TabPages(0).Text, selectText, (ACC_KEY_PREFIX & selectText))

            Dim accKeyLabel1 As String = GetWindowAccKey(abbr, "SI", "Stock Item:")
            Me.lblStockItem.Text = Replace(Me.lblStockItem.Text, accKeyLabel1, (ACC_KEY_PREFIX & accKeyLabel1))

            Dim accKeyLabel2 As String = GetWindowAccKey(abbr, "SN", "Serial Number:")
            Me.lblSerialNo.Text = Replace(Me.lblSerialNo.Text, accKeyLabel2, (ACC_KEY_PREFIX & accKeyLabel2))

        End With

        ' Stock items are filled first because FillSerialNoCombo reads the stock combo's selected
        ' value.
        Me.FillStockItemCombo()
        ' FillStockItemCombo leaves the "all" entry selected, so this test normally fails here;
        ' the same test runs again in cboStockItem_SelectedIndexChanged.
        If ((BELMEVELConnection.BperStockItem = True) AndAlso (Base.CostcentreId <> Integer.MinValue) AndAlso (Me.cboStockItem.SelectedValue <> Integer.MinValue)) Then
            Me.FillSerialNoCombo()
        End If

        With Me.DisplayOptions
            ' The stock item is set before the serial number because the serial list depends on
            ' the chosen item.
            Me.cboStockItem.SelectedValue = .StockItemID
            Me.cboSerialNo.SelectedValue = .SerialNumber
            Me.CheckBox1.Checked = .ShowNarration
            Me.CheckBox2.Checked = .ShowGodownColumn
            Me.chkWarrantyDetails.Checked = .ShowWarrantyDetails
        End With


    End Sub

    Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    ''' <summary>
    ''' A value of any other type only asserts in debug builds, and the controls are then reloaded
    ''' from the current options.
    ''' </summary>
    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls

        If TypeOf prop Is ParamSerialNumberDetail Then
            Me.DisplayOptions = CType(prop, ParamSerialNumberDetail)
        Else
            ' The wrong options class is passed
            ' Should not normally happen
            Debug.Assert(False)
        End If

        With Me.DisplayOptions
            Me.cboStockItem.SelectedValue = .StockItemID
            Me.cboSerialNo.SelectedValue = .SerialNumber
            Me.CheckBox1.Checked = .ShowNarration
            Me.CheckBox2.Checked = .ShowGodownColumn
        End With


    End Sub

    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters

        With Me.DisplayOptions

            ' Index 0 is the "all" entry that each fill adds first; choosing it leaves StockItemID
            ' unchanged.
            If Not (Me.cboStockItem.SelectedIndex = 0) Then
                .StockItemID = Me.cboStockItem.SelectedValue
            End If

            If Not (Me.cboSerialNo.SelectedIndex = 0) Then
                .SerialNumber = Me.cboSerialNo.SelectedValue
            Else
                ' Nothing means every serial number, since the data query turns it into '' and
                ' then applies no filter.
                .SerialNumber = Nothing
            End If

            .ShowNarration = Me.CheckBox1.Checked
            .ShowGodownColumn = Me.CheckBox2.Checked
            .ShowWarrantyDetails = Me.chkWarrantyDetails.Checked
        End With

    End Sub

    Private Sub FillSerialNoCombo()
        Dim datRdr As ADODB.Recordset
        Dim listKey As String

        ' With no real stock item selected, the combo is emptied without even the "all" entry.
        Dim ID As Integer = Me.cboStockItem.SelectedValue
        If ID = Integer.MinValue Then
            Me.cboSerialNo.Clear()
            Exit Sub
        End If

        ' The combo is unbound and emptied so that entries of the previously chosen stock item do
        ' not remain.
        Me.cboSerialNo.DataSource = Nothing
        Me.cboSerialNo.DropDownItems.Clear()
        Me.cboSerialNo.Clear()

        '' Fill It
        Me.cboSerialNo.DropDownItems.Add(New AutoCompleteComboItem(GetLocaleString(eMsg.MSG_ITEM_ALL, True), Integer.MinValue))

        ' The stock item ID sits between bars; for example, ID 42 gives
        ' "STOCKITEM:LIST:SERIALNUMBER|42|".
        listKey = "STOCKITEM:LIST:SERIALNUMBER|" & ID & "|"

        ' Column 0 of each record becomes the entry's value and column 1 its text, as the loop
        ' below reads them.
        Const iDBID As Integer = 0
        Const iDBValue As Integer = 1
        datRdr = WCLcs.WCLProvider.GetList(listKey, iDBID, iDBValue)
        If Not (datRdr Is Nothing) Then
            With datRdr

                Do While Not (.EOF)

                    ' Records whose text is null are skipped.
                    If Not (IsDBNull(.Fields(1).Value)) Then
                        Me.cboSerialNo.DropDownItems.Add(New AutoCompleteComboItem(.Fields(1).Value, .Fields(0).Value))
                    End If

                    .MoveNext()
                Loop

                .Close()
            End With

        End If
        ' The built items are bound with "Value" and "Text" as members, and the "all" entry is
        ' selected afterwards.
        Me.cboSerialNo.BindDataWithSelect(Me.cboSerialNo.DropDownItems.OfType(Of AutoCompleteComboItem)().ToList(), "Value", "Text", False)
        Me.cboSerialNo.SelectedValue = Integer.MinValue

    End Sub

    Private Sub FillStockItemCombo()

        ' The recordset is read to its end and closed here.
        Dim datRdr As ADODB.Recordset = GetStockItemsForReports(True)
        '' Fill It
        With datRdr

            Me.cboStockItem.DropDownItems.Add(New AutoCompleteComboItem(GetLocaleString(eMsg.MSG_ITEM_ALL, True), Integer.MinValue))
            Do While Not (.EOF)
                Me.cboStockItem.DropDownItems.Add(New AutoCompleteComboItem(.Fields(1).Value, .Fields(0).Value))
                .MoveNext()
            Loop

            .Close()
        End With
        Me.cboStockItem.BindDataWithSelect(Me.cboStockItem.DropDownItems.OfType(Of AutoCompleteComboItem)().ToList(), "Value", "Text", False)
        Me.cboStockItem.SelectedValue = Integer.MinValue

    End Sub

    ''' <summary>
    ''' The serial list is refilled on each change of stock item, under the same conditions as on
    ''' load.
    ''' </summary>
    Private Sub cboStockItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStockItem.SelectedIndexChanged
        If ((BELMEVELConnection.BperStockItem = True) AndAlso (Base.CostcentreId <> Integer.MinValue) AndAlso (Me.cboStockItem.SelectedValue <> Integer.MinValue)) Then
            Me.FillSerialNoCombo()
        End If
    End Sub

End Class

#End Region
