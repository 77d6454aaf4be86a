Partial Class frmPriceList
    Inherits MasterBaseNew

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    End Sub

End Class
