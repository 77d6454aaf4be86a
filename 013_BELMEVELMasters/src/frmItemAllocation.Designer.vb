Partial Class frmItemAllocation
    Inherits BaseDialog2

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lbl_AccountName = New System.Windows.Forms.Label
        Me.Panel1 = New TotalsPanel1
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_AccountName
        '
        Me.lbl_AccountName.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_AccountName.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_AccountName.ForeColor = System.Drawing.Color.Navy
        Me.lbl_AccountName.Location = New System.Drawing.Point(28, 9)
        Me.lbl_AccountName.Name = "lbl_AccountName"
        Me.lbl_AccountName.Size = New System.Drawing.Size(176, 16)
        Me.lbl_AccountName.TabIndex = 20
        Me.lbl_AccountName.Text = "Unit Allocation"
        Me.lbl_AccountName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(506, 27)
        Me.Panel1.TabIndex = 23
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.lbl_AccountName)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(506, 39)
        Me.Panel2.TabIndex = 25
        '
        'frmItemAllocation
        '
        Me.ClientSize = New System.Drawing.Size(506, 119)
        '
        'grd: the godown and batch allocations
        '
        Me.grd = New GridExtensions.DataEntryGrid
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Name = "grd"
        Me.ClientSize = New System.Drawing.Size(506, 260)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmItemAllocation"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.grd, 0)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lbl_AccountName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As TotalsPanel1
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
