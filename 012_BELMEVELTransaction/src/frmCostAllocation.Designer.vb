Partial Class frmCostAllocation
    Inherits BELMEVEL.Transaction.XtraBaseDialog

    Public WithEvents grd As GridExtensions.DataEntryGrid
    Private WithEvents lbl_AccountName As System.Windows.Forms.Label
    Private WithEvents lbl_Amount As System.Windows.Forms.Label

    ''' <summary>The cost centres' grid above the footer, which shows the line's ledger (left) and amount (right).</summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grd = New GridExtensions.DataEntryGrid With {.Name = "grd", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.lbl_AccountName = New System.Windows.Forms.Label With {.Name = "lbl_AccountName", .Dock = System.Windows.Forms.DockStyle.Left, .AutoSize = True}
        Me.lbl_Amount = New System.Windows.Forms.Label With {.Name = "lbl_Amount", .Dock = System.Windows.Forms.DockStyle.Right, .AutoSize = True}
        Me.pnl_Footer.Controls.Add(Me.lbl_Amount)
        Me.pnl_Footer.Controls.Add(Me.lbl_AccountName)
        Me.Controls.Add(Me.grd)
        Me.grd.BringToFront()
        Me.ClientSize = New System.Drawing.Size(480, 260)
        Me.Name = "frmCostAllocation"
    End Sub
End Class
