<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomize
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim componentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomize))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbLabelType = New Landevel.UI.XpComboBox2()
        Me.btnBrowse = New Landevel.UI.XpButton2()
        Me.btnRemove = New Landevel.UI.XpButton2()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbLabelFormat = New Landevel.UI.XpComboBox2()
        Me.btnCancel = New Landevel.UI.XpButton2()
        Me.btnOK = New Landevel.UI.XpButton2()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.XpButton22 = New Landevel.UI.XpButton2()
        Me.btnEditFormat = New Landevel.UI.XpButton2()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbNoOfLabels = New Landevel.UI.XpComboBox2()
        Me.numUpDownColumn = New DevExpress.XtraEditors.SpinEdit()
        Me.numUpDownRow = New DevExpress.XtraEditors.SpinEdit()
        Me.numUpDownFixedQty = New DevExpress.XtraEditors.SpinEdit()
        Me.grd = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.btnRemoveAll = New Landevel.UI.XpButton2()
        Me.tblLabelType = New System.Windows.Forms.TableLayoutPanel()
        Me.chkAutogenerateBarcode = New Landevel.UI.XpCheckBox2()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.numUpDownColumn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDownRow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDownFixedQty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblLabelType.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Label"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLabelType
        '
        Me.cmbLabelType.Location = New System.Drawing.Point(82, 1)
        Me.cmbLabelType.Name = "cmbLabelType"
        Me.cmbLabelType.Size = New System.Drawing.Size(247, 21)
        Me.cmbLabelType.TabIndex = 1
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(543, 0)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(53, 23)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "Add..."
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(602, 0)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(56, 23)
        Me.btnRemove.TabIndex = 3
        Me.btnRemove.Text = "Remove"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Label Format"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLabelFormat
        '
        Me.cmbLabelFormat.Location = New System.Drawing.Point(82, 106)
        Me.cmbLabelFormat.Name = "cmbLabelFormat"
        Me.cmbLabelFormat.Size = New System.Drawing.Size(247, 21)
        Me.cmbLabelFormat.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(592, 9)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(56, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(533, 9)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(56, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.chkAutogenerateBarcode)
        Me.GroupControl1.Controls.Add(Me.tblLabelType)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.cmbLabelType)
        Me.GroupControl1.Controls.Add(Me.Label6)
        Me.GroupControl1.Controls.Add(Me.cmbLabelFormat)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.FooterAppearance.ForeColor = System.Drawing.Color.Black
        Me.GroupControl1.LookAndFeel.SkinName = "Whiteprint"
        Me.GroupControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(752, 136)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "Label"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.XpButton22)
        Me.GroupControl2.Controls.Add(Me.btnEditFormat)
        Me.GroupControl2.Controls.Add(Me.lblDescription)
        Me.GroupControl2.Controls.Add(Me.Label13)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 136)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(752, 46)
        Me.GroupControl2.TabIndex = 5
        Me.GroupControl2.Text = "Label Description"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.btnRemoveAll)
        Me.GroupControl3.Controls.Add(Me.btnBrowse)
        Me.GroupControl3.Controls.Add(Me.btnRemove)
        Me.GroupControl3.Controls.Add(Me.btnCancel)
        Me.GroupControl3.Controls.Add(Me.btnOK)
        Me.GroupControl3.Controls.Add(Me.Label5)
        Me.GroupControl3.Controls.Add(Me.Label9)
        Me.GroupControl3.Controls.Add(Me.Label10)
        Me.GroupControl3.Controls.Add(Me.Label11)
        Me.GroupControl3.Controls.Add(Me.Label12)
        Me.GroupControl3.Controls.Add(Me.cmbNoOfLabels)
        Me.GroupControl3.Controls.Add(Me.numUpDownColumn)
        Me.GroupControl3.Controls.Add(Me.numUpDownRow)
        Me.GroupControl3.Controls.Add(Me.numUpDownFixedQty)
        Me.GroupControl3.Controls.Add(Me.grd)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(0, 182)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Padding = New System.Windows.Forms.Padding(3)
        Me.GroupControl3.Size = New System.Drawing.Size(752, 246)
        Me.GroupControl3.TabIndex = 3
        Me.GroupControl3.Text = "Label Details"
        '
        'XpButton22
        '
        Me.XpButton22.Location = New System.Drawing.Point(11, 22)
        Me.XpButton22.Name = "XpButton22"
        Me.XpButton22.Size = New System.Drawing.Size(159, 22)
        Me.XpButton22.TabIndex = 4
        Me.XpButton22.Text = "Auto-generate description"
        '
        'btnEditFormat
        '
        Me.btnEditFormat.Location = New System.Drawing.Point(176, 22)
        Me.btnEditFormat.Name = "btnEditFormat"
        Me.btnEditFormat.Size = New System.Drawing.Size(120, 22)
        Me.btnEditFormat.TabIndex = 3
        Me.btnEditFormat.Text = "Edit Format..."
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(302, 28)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(0, 13)
        Me.lblDescription.TabIndex = 2
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(55, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Select fields to display: "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(-240, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 15)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Selection"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(514, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 15)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Label"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(110, 95)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Layout"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(70, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Fixed Qty :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(54, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "No of Labels : "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbNoOfLabels
        '
        Me.cmbNoOfLabels.Location = New System.Drawing.Point(133, 38)
        Me.cmbNoOfLabels.Name = "cmbNoOfLabels"
        Me.cmbNoOfLabels.Size = New System.Drawing.Size(88, 21)
        Me.cmbNoOfLabels.TabIndex = 2
        '
        'numUpDownColumn
        '
        Me.numUpDownColumn.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numUpDownColumn.Location = New System.Drawing.Point(301, 95)
        Me.numUpDownColumn.Name = "numUpDownColumn"
        Me.numUpDownColumn.Size = New System.Drawing.Size(44, 20)
        Me.numUpDownColumn.TabIndex = 6
        '
        'numUpDownRow
        '
        Me.numUpDownRow.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numUpDownRow.Location = New System.Drawing.Point(226, 95)
        Me.numUpDownRow.Name = "numUpDownRow"
        Me.numUpDownRow.Size = New System.Drawing.Size(44, 20)
        Me.numUpDownRow.TabIndex = 5
        '
        'numUpDownFixedQty
        '
        Me.numUpDownFixedQty.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.numUpDownFixedQty.Location = New System.Drawing.Point(133, 65)
        Me.numUpDownFixedQty.Name = "numUpDownFixedQty"
        Me.numUpDownFixedQty.Size = New System.Drawing.Size(88, 20)
        Me.numUpDownFixedQty.TabIndex = 4
        '
        'grd
        '
        Me.grd.Location = New System.Drawing.Point(0, 118)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(774, 126)
        Me.grd.TabIndex = 0
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Whiteprint"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Location = New System.Drawing.Point(664, 0)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(62, 23)
        Me.btnRemoveAll.TabIndex = 8
        Me.btnRemoveAll.Text = "Remove All"
        '
        'tblLabelType
        '
        Me.tblLabelType.ColumnCount = 3
        Me.tblLabelType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblLabelType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblLabelType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblLabelType.Location = New System.Drawing.Point(349, 54)
        Me.tblLabelType.Name = "tblLabelType"
        Me.tblLabelType.RowCount = 2
        Me.tblLabelType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblLabelType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblLabelType.Size = New System.Drawing.Size(403, 41)
        Me.tblLabelType.TabIndex = 9
        '
        'chkAutogenerateBarcode
        '
        Me.chkAutogenerateBarcode.Location = New System.Drawing.Point(5, 80)
        Me.chkAutogenerateBarcode.Name = "chkAutogenerateBarcode"
        Me.chkAutogenerateBarcode.Size = New System.Drawing.Size(324, 22)
        Me.chkAutogenerateBarcode.TabIndex = 10
        Me.chkAutogenerateBarcode.Text = "Autogenerate Barcode on barcode server (TinkerWorking Purposes)"
        '
        'frmCustomize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 428)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(componentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomize"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customize Labels"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.numUpDownColumn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDownRow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDownFixedQty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblLabelType.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbLabelType As Landevel.UI.XpComboBox2
    Friend WithEvents btnBrowse As Landevel.UI.XpButton2
    Friend WithEvents btnRemove As Landevel.UI.XpButton2
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbLabelFormat As Landevel.UI.XpComboBox2
    Friend WithEvents btnCancel As Landevel.UI.XpButton2
    Friend WithEvents btnOK As Landevel.UI.XpButton2
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XpButton22 As Landevel.UI.XpButton2
    Friend WithEvents btnEditFormat As Landevel.UI.XpButton2
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbNoOfLabels As Landevel.UI.XpComboBox2
    Friend WithEvents numUpDownColumn As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents numUpDownRow As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents numUpDownFixedQty As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnRemoveAll As Landevel.UI.XpButton2
    Friend WithEvents tblLabelType As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkAutogenerateBarcode As Landevel.UI.XpCheckBox2
End Class
