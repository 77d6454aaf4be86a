Partial Class frmPriceList
    Inherits MasterBaseNew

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
    Public WithEvents lbl_PriceLevel As System.Windows.Forms.Label
    Private WithEvents cmbPriceLevel As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lbl_ApplFrom As System.Windows.Forms.Label
    Private WithEvents lbl_ApplTo As System.Windows.Forms.Label
    Private WithEvents lbl_UnderGroupName As System.Windows.Forms.Label
    Private WithEvents lbl_UnderGroup As System.Windows.Forms.Label
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Private WithEvents DTP_ApplFrom As BELMEVEL.UI.Controls.TallyDate
    Private WithEvents DTP_ApplTo As BELMEVEL.UI.Controls.TallyDateBlank
    Friend WithEvents chkHasHappyHours As Landevel.UI.XpCheckBox
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlGrid As System.Windows.Forms.Panel
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboPriceList As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblItemCount As System.Windows.Forms.Label
    Friend WithEvents lnkExport2Excel As Dashboard.Windows.Forms.TaskItem
    Friend WithEvents lnkMRPPriceList As Dashboard.Windows.Forms.TaskItem
    Public WithEvents tbiOtherTasks As Dashboard.Windows.Forms.XPTaskBarBoxItem
    Friend WithEvents pnlMain As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.pnlGrid = New System.Windows.Forms.Panel
        Me.lbl_PriceLevel = New System.Windows.Forms.Label
        Me.cmbPriceLevel = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboPriceList = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.lbl_ApplFrom = New System.Windows.Forms.Label
        Me.DTP_ApplFrom = New BELMEVEL.UI.Controls.TallyDate
        Me.lbl_ApplTo = New System.Windows.Forms.Label
        Me.DTP_ApplTo = New BELMEVEL.UI.Controls.TallyDateBlank
        Me.lbl_UnderGroup = New System.Windows.Forms.Label
        Me.lbl_UnderGroupName = New System.Windows.Forms.Label
        Me.chkHasHappyHours = New Landevel.UI.XpCheckBox
        Me.lblItemCount = New System.Windows.Forms.Label
        Me.grd = New GridExtensions.DataEntryGrid
        Me.tbiOtherTasks = New Dashboard.Windows.Forms.XPTaskBarBoxItem
        Me.lnkExport2Excel = New Dashboard.Windows.Forms.TaskItem(Me.components)
        Me.lnkMRPPriceList = New Dashboard.Windows.Forms.TaskItem(Me.components)
        Me.pnlMain.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_PriceLevel
        '
        Me.lbl_PriceLevel.Name = "lbl_PriceLevel"
        Me.lbl_PriceLevel.Text = "Price Level"
        '
        'cmbPriceLevel
        '
        Me.cmbPriceLevel.Name = "cmbPriceLevel"
        Me.cmbPriceLevel.Size = New System.Drawing.Size(200, 21)
        Me.cmbPriceLevel.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Price List"
        '
        'cboPriceList
        '
        Me.cboPriceList.Name = "cboPriceList"
        Me.cboPriceList.Size = New System.Drawing.Size(200, 21)
        Me.cboPriceList.TabIndex = 2
        '
        'lbl_ApplFrom
        '
        Me.lbl_ApplFrom.Name = "lbl_ApplFrom"
        Me.lbl_ApplFrom.Text = "Applicable From"
        '
        'DTP_ApplFrom
        '
        Me.DTP_ApplFrom.Name = "DTP_ApplFrom"
        Me.DTP_ApplFrom.Size = New System.Drawing.Size(100, 20)
        Me.DTP_ApplFrom.TabIndex = 3
        '
        'lbl_ApplTo
        '
        Me.lbl_ApplTo.Name = "lbl_ApplTo"
        Me.lbl_ApplTo.Text = "Applicable To"
        '
        'DTP_ApplTo
        '
        Me.DTP_ApplTo.Name = "DTP_ApplTo"
        Me.DTP_ApplTo.Size = New System.Drawing.Size(100, 20)
        Me.DTP_ApplTo.TabIndex = 4
        '
        'lbl_UnderGroup
        '
        Me.lbl_UnderGroup.Name = "lbl_UnderGroup"
        Me.lbl_UnderGroup.Text = "Under Group"
        '
        'lbl_UnderGroupName
        '
        Me.lbl_UnderGroupName.Name = "lbl_UnderGroupName"
        Me.lbl_UnderGroupName.Text = ""
        '
        'chkHasHappyHours
        '
        Me.chkHasHappyHours.Name = "chkHasHappyHours"
        Me.chkHasHappyHours.Text = "Has Happy Hours"
        Me.chkHasHappyHours.Size = New System.Drawing.Size(200, 20)
        Me.chkHasHappyHours.TabIndex = 5
        '
        'lblItemCount
        '
        Me.lblItemCount.Name = "lblItemCount"
        Me.lblItemCount.Text = ""
        '
        'grd
        '
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(700, 300)
        Me.grd.TabIndex = 6
        '
        'tbiOtherTasks, lnkExport2Excel, lnkMRPPriceList
        '
        Me.tbiOtherTasks.Name = "tbiOtherTasks"
        Me.tbiOtherTasks.Text = "Other Tasks"
        Me.lnkExport2Excel.Text = "Export to Excel"
        Me.lnkMRPPriceList.Text = "MRP Price List"
        '
        'pnlHeader
        '
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Controls.Add(Me.lbl_PriceLevel)
        Me.pnlHeader.Controls.Add(Me.cmbPriceLevel)
        Me.pnlHeader.Controls.Add(Me.Label11)
        Me.pnlHeader.Controls.Add(Me.cboPriceList)
        Me.pnlHeader.Controls.Add(Me.lbl_ApplFrom)
        Me.pnlHeader.Controls.Add(Me.DTP_ApplFrom)
        Me.pnlHeader.Controls.Add(Me.lbl_ApplTo)
        Me.pnlHeader.Controls.Add(Me.DTP_ApplTo)
        Me.pnlHeader.Controls.Add(Me.lbl_UnderGroup)
        Me.pnlHeader.Controls.Add(Me.lbl_UnderGroupName)
        Me.pnlHeader.Controls.Add(Me.chkHasHappyHours)
        Me.pnlHeader.Controls.Add(Me.lblItemCount)
        '
        'pnlGrid
        '
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Controls.Add(Me.grd)
        '
        'pnlMain
        '
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Controls.Add(Me.pnlHeader)
        Me.pnlMain.Controls.Add(Me.pnlGrid)
        '
        'frmPriceList
        '
        Me.Controls.Add(Me.pnlMain)
        Me.Name = "frmPriceList"
        Me.Text = "Price List"
        Me.pnlGrid.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
