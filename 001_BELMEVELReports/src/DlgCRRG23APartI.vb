''' <summary>
''' Dialog that keeps one report's options as a ParamRG23_A_PartI object and fills a combo with
''' stock item names when it loads. The constructor stores the caller's object, builds the form,
''' then passes a clone to UpdateControls, which makes that clone the working DisplayOptions. The
''' Load event then runs FillStockItemCombo, which reads StockBrand from those options. The report
''' framework uses GetObjectToSerialize and GetReportWindowID through IReportCustomizeDialog.
''' </summary>
Public Class DlgCRRG23APartI
    Implements BELMEVEL.IReportCustomizeDialog

    Public Sub New(ByVal prop As Reports.ParamRG23_A_PartI)
        MyBase.New()
        Me.DisplayOptions = prop
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        UpdateControls(prop.Clone)
    End Sub

    Public DisplayOptions As Reports.ParamRG23_A_PartI
    ''' <summary>The company database the item list is read from.</summary>
    Private ReadOnly Property DB As String
        Get
            Return GetDatabase()
        End Get
    End Property
    ''' <summary>Gives the text of a list left without an item.</summary>
    Private ReadOnly ctlReportCustomize1 As New ctlReportCustomize

    Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        ' Returns what Clone gives back, not the field itself.
        Return DisplayOptions.Clone
    End Function

    Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return "frmCRRG23A_PartI"
    End Function

    Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
        DisplayOptions = CType(prop, Reports.ParamRG23_A_PartI)

        With DisplayOptions
        End With

    End Sub

    Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
    End Sub

    Private Sub FillStockItemCombo()
        Dim result As Integer
        Dim stockitemname As String
        Dim dsReference As Reports.DS_DrugMaster = DAL.FetchStockItemNameTable(DB, result)
        ' Only rows whose IsLock is 0 are listed. The name column is both the shown text and the
        ' value.
        dsReference.tblStockItemName.DefaultView.RowFilter = "IsLock=0"
        cboStockItemName.DataSource = dsReference.tblStockItemName.DefaultView
        cboStockItemName.DisplayMember = dsReference.tblStockItemName.StockItemNameColumn.ColumnName
        cboStockItemName.ValueMember = dsReference.tblStockItemName.StockItemNameColumn.ColumnName
        cboStockItemName.LostFocusAfterSelectAll = True

        ' When StockBrand is Nothing or empty, the combo shows NO_SPECIFY_ITEM instead. For
        ' example, StockBrand "" shows that text rather than a blank.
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

    ''' <summary>
    ''' The combo is filled on Load rather than in the constructor. By then UpdateControls has set
    ''' DisplayOptions, which the fill reads.
    ''' </summary>
    Private Sub DlgCRRG23APartI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillStockItemCombo()
    End Sub

End Class
