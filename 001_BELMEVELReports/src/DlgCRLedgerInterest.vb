''' <summary>
''' Lets the user pick one ledger for the interest report and keeps the choice in a
''' ParamLedgerInterest object shared with the caller. The constructor passes every option to the
''' base dialog, builds the designer controls, keeps the parameter object and window id, puts the
''' Title, Font and Chart tabs first, and fills the ledger list. Load then shows the stored ledger,
''' and UpdateReportParameters validates the selection and writes it back. GetObjectToSerialize
''' returns that same object, so it reflects the selection only after UpdateReportParameters has
''' run.
''' </summary>
<System.Serializable()> _
Public Class DlgCRLedgerInterest
    Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog

    Public DisplayOptions As ParamLedgerInterest
    Private sWindowID As String
    Public Sub New(ByVal prop As ParamLedgerInterest, _
            ByVal strWindowID As String, _
            Optional ByVal bFontTab As Boolean = True, _
            Optional ByVal bChartTab As Boolean = True, _
            Optional ByVal bDateTab As Boolean = True, _
            Optional ByVal eTab As eTabIndex = eTabIndex.Appearance, _
            Optional ByVal iUserTabIndex As Integer = 0, _
            Optional ByVal selectControl As Object = Nothing)

        MyBase.New(prop, strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        DisplayOptions = prop
        sWindowID = strWindowID
        ' Add any initialization after the InitializeComponent() call.
        Me.TabControlExt2.TabPages.Insert(0, Me.TabPageTitle)
        ' Inserting at 0, 1 and 2 in turn leaves Title, Font and Chart in that order ahead of the
        ' pages the designer created.
        Me.TabControlExt2.TabPages.Insert(1, Me.TabPageFont)
        Me.TabControlExt2.TabPages.Insert(2, Me.TabPageChart)
        ' The ledgers whose interest calculation is on.
        Common.BELMEVEL_Combo(CboLedgerName, "SELECT Name FROM LEDGER WHERE IsInterestOn = 1 ORDER BY Name", "Name")
        CboLedgerName.Enabled = True
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list was filled in the constructor, so by Load the stored name can be matched
        ' against the loaded ledgers.
        Me.CboLedgerName.ComboValue = Me.DisplayOptions.LedgerName
    End Sub
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function
    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
        ' Only the parameter object is replaced and the controls are left as they are; a prop of
        ' another type makes CType throw InvalidCastException.
        Me.DisplayOptions = CType(prop, ParamLedgerInterest)
    End Sub
    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters

        ' An empty selection moves focus to the combo and throws before anything is written, so
        ' the stored LedgerName keeps its old value.
        If Me.CboLedgerName.ComboValue = "" Then
            Me.CboLedgerName.Focus()
            Throw New BELMEVELException(BELMEVELException.ErrorType.INVALID_FORMAT, _
                "Please select a ledger to proceed.")
        End If

        Me.DisplayOptions.LedgerName = Me.CboLedgerName.ComboValue
    End Sub
End Class
