Partial Class frmDummy
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents GridControl1 As Syncfusion.Windows.Forms.Grid.GridControl
    Friend WithEvents ColorPickerButton1 As Syncfusion.Windows.Forms.ColorPickerButton
    Friend WithEvents GridDataBoundGrid1 As Syncfusion.Windows.Forms.Grid.GridDataBoundGrid
    Friend WithEvents GridLayout1 As Syncfusion.Windows.Forms.Tools.GridLayout
    Friend WithEvents ButtonEdit1 As Syncfusion.Windows.Forms.Tools.ButtonEdit
    Friend WithEvents FlowLayout1 As Syncfusion.Windows.Forms.Tools.FlowLayout
    Friend WithEvents AutoComplete1 As Syncfusion.Windows.Forms.Tools.AutoComplete
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GridControl1 = New Syncfusion.Windows.Forms.Grid.GridControl
        Me.ColorPickerButton1 = New Syncfusion.Windows.Forms.ColorPickerButton
        Me.GridDataBoundGrid1 = New Syncfusion.Windows.Forms.Grid.GridDataBoundGrid
        Me.GridLayout1 = New Syncfusion.Windows.Forms.Tools.GridLayout
        Me.ButtonEdit1 = New Syncfusion.Windows.Forms.Tools.ButtonEdit
        Me.FlowLayout1 = New Syncfusion.Windows.Forms.Tools.FlowLayout
        Me.AutoComplete1 = New Syncfusion.Windows.Forms.Tools.AutoComplete
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDataBoundGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.ColumnCount = 5
        Me.GridControl1.Location = New System.Drawing.Point(44, 40)
        Me.GridControl1.RowCount = 5
        Me.GridControl1.Size = New System.Drawing.Size(271, 129)
        Me.GridControl1.TabIndex = 0
        '
        'ColorPickerButton1
        '
        Me.ColorPickerButton1.Location = New System.Drawing.Point(64, 208)
        Me.ColorPickerButton1.Name = "ColorPickerButton1"
        Me.ColorPickerButton1.TabIndex = 1
        '
        'GridDataBoundGrid1
        '
        Me.GridDataBoundGrid1.Location = New System.Drawing.Point(44, 448)
        Me.GridDataBoundGrid1.Name = "GridDataBoundGrid1"
        Me.GridDataBoundGrid1.ThemesEnabled = True
        '
        'ButtonEdit1
        '
        Me.ButtonEdit1.Location = New System.Drawing.Point(48, 368)
        Me.ButtonEdit1.Name = "ButtonEdit1"
        Me.ButtonEdit1.Size = New System.Drawing.Size(312, 20)
        Me.ButtonEdit1.TabIndex = 5
        '
        'frmDummy
        '
        Me.AcceptButton = Me.ColorPickerButton1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1032, 834)
        Me.Controls.Add(Me.ButtonEdit1)
        Me.Controls.Add(Me.GridDataBoundGrid1)
        Me.Controls.Add(Me.ColorPickerButton1)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "frmDummy"
        Me.Text = "frmDummy"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDataBoundGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
