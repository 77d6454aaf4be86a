Public Class DlgCRRG23CPartI
    Implements BELMEVEL.IReportCustomizeDialog

    Public Sub New(ByVal prop As Reports.ParamRG23_C_PartI)
        MyBase.New()
        Me.DisplayOptions = prop
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        UpdateControls(prop.Clone)
    End Sub

    Public DisplayOptions As Reports.ParamRG23_C_PartI
    ''' <summary>The company database the item list is read from.</summary>
    Private ReadOnly Property DB As String
        Get
            Return GetDatabase()
        End Get
    End Property
    ''' <summary>Gives the text of a list left without an item.</summary>
    Private ReadOnly ctlReportCustomize1 As New ctlReportCustomize
    Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        Return DisplayOptions.Clone
    End Function

    Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        ' This fixed ID ties the dialog to the frmCRRG23C_PartI report window.
        Return "frmCRRG23C_PartI"
    End Function

    Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
        DisplayOptions = CType(prop, Reports.ParamRG23_C_PartI)

        With DisplayOptions
        End With

    End Sub

    Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
    End Sub
    ''' <summary>
    ''' Filling waits for Load, so DisplayOptions already holds the clone set by the constructor.
    ''' </summary>
    Private Sub DlgCRRG23CPartI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillStockItemCombo()
    End Sub

    Private Sub FillStockItemCombo()
        Dim result As Integer
        Dim stockitemname As String
        Dim dsReference As Reports.DS_DrugMaster = DAL.FetchStockItemNameTable(DB, result)
        ' The IsLock=0 row filter hides locked items. Display and value both bind to the item name
        ' column.
        dsReference.tblStockItemName.DefaultView.RowFilter = "IsLock=0"
        cboStockItemName.DataSource = dsReference.tblStockItemName.DefaultView
        cboStockItemName.DisplayMember = dsReference.tblStockItemName.StockItemNameColumn.ColumnName
        cboStockItemName.ValueMember = dsReference.tblStockItemName.StockItemNameColumn.ColumnName
        cboStockItemName.LostFocusAfterSelectAll = True

        ' A missing or empty StockBrand falls back to NO_SPECIFY_ITEM, so the combo never starts
        ' blank.
        If DisplayOptions.StockBrand IsNot Nothing Then
            stockitemname = DisplayOptions.StockBrand
            If stockitemname Is Nothing OrElse stockitemname.Equals(String.Empty) Then
                stockitemname = ctlReportCustomize1.NO_SPECIFY_ITEM
            End If
        Else
            stockitemname = ctlReportCustomize1.NO_SPECIFY_ITEM
        End If
        Me.cboStockItemName.Text = stockitemname

    End Sub

End Class
