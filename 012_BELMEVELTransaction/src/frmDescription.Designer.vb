<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDescription
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents grd As GridExtensions.DataEntryGrid
    Private WithEvents lbl_Description As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grd = New GridExtensions.DataEntryGrid
        Me.lbl_Description = New System.Windows.Forms.Label
        '
        'lbl_Description
        '
        Me.lbl_Description.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl_Description.ForeColor = System.Drawing.Color.MediumBlue
        '
        'frmDescription
        '
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.lbl_Description)

    End Sub
End Class
