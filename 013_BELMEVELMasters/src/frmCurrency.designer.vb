Partial Class frmCurrency
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GridBagLayout1 = New Syncfusion.Windows.Forms.Tools.GridBagLayout(Me.components)
        Me.lblSymbol = New System.Windows.Forms.Label
        Me.txtCurrencySymbol = New Landevel.UI.XpTextBox
        Me.lblFormalName = New System.Windows.Forms.Label
        Me.txtFormalName = New Landevel.UI.XpTextBoxFilter
        Me.lblDecimalPlaces = New System.Windows.Forms.Label
        Me.txtDecimalPlaces = New Landevel.UI.XpTextBoxFilter
        Me.ChkInMillions = New Landevel.UI.XpCheckBox
        Me.ChkIsSuffix = New Landevel.UI.XpCheckBox
        Me.ChkHasSpace = New Landevel.UI.XpCheckBox
        Me.lblDecimalSymbol = New System.Windows.Forms.Label
        Me.txtDecimalSymbol = New Landevel.UI.XpTextBoxFilter
        Me.pnlExchangeRate = New System.Windows.Forms.Panel
        Me.lblExchangeTitle = New System.Windows.Forms.Label
        Me.grdStdRate = New GridExtensions.DataEntryGrid
        Me.grdSellingRate = New GridExtensions.DataEntryGrid
        Me.grdBuyingRate = New GridExtensions.DataEntryGrid
        Me.pnlExchangeRate.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSymbol
        '
        Me.lblSymbol.Name = "lblSymbol"
        Me.lblSymbol.Text = "Symbol"
        '
        'txtCurrencySymbol
        '
        Me.txtCurrencySymbol.Name = "txtCurrencySymbol"
        Me.txtCurrencySymbol.Size = New System.Drawing.Size(120, 20)
        Me.txtCurrencySymbol.TabIndex = 1
        '
        'lblFormalName
        '
        Me.lblFormalName.Name = "lblFormalName"
        Me.lblFormalName.Text = "Formal Name"
        '
        'txtFormalName
        '
        Me.txtFormalName.Name = "txtFormalName"
        Me.txtFormalName.Size = New System.Drawing.Size(250, 20)
        Me.txtFormalName.TabIndex = 2
        '
        'lblDecimalPlaces
        '
        Me.lblDecimalPlaces.Name = "lblDecimalPlaces"
        Me.lblDecimalPlaces.Text = "Number of Decimal Places"
        '
        'txtDecimalPlaces
        '
        Me.txtDecimalPlaces.Name = "txtDecimalPlaces"
        Me.txtDecimalPlaces.Size = New System.Drawing.Size(60, 20)
        Me.txtDecimalPlaces.TabIndex = 3
        Me.txtDecimalPlaces.Text = "2"
        '
        'ChkInMillions
        '
        Me.ChkInMillions.Name = "ChkInMillions"
        Me.ChkInMillions.Size = New System.Drawing.Size(600, 20)
        Me.ChkInMillions.TabIndex = 4
        Me.ChkInMillions.Text = "Show Amount in Millions"
        '
        'ChkIsSuffix
        '
        Me.ChkIsSuffix.Name = "ChkIsSuffix"
        Me.ChkIsSuffix.Size = New System.Drawing.Size(600, 20)
        Me.ChkIsSuffix.TabIndex = 5
        Me.ChkIsSuffix.Text = "Is Symbol Suffixed to Amounts"
        '
        'ChkHasSpace
        '
        Me.ChkHasSpace.Name = "ChkHasSpace"
        Me.ChkHasSpace.Size = New System.Drawing.Size(600, 20)
        Me.ChkHasSpace.TabIndex = 6
        Me.ChkHasSpace.Text = "Put a Space between Amount and Symbol"
        '
        'lblDecimalSymbol
        '
        Me.lblDecimalSymbol.Name = "lblDecimalSymbol"
        Me.lblDecimalSymbol.Text = "Word Representing Amount after Decimal"
        '
        'txtDecimalSymbol
        '
        Me.txtDecimalSymbol.Name = "txtDecimalSymbol"
        Me.txtDecimalSymbol.Size = New System.Drawing.Size(120, 20)
        Me.txtDecimalSymbol.TabIndex = 7
        '
        'lblExchangeTitle
        '
        Me.lblExchangeTitle.Name = "lblExchangeTitle"
        Me.lblExchangeTitle.Text = "Rates of Exchange"
        '
        'grdStdRate
        '
        Me.grdStdRate.Name = "grdStdRate"
        Me.grdStdRate.Size = New System.Drawing.Size(260, 160)
        Me.grdStdRate.TabIndex = 8
        '
        'grdSellingRate
        '
        Me.grdSellingRate.Name = "grdSellingRate"
        Me.grdSellingRate.Size = New System.Drawing.Size(260, 160)
        Me.grdSellingRate.TabIndex = 9
        '
        'grdBuyingRate
        '
        Me.grdBuyingRate.Name = "grdBuyingRate"
        Me.grdBuyingRate.Size = New System.Drawing.Size(260, 160)
        Me.grdBuyingRate.TabIndex = 10
        '
        'Panel1, Panel2, Panel3: one rate grid each
        '
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Controls.Add(Me.grdStdRate)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Controls.Add(Me.grdSellingRate)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Controls.Add(Me.grdBuyingRate)
        '
        'pnlExchangeRate
        '
        Me.pnlExchangeRate.Name = "pnlExchangeRate"
        Me.pnlExchangeRate.Controls.Add(Me.lblExchangeTitle)
        Me.pnlExchangeRate.Controls.Add(Me.Panel1)
        Me.pnlExchangeRate.Controls.Add(Me.Panel2)
        Me.pnlExchangeRate.Controls.Add(Me.Panel3)
        '
        'frmCurrency
        '
        Me.Controls.Add(Me.lblSymbol)
        Me.Controls.Add(Me.txtCurrencySymbol)
        Me.Controls.Add(Me.lblFormalName)
        Me.Controls.Add(Me.txtFormalName)
        Me.Controls.Add(Me.lblDecimalPlaces)
        Me.Controls.Add(Me.txtDecimalPlaces)
        Me.Controls.Add(Me.ChkInMillions)
        Me.Controls.Add(Me.ChkIsSuffix)
        Me.Controls.Add(Me.ChkHasSpace)
        Me.Controls.Add(Me.lblDecimalSymbol)
        Me.Controls.Add(Me.txtDecimalSymbol)
        Me.Controls.Add(Me.pnlExchangeRate)
        Me.Name = "frmCurrency"
        Me.Text = "Currency"
        Me.pnlExchangeRate.ResumeLayout(False)
        Me.ResumeLayout(False)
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
