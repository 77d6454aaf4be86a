Partial Class DlgCRExciseStockRegister
    Inherits BaseDlgReportCustomize

#Region " Windows Form Designer generated code "

    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Private WithEvents cboSerialNo As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblStockItem As System.Windows.Forms.Label
    Private WithEvents cboStockItem As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents CheckBox2 As Landevel.UI.XpCheckBox
    Friend WithEvents CheckBox1 As Landevel.UI.XpCheckBox
    Private WithEvents lblSerialNo As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblStockItem = New System.Windows.Forms.Label With {.Name = "lblStockItem", .Text = "Stock Item", .Location = New System.Drawing.Point(8, 11), .AutoSize = True}
        Me.cboStockItem = New BELMEVEL.UI.Controls.AutoCompleteCombo With {.Name = "cboStockItem", .Location = New System.Drawing.Point(80, 8), .Size = New System.Drawing.Size(260, 21)}
        '
        'DlgCRExciseStockRegister
        '
        Me.Controls.Add(Me.lblStockItem)
        Me.Controls.Add(Me.cboStockItem)
        Me.Text = "Excise Stock Register"
    End Sub
#End Region

End Class
