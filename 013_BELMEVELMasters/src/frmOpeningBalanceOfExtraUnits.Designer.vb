Imports BELMEVEL.Common
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpeningBalanceOfExtraUnits
    Inherits BaseDialog2

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (components IsNot Nothing) Then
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblUnit2 = New System.Windows.Forms.Label
        Me.lblUnit3 = New System.Windows.Forms.Label
        Me.txtUnit2 = New Landevel.UI.XpTextBoxFilter2
        Me.txtUnit3 = New Landevel.UI.XpTextBoxFilter2
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtUnit3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtUnit2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblUnit3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblUnit2, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(13, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(264, 46)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblUnit2
        '
        Me.lblUnit2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit2.AutoSize = True
        Me.lblUnit2.Location = New System.Drawing.Point(3, 5)
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.Size = New System.Drawing.Size(38, 13)
        Me.lblUnit2.TabIndex = 0
        Me.lblUnit2.Text = "Label1"
        '
        'lblUnit3
        '
        Me.lblUnit3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit3.AutoSize = True
        Me.lblUnit3.Location = New System.Drawing.Point(3, 31)
        Me.lblUnit3.Name = "lblUnit3"
        Me.lblUnit3.Size = New System.Drawing.Size(38, 13)
        Me.lblUnit3.TabIndex = 1
        Me.lblUnit3.Text = "Label1"
        '
        'txtUnit2
        '
        Me.txtUnit2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtUnit2.BackColor = System.Drawing.Color.Ivory
        Me.txtUnit2.Format = CType((Landevel.UI.XpTextBoxFilter2.Formats.Numeric Or Landevel.UI.XpTextBoxFilter2.Formats.FloatingPoint), Landevel.UI.XpTextBoxFilter2.Formats)
        Me.txtUnit2.Location = New System.Drawing.Point(122, 3)
        Me.txtUnit2.Name = "txtUnit2"
        Me.txtUnit2.Size = New System.Drawing.Size(100, 20)
        Me.txtUnit2.TabIndex = 0
        '
        'txtUnit3
        '
        Me.txtUnit3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtUnit3.BackColor = System.Drawing.Color.Ivory
        Me.txtUnit3.Format = CType((Landevel.UI.XpTextBoxFilter2.Formats.Numeric Or Landevel.UI.XpTextBoxFilter2.Formats.FloatingPoint), Landevel.UI.XpTextBoxFilter2.Formats)
        Me.txtUnit3.Location = New System.Drawing.Point(122, 29)
        Me.txtUnit3.Name = "txtUnit3"
        Me.txtUnit3.Size = New System.Drawing.Size(100, 20)
        Me.txtUnit3.TabIndex = 1
        '
        'frmOpeningBalanceOfExtraUnits
        '
        Me.ClientSize = New System.Drawing.Size(291, 81)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmOpeningBalanceOfExtraUnits"
        Me.Text = "Stock Item Units"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblUnit2 As System.Windows.Forms.Label
    Friend WithEvents lblUnit3 As System.Windows.Forms.Label
    Friend WithEvents txtUnit2 As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents txtUnit3 As Landevel.UI.XpTextBoxFilter2
End Class
