Partial Public Class frmStockVouchers

#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Grd = New MasterDetailsGrid
        Me.GrdGt = New MasterDetailsGrid
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdGt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(120, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 100)
        Me.Panel1.TabIndex = 4
        '
        'Grd
        '
        Me.Grd.AccessibleDescription = "Grd (Grd)"
        Me.Grd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grd.Location = New System.Drawing.Point(8, 64)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(978, 459)
        Me.Grd.TabIndex = 0
        '
        'GrdGt
        '
        Me.GrdGt.AccessibleDescription = "Grid (Grid)"
        Me.GrdGt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdGt.Location = New System.Drawing.Point(8, 528)
        Me.GrdGt.Name = "GrdGt"
        Me.GrdGt.ReadOnly = True
        Me.GrdGt.Size = New System.Drawing.Size(977, 50)
        Me.GrdGt.TabIndex = 108
        '
        'frmStockVouchersForAvgAndFIFO
        '
        Me.AccessibleDescription = ""
        Me.AccessibleName = "frmReports"
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(992, 613)
        Me.Controls.Add(Me.GrdGt)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmStockVouchersForAvgAndFIFO"
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdGt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As MasterDetailsGrid
    Public WithEvents GrdGt As MasterDetailsGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
#End Region

End Class
