<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProjects
    Inherits MasterBaseNew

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProjects))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblUnder = New System.Windows.Forms.Label()
        Me.txtName = New Landevel.UI.XpTextBoxFilter2()
        Me.txtDescription = New Landevel.UI.XpTextBoxFilter()
        Me.cmbUnder = New BELMEVEL.UI.LookUpComboEdit()
        Me.lblParentProject = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cmbStatus = New BELMEVEL.UI.LookUpComboEdit()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.lblProjectedDate = New System.Windows.Forms.Label()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.dtStartDate = New BELMEVEL.UI.Controls.TallyDateBlank2()
        Me.dtProjectedDate = New BELMEVEL.UI.Controls.TallyDateBlank2()
        Me.dtEndDate = New BELMEVEL.UI.Controls.TallyDateBlank2()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.[Percent], 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.[Percent], 50.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(9, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(39, 43)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(38, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(13, 63)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(64, 13)
        Me.lblDescription.TabIndex = 1
        Me.lblDescription.Text = "Description"
        '
        'lblUnder
        '
        Me.lblUnder.AutoSize = True
        Me.lblUnder.Location = New System.Drawing.Point(11, 21)
        Me.lblUnder.Name = "lblUnder"
        Me.lblUnder.Size = New System.Drawing.Size(38, 13)
        Me.lblUnder.TabIndex = 2
        Me.lblUnder.Text = "Under:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(82, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(164, 20)
        Me.txtName.TabIndex = 1
        Me.txtName.Tag = ""
        Me.txtName.Text = ""
        Me.txtName.XAllowSpace = True
        Me.txtName.XDisplayMessage = False
        Me.txtName.XDoNotAllowDots = False
        Me.txtName.XDoNotAllowDoubleQuote = False
        Me.txtName.XDoNotAllowSingleQuote = False
        Me.txtName.XFillZeros = True
        Me.txtName.XMandatoryField = "Name cannot be blank."
        Me.txtName.XWhatsThisText = Nothing
        Me.txtName.XWidth = 0
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(82, 60)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(206, 20)
        Me.txtDescription.TabIndex = 2
        Me.txtDescription.Tag = ""
        Me.txtDescription.Text = ""
        Me.txtDescription.XAllowSpace = True
        Me.txtDescription.XDisplayMessage = False
        Me.txtDescription.XDoNotAllowDots = False
        Me.txtDescription.XDoNotAllowDoubleQuote = False
        Me.txtDescription.XDoNotAllowSingleQuote = False
        Me.txtDescription.XFillZeros = False
        Me.txtDescription.XMandatoryField = ""
        Me.txtDescription.XWhatsThisText = Nothing
        Me.txtDescription.XWidth = 0
        '
        'cmbUnder
        '
        Me.cmbUnder.Location = New System.Drawing.Point(82, 19)
        Me.cmbUnder.Name = "cmbUnder"
        Me.cmbUnder.Properties.AppearanceDropDown.BackColor = System.Drawing.Color.White
        Me.cmbUnder.Properties.AppearanceDropDown.Options.UseBackColor = True
        Me.cmbUnder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUnder.Properties.NullText = ""
        Me.cmbUnder.Properties.PopupWidth = 240
        Me.cmbUnder.Properties.ValueMember = "ID"
        Me.cmbUnder.Properties.View = Me.cmbUnderView
        Me.cmbUnder.Size = New System.Drawing.Size(262, 20)
        Me.cmbUnder.TabIndex = 0
        Me.cmbUnder.XAllowBlankSelection = False
        Me.cmbUnder.XAppearanceDirtyFocused = DirectCast(resources.GetObject("cmbUnder.XAppearanceDirtyFocused"), DevExpress.Utils.AppearanceObject)
        Me.cmbUnder.XAppearanceDirtyNotFocused = DirectCast(resources.GetObject("cmbUnder.XAppearanceDirtyNotFocused"), DevExpress.Utils.AppearanceObject)
        Me.cmbUnder.XCaptionWidth = 55
        Me.cmbUnder.XChildrenPropertyName = Nothing
        Me.cmbUnder.XDisplayMember = Nothing
        Me.cmbUnder.XDisplayMessage = False
        Me.cmbUnder.XIgnoreInvisibleColumns = False
        Me.cmbUnder.XMandatoryField = Nothing
        Me.cmbUnder.XParentPropertyName = Nothing
        '
        'lblParentProject
        '
        Me.lblParentProject.AutoSize = True
        Me.lblParentProject.Location = New System.Drawing.Point(13, 85)
        Me.lblParentProject.Name = "lblParentProject"
        Me.lblParentProject.Size = New System.Drawing.Size(65, 13)
        Me.lblParentProject.TabIndex = 8
        Me.lblParentProject.Text = "Parent Proj"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(451, 46)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 10
        Me.lblStatus.Text = "Status"
        '
        'cmbStatus
        '
        Me.cmbStatus.Location = New System.Drawing.Point(521, 42)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.AppearanceDropDown.BackColor = System.Drawing.Color.White
        Me.cmbStatus.Properties.AppearanceDropDown.Options.UseBackColor = True
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.Properties.NullText = ""
        Me.cmbStatus.Properties.PopupWidth = 240
        Me.cmbStatus.Properties.ValueMember = "ID"
        Me.cmbStatus.Size = New System.Drawing.Size(200, 20)
        Me.cmbStatus.TabIndex = 4
        Me.cmbStatus.XAllowBlankSelection = False
        Me.cmbStatus.XAppearanceDirtyFocused = CType(resources.GetObject("cmbStatus.XAppearanceDirtyFocused"), DevExpress.Utils.AppearanceObject)
        Me.cmbStatus.XAppearanceDirtyNotFocused = CType(resources.GetObject("cmbStatus.XAppearanceDirtyNotFocused"), DevExpress.Utils.AppearanceObject)
        Me.cmbStatus.XCaptionWidth = 40
        Me.cmbStatus.XChildrenPropertyName = Nothing
        Me.cmbStatus.XDisplayMember = Nothing
        Me.cmbStatus.XDisplayMessage = False
        Me.cmbStatus.XIgnoreInvisibleColumns = False
        Me.cmbStatus.XMandatoryField = Nothing
        Me.cmbStatus.XParentPropertyName = Nothing
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(429, 67)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(59, 13)
        Me.lblStartDate.TabIndex = 12
        Me.lblStartDate.Text = "Start Date"
        '
        'lblProjectedDate
        '
        Me.lblProjectedDate.AutoSize = True
        Me.lblProjectedDate.Location = New System.Drawing.Point(409, 89)
        Me.lblProjectedDate.Name = "lblProjectedDate"
        Me.lblProjectedDate.Size = New System.Drawing.Size(79, 13)
        Me.lblProjectedDate.TabIndex = 14
        Me.lblProjectedDate.Text = "Projected Date"
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(432, 111)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(56, 13)
        Me.lblEndDate.TabIndex = 16
        Me.lblEndDate.Text = "End Date"
        '
        'dtStartDate
        '
        Me.dtStartDate.Location = New System.Drawing.Point(489, 63)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.ReadOnlyMaskType = BELMEVEL.UI.Controls.TallyDateBlank.ReadOnlyMaskTypes.None
        Me.dtStartDate.ShowCheckBox = False
        Me.dtStartDate.Size = New System.Drawing.Size(120, 20)
        Me.dtStartDate.TabIndex = 5
        Me.dtStartDate.Value = Nothing
        Me.dtStartDate.XAllowBlankDate = True
        Me.dtStartDate.XAppearanceDirtyFocused = CType(resources.GetObject("dtStartDate.XAppearanceDirtyFocused"), DevExpress.Utils.AppearanceObject)
        Me.dtStartDate.XAppearanceDirtyNotFocused = CType(resources.GetObject("dtStartDate.XAppearanceDirtyNotFocused"), DevExpress.Utils.AppearanceObject)
        Me.dtStartDate.XAppearanceFocused = CType(resources.GetObject("dtStartDate.XAppearanceFocused"), DevExpress.Utils.AppearanceObject)
        Me.dtStartDate.XAppearanceNotFocued = CType(resources.GetObject("dtStartDate.XAppearanceNotFocued"), DevExpress.Utils.AppearanceObject)
        Me.dtStartDate.XOldValue = Nothing
        Me.dtStartDate.XWhatsThisText = Nothing
        '
        'dtProjectedDate
        '
        Me.dtProjectedDate.Location = New System.Drawing.Point(489, 85)
        Me.dtProjectedDate.Name = "dtProjectedDate"
        Me.dtProjectedDate.ReadOnlyMaskType = BELMEVEL.UI.Controls.TallyDateBlank.ReadOnlyMaskTypes.None
        Me.dtProjectedDate.ShowCheckBox = False
        Me.dtProjectedDate.Size = New System.Drawing.Size(120, 20)
        Me.dtProjectedDate.TabIndex = 6
        Me.dtProjectedDate.Value = Nothing
        Me.dtProjectedDate.XAllowBlankDate = True
        Me.dtProjectedDate.XAppearanceDirtyFocused = CType(resources.GetObject("dtProjectedDate.XAppearanceDirtyFocused"), DevExpress.Utils.AppearanceObject)
        Me.dtProjectedDate.XAppearanceDirtyNotFocused = CType(resources.GetObject("dtProjectedDate.XAppearanceDirtyNotFocused"), DevExpress.Utils.AppearanceObject)
        Me.dtProjectedDate.XAppearanceFocused = CType(resources.GetObject("dtProjectedDate.XAppearanceFocused"), DevExpress.Utils.AppearanceObject)
        Me.dtProjectedDate.XAppearanceNotFocued = CType(resources.GetObject("dtProjectedDate.XAppearanceNotFocued"), DevExpress.Utils.AppearanceObject)
        Me.dtProjectedDate.XOldValue = Nothing
        Me.dtProjectedDate.XWhatsThisText = Nothing
        '
        'dtEndDate
        '
        Me.dtEndDate.Location = New System.Drawing.Point(489, 107)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.ReadOnlyMaskType = BELMEVEL.UI.Controls.TallyDateBlank.ReadOnlyMaskTypes.None
        Me.dtEndDate.ShowCheckBox = False
        Me.dtEndDate.Size = New System.Drawing.Size(120, 20)
        Me.dtEndDate.TabIndex = 7
        Me.dtEndDate.Value = Nothing
        Me.dtEndDate.XAllowBlankDate = True
        Me.dtEndDate.XAppearanceDirtyFocused = CType(resources.GetObject("dtEndDate.XAppearanceDirtyFocused"), DevExpress.Utils.AppearanceObject)
        Me.dtEndDate.XAppearanceDirtyNotFocused = CType(resources.GetObject("dtEndDate.XAppearanceDirtyNotFocused"), DevExpress.Utils.AppearanceObject)
        Me.dtEndDate.XAppearanceFocused = CType(resources.GetObject("dtEndDate.XAppearanceFocused"), DevExpress.Utils.AppearanceObject)
        Me.dtEndDate.XAppearanceNotFocued = CType(resources.GetObject("dtEndDate.XAppearanceNotFocued"), DevExpress.Utils.AppearanceObject)
        Me.dtEndDate.XOldValue = Nothing
        Me.dtEndDate.XWhatsThisText = Nothing
        '
        'frmProjects
        '
        Me.ClientSize = New System.Drawing.Size(758, 498)
        Me.ControlBox = True
        Me.Controls.Add(Me.dtEndDate)
        Me.Controls.Add(Me.dtProjectedDate)
        Me.Controls.Add(Me.dtStartDate)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblProjectedDate)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblParentProject)
        Me.Controls.Add(Me.cmbUnder)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblUnder)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmProjects"
        Me.Text = "Projects"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#Region "Windows Form Designer generated code "
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblUnder As System.Windows.Forms.Label
    Friend WithEvents txtName As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents txtDescription As Landevel.UI.XpTextBoxFilter
    Friend WithEvents cmbUnder As BELMEVEL.UI.LookUpComboEdit
    Friend WithEvents lblParentProject As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As BELMEVEL.UI.LookUpComboEdit
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents lblProjectedDate As System.Windows.Forms.Label
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents dtStartDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtProjectedDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtEndDate As BELMEVEL.UI.Controls.TallyDateBlank2
#End Region

End Class
