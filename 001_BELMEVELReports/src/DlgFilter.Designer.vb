<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgFilter
    Inherits BELMEVEL.Transaction.BaseDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grd As GridExtensions.DataEntryGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFilter))
        Me.grd = New GridExtensions.DataEntryGrid
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.AllowDrop = True
        Me.grd.AllowSelection = GridExtensions.AllowSelectionType.FreeSelection
        Me.grd.BackColor = System.Drawing.SystemColors.Control
        Me.grd.BackColorAlternate = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        '
        '
        '
        Me.grd.ContextMenu.Name = ""
        '
        '
        '
        Me.grd.EntryForm.ActionsBar.Name = ""
        Me.grd.EntryForm.ActionsBar.TabIndex = 0
        '
        '
        '
        Me.grd.EntryForm.Header.Name = ""
        '
        '
        '
        Me.grd.EntryForm.Name = ""
        Me.grd.EntryForm.ShowHeader = False
        resources.ApplyResources(Me.grd, "grd")
        Me.grd.Name = "grd"
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        resources.ApplyResources(Me.Label1, "Label1")
        '
        'DlgFilter
        '
        Me.AcceptButton = Nothing
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Nothing
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grd)
        Me.Name = "DlgFilter"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
