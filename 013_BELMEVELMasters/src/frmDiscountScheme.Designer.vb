Partial Class frmDiscountScheme
    Inherits BELMEVEL.MasterBaseNew

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required for Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As Landevel.UI.XpTextBoxFilter
    Public WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents tbMain As System.Windows.Forms.TableLayoutPanel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.tbMain = New System.Windows.Forms.TableLayoutPanel
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New Landevel.UI.XpTextBoxFilter
        Me.grd = New GridExtensions.DataEntryGrid
        Me.tbMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Name = "XtraTabControl1"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(250, 20)
        Me.txtName.TabIndex = 1
        '
        'grd
        '
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(600, 300)
        Me.grd.TabIndex = 2
        '
        'tbMain
        '
        Me.tbMain.ColumnCount = 2
        Me.tbMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tbMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tbMain.RowCount = 2
        Me.tbMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tbMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tbMain.Controls.Add(Me.lblName, 0, 0)
        Me.tbMain.Controls.Add(Me.txtName, 1, 0)
        Me.tbMain.Controls.Add(Me.grd, 0, 1)
        Me.tbMain.SetColumnSpan(Me.grd, 2)
        Me.tbMain.Name = "tbMain"
        '
        'frmDiscountScheme
        '
        Me.Controls.Add(Me.tbMain)
        Me.Name = "frmDiscountScheme"
        Me.Text = "Discount Scheme"
        Me.tbMain.ResumeLayout(False)
        Me.tbMain.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
