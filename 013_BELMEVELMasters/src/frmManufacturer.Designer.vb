Partial Class frmManufacturer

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

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GridControl1 As GridExtensions.DataEntryGrid
    Private WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents lblName As System.Windows.Forms.Label
    Private WithEvents txtManufacturer As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtDescription As Landevel.UI.XpTextBoxFilter
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.txtManufacturer = New Landevel.UI.XpTextBoxFilter
        Me.txtDescription = New Landevel.UI.XpTextBoxFilter
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GridControl1 = New GridExtensions.DataEntryGrid
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescription.Location = New System.Drawing.Point(2, 30)
        Me.lblDescription.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDescription.Size = New System.Drawing.Size(122, 30)
        Me.lblDescription.TabIndex = 3
        Me.lblDescription.Text = "Description"
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.Location = New System.Drawing.Point(2, 0)
        Me.lblName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(122, 30)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Name"
        '
        'txtManufacturer
        '
        Me.txtManufacturer.BackColor = System.Drawing.SystemColors.Control
        Me.txtManufacturer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtManufacturer.Location = New System.Drawing.Point(128, 2)
        Me.txtManufacturer.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtManufacturer.Name = "txtManufacturer"
        Me.txtManufacturer.ShowFocus = True
        Me.txtManufacturer.Size = New System.Drawing.Size(178, 21)
        Me.txtManufacturer.TabIndex = 0
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.SystemColors.Window
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Location = New System.Drawing.Point(128, 32)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ShowFocus = True
        Me.txtDescription.Size = New System.Drawing.Size(178, 26)
        Me.txtDescription.TabIndex = 1
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.Panel2.Controls.Add(Me.GridControl1)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel2.Size = New System.Drawing.Size(604, 486)
        Me.Panel2.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescription, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtManufacturer, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(604, 60)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'GridControl1
        '
        Me.GridControl1.AllowEditing = False
        '
        '
        '
        Me.GridControl1.Caption.Text = ""
        Me.GridControl1.CausesValidation = False
        Me.GridControl1.ColumnCaptionToolTip = Nothing
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DeleteText = "Delete"
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EditText = "Edit"
        '
        '
        '
        Me.GridControl1.Grid.BackColor = System.Drawing.Color.White
        Me.GridControl1.Grid.ForeColor = System.Drawing.Color.Black
        Me.GridControl1.Grid.Location = New System.Drawing.Point(0, 55)
        '
        '
        '
        Me.GridControl1.Grid.Parent.BackColor = System.Drawing.Color.White
        Me.GridControl1.Grid.Parent.ForeColor = System.Drawing.Color.Black
        Me.GridControl1.Grid.Size = New System.Drawing.Size(596, 425)
        Me.GridControl1.Grid.TabIndex = 1
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.NewText = "New"
        Me.GridControl1.Size = New System.Drawing.Size(600, 482)
        Me.GridControl1.TabIndex = 4
        '
        '
        '
        Me.GridControl1.Toolbar.Name = ""
        Me.GridControl1.Toolbar.Size = New System.Drawing.Size(600, 30)
        Me.GridControl1.Toolbar.TabIndex = 0
        '
        '
        '
        Me.GridControl1.Toolbar.TextOptions.RightToLeft = DevExpress.Utils.DefaultBoolean.[Default]
        '
        '
        '
        Me.GridControl1.ToolTip.RightToLeft = DevExpress.Utils.DefaultBoolean.[Default]
        Me.GridControl1.UndoText = "Undo"
        Me.GridControl1.ViewTotalRows = True
        '
        'frmManufacturer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(604, 606)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Icon = Global.BELMEVEL.Masters.My.Resources.Resources.BELMEVEL
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "frmManufacturer"
        Me.Text = "Manufacturer"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
