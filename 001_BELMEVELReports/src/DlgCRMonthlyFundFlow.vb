' Lets the user customize the monthly fund flow report and keeps the choices in a
' ParamMonthlyFundFlow options object. On load it fills the ledger group and bank ledger combos
' through the customizer found by window ID, unless the report is drilled or in foreign currency.
' It then offers Monthly and Quarterly and shows the saved options. UpdateReportParameters copies
' the controls back into the options object, which GetObjectToSerialize returns.
Imports Syncfusion.Windows.Forms.Tools
Imports Landevel.UI
Imports BELMEVEL.UI.Controls
Imports Syncfusion.Windows.Forms.Grid.Grouping

#Region "DlgCRMonthlyFundFlow"
<Serializable()> Partial Public Class DlgCRMonthlyFundFlow
    Implements BELMEVEL.IReportCustomizeDialog

#Region ""
    ''' <summary>
    ''' Set in the constructor; UpdateReportParameters writes into it and GetObjectToSerialize
    ''' returns it.
    ''' </summary>
    Public DisplayOptions As ParamMonthlyFundFlow
    Private sWindowID As String
#End Region

#Region "Constructor"

    Public Sub New(ByVal prop As ParamMonthlyFundFlow, ByVal strWindowID As String, _
                    Optional ByVal bFontTab As Boolean = True, _
                    Optional ByVal bChartTab As Boolean = True, _
                    Optional ByVal bDateTab As Boolean = True, _
                    Optional ByVal eTab As eTabIndex = eTabIndex.DATE_TYPE, _
                    Optional ByVal iUserTabIndex As Int32 = 0, _
                    Optional ByVal selectControl As Object = Nothing)

        ' With the defaults, the base receives all three tab flags as True and DATE_TYPE as the
        ' tab index.
        MyBase.New(strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        'This call is required by the Windows Form Designer.            
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        DisplayOptions = prop
        Me.sWindowID = strWindowID

    End Sub

#End Region

#Region " Event "

    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objRepCust As ICustomize

        ' The customizer is looked up by the window ID kept in the constructor.
        objRepCust = RepCustFact.GetInstance(sWindowID)

        '1. Ensure not drilled
        If Not objRepCust.IsDrilledOrForeignCurrency Then
            objRepCust.FillLedgerGroups(Me.cboLedgerGroup)
            objRepCust.FillBankLedger(Me.cboBankLedger)
        End If

        cboPeriodicity.AddItem("Monthly")
        ' Added in this order so index 0 is Monthly and index 1 is Quarterly, which the load
        ' mapping and UpdateReportParameters both rely on.
        cboPeriodicity.AddItem("Quarterly")
        ' The options' periodicity is the one shown (BucketType 0: Monthly).
        cboPeriodicity.SelectedIndex = If(Me.DisplayOptions.BucketType = 0, 0, 1)

        'After "Ledger names" have been filled in cboLedGroup.....'
        'set the control values 
        Me.SetControlValues(Me.DisplayOptions)
    End Sub

#End Region

#Region " Public Methods "

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls

    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        Me.DisplayOptions.bAverage = Convert.ToBoolean(Me.chkAverage.Checked)
        ' CBool turns the index into a Boolean before it is stored: Monthly (0) gives False,
        ' Quarterly (1) gives True.
        Me.DisplayOptions.BucketType = CBool(cboPeriodicity.SelectedIndex)
        ' Called after the two fields above have been set.
        Me.GetControlValues(Me.DisplayOptions)
    End Sub

#End Region

End Class
#End Region
