Partial Class frmCurrency
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
	End Sub
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GridBagLayout1 As Syncfusion.Windows.Forms.Tools.GridBagLayout
	Friend WithEvents txtCurrencySymbol As Landevel.UI.XpTextBox
	Friend WithEvents lblSymbol As System.Windows.Forms.Label
    Friend WithEvents txtFormalName As Landevel.UI.XpTextBoxFilter
	Friend WithEvents lblFormalName As System.Windows.Forms.Label
	Private WithEvents txtDecimalPlaces As Landevel.UI.XpTextBoxFilter
	Private WithEvents lblDecimalPlaces As System.Windows.Forms.Label
	Private WithEvents ChkInMillions As Landevel.UI.XpCheckBox
	Private WithEvents ChkIsSuffix As Landevel.UI.XpCheckBox
	Private WithEvents ChkHasSpace As Landevel.UI.XpCheckBox
	Private WithEvents lblDecimalSymbol As System.Windows.Forms.Label
	Private WithEvents txtDecimalSymbol As Landevel.UI.XpTextBoxFilter
	Friend WithEvents grdStdRate As GridExtensions.DataEntryGrid
	Friend WithEvents grdSellingRate As GridExtensions.DataEntryGrid
	Friend WithEvents grdBuyingRate As GridExtensions.DataEntryGrid
	Friend WithEvents pnlExchangeRate As System.Windows.Forms.Panel
	Friend WithEvents lblExchangeTitle As System.Windows.Forms.Label
#End Region
End Class
