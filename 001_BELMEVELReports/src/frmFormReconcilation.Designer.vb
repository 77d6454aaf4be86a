Partial Class frmFormReconcilation

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdSave As DORLEVIA.ButtonOfficeXP2
    Friend WithEvents GridControl1 As GridExtensions.DataEntryGrid
    Friend WithEvents grdGT As GridExtensions.MyGridControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdSave = New DORLEVIA.ButtonOfficeXP2
        Me.GridControl1 = New GridExtensions.DataEntryGrid
        Panel1.SuspendLayout()
        GridControl1.BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Panel1.Controls.Add(cmdSave)
        Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel1.Location = New System.Drawing.Point(0, 346)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(656, 32)
        Panel1.TabIndex = 7
        '
        'cmdSave
        '
        cmdSave.Location = New System.Drawing.Point(8, 6)
        cmdSave.Name = "cmdSave"
        cmdSave.Size = New System.Drawing.Size(70, 24)
        cmdSave.TabIndex = 4
        cmdSave.Text = "Save &R"
        '
        'GridControl1
        '
        GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        GridControl1.Location = New System.Drawing.Point(0, 0)
        GridControl1.Name = "GridControl1"
        GridControl1.Size = New System.Drawing.Size(656, 378)
        Me.gcBase = GridControl1
        Me.IsMoveLastRowAllowed = False
        Me.IsMoveFirstRowAllowed = False
        GridControl1.TabIndex = 0
        '
        'frmFormReconcilation
        '
        Me.Controls.Add(GridControl1)
        Me.Controls.Add(Panel1)
        Me.MinimizeBox = False
        Me.Name = "frmFormReconcilation"
        Me.Size = New System.Drawing.Size(656, 378)
        Panel1.ResumeLayout(False)
        GridControl1.EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
