<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmColumnSettings
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstColumns = New System.Windows.Forms.CheckedListBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.cmdOK = New Landevel.UI.XpButton
        Me.cmdCancel = New Landevel.UI.XpButton
        Me.cmdMoveUp = New Landevel.UI.XpButton
        Me.cmdMoveDown = New Landevel.UI.XpButton
        Me.cmdShow = New Landevel.UI.XpButton
        Me.cmdHide = New Landevel.UI.XpButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lstColumns
        '
        Me.lstColumns.CheckOnClick = True
        Me.lstColumns.Location = New System.Drawing.Point(-2, 83)
        Me.lstColumns.Name = "lstColumns"
        Me.lstColumns.Size = New System.Drawing.Size(168, 229)
        Me.lstColumns.TabIndex = 3
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(168, 11)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(259, 54)
        Me.lblDescription.TabIndex = 21
        '
        'cmdOK
        '
        Me.cmdOK.Enabled = False
        Me.cmdOK.Location = New System.Drawing.Point(344, 323)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "&OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.CausesValidation = False
        Me.cmdCancel.Location = New System.Drawing.Point(424, 323)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "&Cancel"
        '
        'cmdMoveUp
        '
        Me.cmdMoveUp.Location = New System.Drawing.Point(328, 323)
        Me.cmdMoveUp.Name = "cmdMoveUp"
        Me.cmdMoveUp.TabIndex = 6
        Me.cmdMoveUp.Text = "Move &Up"
        Me.cmdMoveUp.Visible = False
        '
        'cmdMoveDown
        '
        Me.cmdMoveDown.Location = New System.Drawing.Point(432, 323)
        Me.cmdMoveDown.Name = "cmdMoveDown"
        Me.cmdMoveDown.TabIndex = 7
        Me.cmdMoveDown.Text = "Move Do&wn"
        Me.cmdMoveDown.Visible = False
        '
        'cmdShow
        '
        Me.cmdShow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShow.Enabled = False
        Me.cmdShow.Location = New System.Drawing.Point(432, 8)
        Me.cmdShow.Name = "cmdShow"
        Me.cmdShow.TabIndex = 1
        Me.cmdShow.Text = "S&how"
        '
        'cmdHide
        '
        Me.cmdHide.Enabled = False
        Me.cmdHide.Location = New System.Drawing.Point(432, 40)
        Me.cmdHide.Name = "cmdHide"
        Me.cmdHide.TabIndex = 2
        Me.cmdHide.Text = "&Hide"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Hidden Columns"
        '
        'frmColumnSettings
        '
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(504, 359)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdHide)
        Me.Controls.Add(Me.cmdShow)
        Me.Controls.Add(Me.cmdMoveDown)
        Me.Controls.Add(Me.cmdMoveUp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lstColumns)
        Me.Name = "frmColumnSettings"
        Me.Text = "Select the Columns to Show"
        Me.Controls.SetChildIndex(Me.lstColumns, 0)
        Me.Controls.SetChildIndex(Me.lblDescription, 0)
        Me.Controls.SetChildIndex(Me.cmdOK, 0)
        Me.Controls.SetChildIndex(Me.cmdCancel, 0)
        Me.Controls.SetChildIndex(Me.cmdMoveUp, 0)
        Me.Controls.SetChildIndex(Me.cmdMoveDown, 0)
        Me.Controls.SetChildIndex(Me.cmdShow, 0)
        Me.Controls.SetChildIndex(Me.cmdHide, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstColumns As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents cmdOK As Landevel.UI.XpButton
    Friend WithEvents cmdCancel As Landevel.UI.XpButton
    Friend WithEvents cmdMoveUp As Landevel.UI.XpButton
    Friend WithEvents cmdMoveDown As Landevel.UI.XpButton
    Friend WithEvents cmdShow As Landevel.UI.XpButton
    Friend WithEvents cmdHide As Landevel.UI.XpButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
