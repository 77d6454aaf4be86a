<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdditionalCostOfPurchase
    Inherits BELMEVEL.Transaction.frmVoucherBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdditionalCostOfPurchase))
		Me.pnlHeader = New System.Windows.Forms.Panel()
		Me.dtPaymentDate = New BELMEVEL.UI.Controls.TallyDate2()
		Me.lblDayOfWeek = New Syncfusion.Windows.Forms.Tools.AutoLabel()
		Me.cboPaymentAccount = New BELMEVEL.UI.LookUpComboEdit()
		Me.lblPaymentAccount = New System.Windows.Forms.Label()
		Me.grd = New GridExtensions.DataEntryGrid()
		Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
		Me.lblPaymentCurrentBalance = New System.Windows.Forms.Label()
		Me.txtVoucherNo = New Landevel.UI.XpTextBox2()
		Me.lblNo = New System.Windows.Forms.Label()
		Me.lblPartyCurrentBalance = New System.Windows.Forms.Label()
		Me.cboPartyAccount = New BELMEVEL.UI.LookUpComboEdit()
		Me.lblPartyAccount = New System.Windows.Forms.Label()
		Me.chkOptional = New Landevel.UI.XpCheckBox2()
		Me.cboProject = New BELMEVEL.UI.LookUpComboEdit()
		Me.lblProject = New System.Windows.Forms.Label()
		Me.pnlFooter = New BELMEVEL.Transaction.TotalsPanel()
		Me.meNarration = New DevExpress.XtraEditors.MemoEdit()
		Me.lblNarration = New System.Windows.Forms.Label()
		Me.dtFilterDate = New BELMEVEL.UI.Controls.TallyDate2()
		Me.lblTitle = New System.Windows.Forms.Label()
		Me.seplblFilter = New Global.SeparatorLabel()
		Me.chkDueDateFilter = New Landevel.UI.XpCheckBox2()
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.lblCurrency = New System.Windows.Forms.Label()
		Me.cboCurrency = New BELMEVEL.UI.LookUpComboEdit()
		Me.txtChequeNo = New Landevel.UI.XpTextBox2()
		Me.lblChequeNo = New System.Windows.Forms.Label()
		Me.pnlChequeDetails = New System.Windows.Forms.Panel()
		Me.lblNameOnCheque = New System.Windows.Forms.Label()
		Me.txtNameOnCheque = New Landevel.UI.XpTextBox2()
		Me.lblCrossChequeUsing = New System.Windows.Forms.Label()
		Me.txtCrossChequeUsing = New Landevel.UI.XpTextBox2()
		Me.lblAppropriteBy = New System.Windows.Forms.Label()
		Me.cboAppropriateBy = New BELMEVEL.UI.LookUpComboEdit()
		Me.pnlHeader.SuspendLayout()
		CType(Me.meNarration, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TableLayoutPanel1.SuspendLayout()
		CType(Me.cboCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlChequeDetails.SuspendLayout()
		Me.SuspendLayout()
		'
		'scHelp
		'
		resources.ApplyResources(Me.scHelp, "scHelp")
		'
		'btnHelp
		'
		resources.ApplyResources(Me.btnHelp, "btnHelp")
		'
		'btnPrev
		'
		resources.ApplyResources(Me.btnPrev, "btnPrev")
		'
		'btnNext
		'
		resources.ApplyResources(Me.btnNext, "btnNext")
		'
		'btnInsert
		'
		resources.ApplyResources(Me.btnInsert, "btnInsert")
		'
		'btnUserButton1
		'
		resources.ApplyResources(Me.btnUserButton1, "btnUserButton1")
		'
		'btnClose
		'
		resources.ApplyResources(Me.btnClose, "btnClose")
		'
		'btnNew
		'
		resources.ApplyResources(Me.btnNew, "btnNew")
		'
		'btnDelete
		'
		resources.ApplyResources(Me.btnDelete, "btnDelete")
		'
		'btnSave
		'
		resources.ApplyResources(Me.btnSave, "btnSave")
		'
		'btnPrint
		'
		resources.ApplyResources(Me.btnPrint, "btnPrint")
		'
		'pnlHeader
		'
		Me.pnlHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pnlHeader.Controls.Add(Me.dtPaymentDate)
		Me.pnlHeader.Controls.Add(Me.lblDayOfWeek)
		Me.pnlHeader.Controls.Add(Me.cboPaymentAccount)
		Me.pnlHeader.Controls.Add(Me.lblPaymentAccount)
		Me.pnlHeader.Controls.Add(Me.grd)
		Me.pnlHeader.Controls.Add(Me.lblPaymentCurrentBalance)
		Me.pnlHeader.Controls.Add(Me.txtVoucherNo)
		Me.pnlHeader.Controls.Add(Me.lblNo)
		Me.pnlHeader.Controls.Add(Me.lblPartyCurrentBalance)
		Me.pnlHeader.Controls.Add(Me.cboPartyAccount)
		Me.pnlHeader.Controls.Add(Me.lblPartyAccount)
		Me.pnlHeader.Controls.Add(Me.chkOptional)
		Me.pnlHeader.Controls.Add(Me.cboProject)
		Me.pnlHeader.Controls.Add(Me.lblProject)
		Me.pnlHeader.Controls.Add(Me.cboAppropriateBy)
		Me.pnlHeader.Controls.Add(Me.lblAppropriteBy)
		Me.pnlHeader.Controls.Add(Me.pnlFooter)
		Me.pnlHeader.Controls.Add(Me.meNarration)
		Me.pnlHeader.Controls.Add(Me.lblNarration)
		Me.pnlHeader.Controls.Add(Me.dtFilterDate)
		Me.pnlHeader.Controls.Add(Me.lblTitle)
		Me.pnlHeader.Controls.Add(Me.seplblFilter)
		Me.pnlHeader.Controls.Add(Me.chkDueDateFilter)
		Me.pnlHeader.Controls.Add(Me.TableLayoutPanel1)
		resources.ApplyResources(Me.pnlHeader, "pnlHeader")
		Me.pnlHeader.Name = "pnlHeader"
		'
		'dtPaymentDate
		'
		Me.dtPaymentDate.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
		Me.dtPaymentDate.Day = 0
		Me.dtPaymentDate.Description = "Enter date."
		resources.ApplyResources(Me.dtPaymentDate, "dtPaymentDate")
		Me.dtPaymentDate.Month = 0
		Me.dtPaymentDate.Name = "dtPaymentDate"
		Me.dtPaymentDate.ShowDescription = True
		Me.dtPaymentDate.Value = New Date(2010, 10, 27, 0, 0, 0, 0)
		Me.dtPaymentDate.Year = 0
		'
		'lblDayOfWeek
		'
		resources.ApplyResources(Me.lblDayOfWeek, "lblDayOfWeek")
		Me.lblDayOfWeek.BorderSides = CType(((System.Windows.Forms.Border3DSide.Left Or System.Windows.Forms.Border3DSide.Top) _
					Or System.Windows.Forms.Border3DSide.Bottom), System.Windows.Forms.Border3DSide)
		Me.lblDayOfWeek.Name = "lblDayOfWeek"
		'
		'cboPaymentAccount
		'
		resources.ApplyResources(Me.cboPaymentAccount, "cboPaymentAccount")
		Me.cboPaymentAccount.LookUpType = Common.Defination.enumLookUp.acc
		Me.cboPaymentAccount.Name = "cboPaymentAccount"
		'
		'lblPaymentAccount
		'
		Me.lblPaymentAccount.BackColor = System.Drawing.Color.Transparent
		resources.ApplyResources(Me.lblPaymentAccount, "lblPaymentAccount")
		Me.lblPaymentAccount.ForeColor = System.Drawing.Color.Black
		Me.lblPaymentAccount.Name = "lblPaymentAccount"
		'
		'grd
		'
		resources.ApplyResources(Me.grd, "grd")
		Me.grd.Name = "grd"
		'
		'DefaultLookAndFeel1
		'
		Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "64D10758-A937-49ce-9441-DB23128E34FB"
		'
		'lblPaymentCurrentBalance
		'
		Me.lblPaymentCurrentBalance.BackColor = System.Drawing.Color.Transparent
		Me.lblPaymentCurrentBalance.ForeColor = System.Drawing.Color.Red
		resources.ApplyResources(Me.lblPaymentCurrentBalance, "lblPaymentCurrentBalance")
		Me.lblPaymentCurrentBalance.Name = "lblPaymentCurrentBalance"
		'
		'txtVoucherNo
		'
		Me.txtVoucherNo.AllowNegative = True
		resources.ApplyResources(Me.txtVoucherNo, "txtVoucherNo")
		Me.txtVoucherNo.DisabledBackColor = System.Drawing.Color.WhiteSmoke
		Me.txtVoucherNo.DisabledForeColor = System.Drawing.Color.Black
		Me.txtVoucherNo.Name = "txtVoucherNo"
		Me.txtVoucherNo.TabStop = False
		'
		'lblNo
		'
		resources.ApplyResources(Me.lblNo, "lblNo")
		Me.lblNo.BackColor = System.Drawing.Color.Transparent
		Me.lblNo.ForeColor = System.Drawing.Color.Black
		Me.lblNo.Name = "lblNo"
		'
		'lblPartyCurrentBalance
		'
		Me.lblPartyCurrentBalance.BackColor = System.Drawing.Color.Transparent
		Me.lblPartyCurrentBalance.ForeColor = System.Drawing.Color.Red
		resources.ApplyResources(Me.lblPartyCurrentBalance, "lblPartyCurrentBalance")
		Me.lblPartyCurrentBalance.Name = "lblPartyCurrentBalance"
		'
		'cboPartyAccount
		'
		resources.ApplyResources(Me.cboPartyAccount, "cboPartyAccount")
		Me.cboPartyAccount.LookUpType = Common.Defination.enumLookUp.acc
		Me.cboPartyAccount.Name = "cboPartyAccount"
		'
		'lblPartyAccount
		'
		Me.lblPartyAccount.BackColor = System.Drawing.Color.Transparent
		resources.ApplyResources(Me.lblPartyAccount, "lblPartyAccount")
		Me.lblPartyAccount.ForeColor = System.Drawing.Color.Black
		Me.lblPartyAccount.Name = "lblPartyAccount"
		'
		'chkOptional
		'
		resources.ApplyResources(Me.chkOptional, "chkOptional")
		Me.chkOptional.ForeColor = System.Drawing.Color.Black
		Me.chkOptional.Name = "chkOptional"
		Me.chkOptional.TabStop = False
		Me.chkOptional.UseVisualStyleBackColor = True
		'
		'cboProject
		'
		resources.ApplyResources(Me.cboProject, "cboProject")
		Me.cboProject.LookUpType = Common.Defination.enumLookUp.Project
		Me.cboProject.Name = "cboProject"
		'
		'lblProject
		'
		Me.lblProject.BackColor = System.Drawing.Color.Transparent
		resources.ApplyResources(Me.lblProject, "lblProject")
		Me.lblProject.ForeColor = System.Drawing.Color.Black
		Me.lblProject.Name = "lblProject"
		'
		'pnlFooter
		'
		resources.ApplyResources(Me.pnlFooter, "pnlFooter")
		Me.pnlFooter.Name = "pnlFooter"
		'
		'meNarration
		'
		resources.ApplyResources(Me.meNarration, "meNarration")
		Me.meNarration.Name = "meNarration"
		Me.meNarration.Properties.AcceptsReturn = False
		'
		'lblNarration
		'
		Me.lblNarration.BackColor = System.Drawing.Color.Transparent
		resources.ApplyResources(Me.lblNarration, "lblNarration")
		Me.lblNarration.ForeColor = System.Drawing.Color.Black
		Me.lblNarration.Name = "lblNarration"
		'
		'dtFilterDate
		'
		Me.dtFilterDate.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
		Me.dtFilterDate.Day = 0
		resources.ApplyResources(Me.dtFilterDate, "dtFilterDate")
		Me.dtFilterDate.Month = 0
		Me.dtFilterDate.Name = "dtFilterDate"
		Me.dtFilterDate.ShowDescription = False
		Me.dtFilterDate.Value = New Date(2011, 7, 11, 0, 0, 0, 0)
		Me.dtFilterDate.Year = 0
		'
		'lblTitle
		'
		Me.lblTitle.BackColor = System.Drawing.Color.Transparent
		resources.ApplyResources(Me.lblTitle, "lblTitle")
		Me.lblTitle.ForeColor = System.Drawing.Color.Black
		Me.lblTitle.Image = Global.BELMEVEL.Transaction.My.Resources.Resources.img_arrow_white
		Me.lblTitle.Name = "lblTitle"
		'
		'seplblFilter
		'
		resources.ApplyResources(Me.seplblFilter, "seplblFilter")
		Me.seplblFilter.ForeColor = System.Drawing.Color.Gray
		Me.seplblFilter.Name = "seplblFilter"
		'
		'chkDueDateFilter
		'
		resources.ApplyResources(Me.chkDueDateFilter, "chkDueDateFilter")
		Me.chkDueDateFilter.ForeColor = System.Drawing.Color.Black
		Me.chkDueDateFilter.Name = "chkDueDateFilter"
		Me.chkDueDateFilter.UseVisualStyleBackColor = True
		'
		'TableLayoutPanel1
		'
		resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
		Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
		Me.TableLayoutPanel1.Controls.Add(Me.lblCurrency, 0, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.cboCurrency, 1, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.txtChequeNo, 0, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.lblChequeNo, 1, 1)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		'
		'lblCurrency
		'
		resources.ApplyResources(Me.lblCurrency, "lblCurrency")
		Me.lblCurrency.Name = "lblCurrency"
		'
		'cboCurrency
		'
		resources.ApplyResources(Me.cboCurrency, "cboCurrency")
		Me.cboCurrency.LookUpType = Common.Defination.enumLookUp.Currency
		Me.cboCurrency.Name = "cboCurrency"
		'
		'txtChequeNo
		'
		Me.txtChequeNo.AllowNegative = True
		resources.ApplyResources(Me.txtChequeNo, "txtChequeNo")
		Me.txtChequeNo.Name = "txtChequeNo"
		'
		'lblChequeNo
		'
		resources.ApplyResources(Me.lblChequeNo, "lblChequeNo")
		Me.lblChequeNo.Name = "lblChequeNo"
		'
		'pnlChequeDetails
		'
		Me.pnlChequeDetails.Controls.Add(Me.lblNameOnCheque)
		Me.pnlChequeDetails.Controls.Add(Me.txtNameOnCheque)
		Me.pnlChequeDetails.Controls.Add(Me.lblCrossChequeUsing)
		Me.pnlChequeDetails.Controls.Add(Me.txtCrossChequeUsing)
		resources.ApplyResources(Me.pnlChequeDetails, "pnlChequeDetails")
		Me.pnlChequeDetails.Name = "pnlChequeDetails"
		'
		'lblNameOnCheque
		'
		resources.ApplyResources(Me.lblNameOnCheque, "lblNameOnCheque")
		Me.lblNameOnCheque.Name = "lblNameOnCheque"
		'
		'txtNameOnCheque
		'
		Me.txtNameOnCheque.AllowNegative = True
		resources.ApplyResources(Me.txtNameOnCheque, "txtNameOnCheque")
		Me.txtNameOnCheque.Name = "txtNameOnCheque"
		'
		'lblCrossChequeUsing
		'
		resources.ApplyResources(Me.lblCrossChequeUsing, "lblCrossChequeUsing")
		Me.lblCrossChequeUsing.Name = "lblCrossChequeUsing"
		'
		'txtCrossChequeUsing
		'
		Me.txtCrossChequeUsing.AllowNegative = True
		resources.ApplyResources(Me.txtCrossChequeUsing, "txtCrossChequeUsing")
		Me.txtCrossChequeUsing.Name = "txtCrossChequeUsing"
		'
		'lblAppropriteBy
		'
		resources.ApplyResources(Me.lblAppropriteBy, "lblAppropriteBy")
		Me.lblAppropriteBy.Image = Global.BELMEVEL.Transaction.My.Resources.Resources.img_arrow_view
		Me.lblAppropriteBy.Name = "lblAppropriteBy"
		'
		'cboAppropriateBy
		'
		resources.ApplyResources(Me.cboAppropriateBy, "cboAppropriateBy")
		Me.cboAppropriateBy.LookUpType = Common.Defination.enumLookUp.ProductCategory
		Me.cboAppropriateBy.Name = "cboAppropriateBy"
		'
		'frmAdditionalCostOfPurchase
		'
		resources.ApplyResources(Me, "$this")
		Me.AllowDrop = True
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Controls.Add(Me.pnlChequeDetails)
		Me.Controls.Add(Me.pnlHeader)
		Me.DoubleBuffered = True
		Me.Name = "frmAdditionalCostOfPurchase"
		Me.pnlButtons.Controls.SetChildIndex(Me.btnHelp, 0)
		Me.pnlButtons.Controls.SetChildIndex(Me.btnPrev, 0)
		Me.pnlButtons.Controls.SetChildIndex(Me.btnNext, 0)
		Me.pnlButtons.Controls.SetChildIndex(Me.btnInsert, 0)
		Me.pnlButtons.Controls.SetChildIndex(Me.btnUserButton1, 0)
		Me.pnlButtons.Controls.SetChildIndex(Me.btnClose, 0)
		Me.pnlButtons.Controls.SetChildIndex(Me.btnNew, 0)
		Me.pnlButtons.Controls.SetChildIndex(Me.btnDelete, 0)
		Me.pnlButtons.Controls.SetChildIndex(Me.btnSave, 0)
		Me.pnlButtons.Controls.SetChildIndex(Me.btnPrint, 0)
		Me.Controls.SetChildIndex(Me.pnlHeader, 0)
		Me.Controls.SetChildIndex(Me.pnlChequeDetails, 0)
		Me.pnlHeader.ResumeLayout(False)
		Me.pnlHeader.PerformLayout()
		CType(Me.meNarration, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.TableLayoutPanel1.PerformLayout()
		CType(Me.cboCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlChequeDetails.ResumeLayout(False)
		Me.pnlChequeDetails.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents pnlHeader As System.Windows.Forms.Panel
	Friend WithEvents dtPaymentDate As BELMEVEL.UI.Controls.TallyDate2
	Friend WithEvents lblDayOfWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
	Friend WithEvents cboPaymentAccount As BELMEVEL.UI.LookUpComboEdit
	Friend WithEvents lblPaymentAccount As System.Windows.Forms.Label
	Friend WithEvents grd As GridExtensions.DataEntryGrid
	Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
	Friend WithEvents lblPaymentCurrentBalance As System.Windows.Forms.Label
	Friend WithEvents txtVoucherNo As Landevel.UI.XpTextBox2
	Friend WithEvents lblNo As System.Windows.Forms.Label
	Friend WithEvents lblPartyCurrentBalance As System.Windows.Forms.Label
	Friend WithEvents cboPartyAccount As BELMEVEL.UI.LookUpComboEdit
	Friend WithEvents lblPartyAccount As System.Windows.Forms.Label
	Friend WithEvents chkOptional As Landevel.UI.XpCheckBox2
	Friend WithEvents cboProject As BELMEVEL.UI.LookUpComboEdit
	Friend WithEvents lblProject As System.Windows.Forms.Label
	Friend WithEvents pnlFooter As BELMEVEL.Transaction.TotalsPanel
	Friend WithEvents meNarration As DevExpress.XtraEditors.MemoEdit
	Friend WithEvents lblNarration As System.Windows.Forms.Label
	Friend WithEvents dtFilterDate As BELMEVEL.UI.Controls.TallyDate2
	Friend WithEvents lblTitle As System.Windows.Forms.Label
	Friend WithEvents seplblFilter As Global.SeparatorLabel
	Friend WithEvents chkDueDateFilter As Landevel.UI.XpCheckBox2
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents lblCurrency As System.Windows.Forms.Label
	Friend WithEvents cboCurrency As BELMEVEL.UI.LookUpComboEdit
	Friend WithEvents txtChequeNo As Landevel.UI.XpTextBox2
	Friend WithEvents lblChequeNo As System.Windows.Forms.Label
	Friend WithEvents pnlChequeDetails As System.Windows.Forms.Panel
	Friend WithEvents lblNameOnCheque As System.Windows.Forms.Label
	Friend WithEvents txtNameOnCheque As Landevel.UI.XpTextBox2
	Friend WithEvents lblCrossChequeUsing As System.Windows.Forms.Label
	Friend WithEvents txtCrossChequeUsing As Landevel.UI.XpTextBox2
	Friend WithEvents lblAppropriteBy As System.Windows.Forms.Label
	Friend WithEvents cboAppropriateBy As BELMEVEL.UI.LookUpComboEdit
End Class
