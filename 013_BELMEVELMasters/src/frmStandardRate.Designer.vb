Imports BELMEVEL.Common
Partial Class frmStandardRate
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
        Me.components = New System.ComponentModel.Container()
        Me.lbl_ItemName = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'lbl_ItemName
        '
        Me.lbl_ItemName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_ItemName.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_ItemName.ForeColor = System.Drawing.Color.Navy
        Me.lbl_ItemName.Location = New System.Drawing.Point(24, 8)
        Me.lbl_ItemName.Name = "lbl_ItemName"
        Me.lbl_ItemName.Size = New System.Drawing.Size(304, 32)
        Me.lbl_ItemName.TabIndex = 20
        Me.lbl_ItemName.Text = "Total"
        Me.lbl_ItemName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(508, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(56, 40)
        Me.Panel1.TabIndex = 36
        '
        'frmStandardRate
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(576, 90)
        Me.Controls.Add(Me.lbl_ItemName)
        '
        'grd, grd1: the standard cost and the standard selling price rates
        '
        Me.grd = New GridExtensions.DataEntryGrid()
        Me.grd.Name = "grd"
        Me.grd.Location = New System.Drawing.Point(24, 48)
        Me.grd.Size = New System.Drawing.Size(264, 160)
        Me.grd1 = New GridExtensions.DataEntryGrid()
        Me.grd1.Name = "grd1"
        Me.grd1.Location = New System.Drawing.Point(300, 48)
        Me.grd1.Size = New System.Drawing.Size(264, 160)
        Me.ClientSize = New System.Drawing.Size(576, 220)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.grd1)
        Me.EnterKeyProcessingMode = BaseDialog2.EnterKeyProcessingModes.OFF
        Me.Name = "frmStandardRate"
        Me.Controls.SetChildIndex(Me.lbl_ItemName, 0)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lbl_ItemName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
