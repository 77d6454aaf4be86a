<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMfgJrnlComparision
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMfgJrnlComparision))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.btnCustomize = New Landevel.UI.XpButton2
        Me.PlnTotal = New DevExpress.XtraEditors.PanelControl
        Me.lbTotal = New DevExpress.XtraEditors.LabelControl
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl
        Me.tv = New DevExpress.XtraTreeList.TreeList
        Me.BarManager1 = New DevExpress.XtraBars.BarManager
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController
        Me.barSave = New DevExpress.XtraBars.BarButtonItem
        Me.barPrint = New DevExpress.XtraBars.BarButtonItem
        Me.barPreview = New DevExpress.XtraBars.BarButtonItem
        Me.barExport = New DevExpress.XtraBars.BarSubItem
        Me.barColumnChooser = New DevExpress.XtraBars.BarButtonItem
        Me.barFilter = New DevExpress.XtraBars.BarButtonItem
        Me.barGroupbyBox = New DevExpress.XtraBars.BarButtonItem
        Me.barFullExpand = New DevExpress.XtraBars.BarButtonItem
        Me.barFullCollapse = New DevExpress.XtraBars.BarButtonItem
        Me.barRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.barClose = New DevExpress.XtraBars.BarButtonItem
        Me.bbiMicrosoftExcelDocument = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPDFDocument = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.bbiRichTextFormat = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSingleFileWebPage = New DevExpress.XtraBars.BarButtonItem
        Me.bbiWebPage = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPlainText = New DevExpress.XtraBars.BarButtonItem
        Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PlnTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PlnTotal.SuspendLayout()
        CType(Me.tv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnCustomize)
        Me.PanelControl1.Controls.Add(Me.lbTotal)
        Me.PanelControl1.Controls.Add(Me.PlnTotal)
        Me.PanelControl1.Controls.Add(Me.lblTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(649, 120)
        Me.PanelControl1.TabIndex = 12
        '
        'btnCustomize
        '
        Me.btnCustomize.BackColor = System.Drawing.SystemColors.Control
        Me.btnCustomize.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCustomize.FlatAppearance.BorderColor = System.Drawing.Color.Gold
        Me.btnCustomize.FlatAppearance.BorderSize = 0
        Me.btnCustomize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnCustomize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Blue
        Me.btnCustomize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustomize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustomize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCustomize.Image = Nothing
        Me.btnCustomize.Location = New System.Drawing.Point(24, 40)
        Me.btnCustomize.Name = "btnCustomize"
        Me.btnCustomize.Size = New System.Drawing.Size(75, 24)
        Me.btnCustomize.TabIndex = 11
        Me.btnCustomize.Text = "Customize"
        Me.btnCustomize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PlnTotal
        '
        Me.PlnTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PlnTotal.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PlnTotal.Appearance.Options.UseBackColor = True
        Me.PlnTotal.Appearance.Options.UseBorderColor = True
        Me.PlnTotal.Location = New System.Drawing.Point(14, 69)
        Me.PlnTotal.Name = "PlnTotal"
        Me.PlnTotal.Size = New System.Drawing.Size(253, 33)
        Me.PlnTotal.TabIndex = 23
        '
        'lbTotal
        '
        Me.lbTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbTotal.Appearance.Options.UseFont = True
        Me.lbTotal.Location = New System.Drawing.Point(21, 78)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(95, 14)
        Me.lbTotal.TabIndex = 19
        Me.lbTotal.Text = "     TOTAL STD COST"
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.Appearance.Options.UseTextOptions = True
        Me.lblTitle.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(633, 17)
        Me.lblTitle.TabIndex = 14
        Me.lblTitle.Text = "Production (MFGJRNL): Cost Comparision Report"
        '
        'tv
        '
        Me.tv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv.Location = New System.Drawing.Point(0, 120)
        Me.tv.Name = "tv"
        Me.tv.OptionsBehavior.Editable = False
        Me.tv.OptionsPrint.AllowMultiColumn = True
        Me.tv.OptionsPrint.AllowSelectedRows = True
        Me.tv.PaintStyleName = "WindowsXP"
        Me.tv.Size = New System.Drawing.Size(649, 453)
        Me.tv.TabIndex = 13
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barSave, Me.barPrint, Me.barPreview, Me.barExport, Me.barColumnChooser, Me.barFilter, Me.barGroupbyBox, Me.barFullExpand, Me.barFullCollapse, Me.barRefresh, Me.barClose, Me.bbiMicrosoftExcelDocument, Me.bbiPDFDocument, Me.bbiSingleFileWebPage, Me.bbiWebPage, Me.bbiPlainText, Me.bbiRichTextFormat, Me.BarButtonItem1})
        Me.BarManager1.MaxItemId = 18
        '
        'Bar1
        '
        Me.Bar1.BarName = "Toolbar"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(97, 94)
        Me.Bar1.OptionsBar.AllowDelete = True
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Toolbar"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(649, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 573)
        Me.barDockControlBottom.Size = New System.Drawing.Size(649, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 573)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(649, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 573)
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PaintStyleName = "WindowsXP"
        '
        'barSave
        '
        Me.barSave.Description = "Save"
        Me.barSave.Id = 1
        Me.barSave.Name = "barSave"
        '
        'barPrint
        '
        Me.barPrint.Caption = "&Print"
        Me.barPrint.Description = "Print the document"
        Me.barPrint.Glyph = CType(resources.GetObject("barPrint.Glyph"), System.Drawing.Image)
        Me.barPrint.Id = 5
        Me.barPrint.Name = "barPrint"
        '
        'barPreview
        '
        Me.barPreview.Caption = "P&review"
        Me.barPreview.Description = "Preview the document"
        Me.barPreview.Glyph = CType(resources.GetObject("barPreview.Glyph"), System.Drawing.Image)
        Me.barPreview.Id = 6
        Me.barPreview.Name = "barPreview"
        '
        'barExport
        '
        Me.barExport.Caption = "&Export"
        Me.barExport.Description = "Save document in other format"
        Me.barExport.Glyph = CType(resources.GetObject("barExport.Glyph"), System.Drawing.Image)
        Me.barExport.Id = 7
        Me.barExport.Name = "barExport"
        '
        'barColumnChooser
        '
        Me.barColumnChooser.BindableChecked = True
        Me.barColumnChooser.Caption = "Column Chooser"
        Me.barColumnChooser.Description = "Toggle showing the column chooser"
        Me.barColumnChooser.Glyph = CType(resources.GetObject("barColumnChooser.Glyph"), System.Drawing.Image)
        Me.barColumnChooser.Id = 8
        Me.barColumnChooser.Name = "barColumnChooser"
        '
        'barFilter
        '
        Me.barFilter.BindableChecked = True
        Me.barFilter.Caption = "Filter Rows"
        Me.barFilter.Description = "Toggle showing filter rows"
        Me.barFilter.Glyph = CType(resources.GetObject("barFilter.Glyph"), System.Drawing.Image)
        Me.barFilter.Id = 9
        Me.barFilter.Name = "barFilter"
        '
        'barGroupbyBox
        '
        Me.barGroupbyBox.BindableChecked = True
        Me.barGroupbyBox.Caption = "Group Box"
        Me.barGroupbyBox.Description = "Toggle showing a place to drop a column to group by"
        Me.barGroupbyBox.Glyph = CType(resources.GetObject("barGroupbyBox.Glyph"), System.Drawing.Image)
        Me.barGroupbyBox.Id = 10
        Me.barGroupbyBox.Name = "barGroupbyBox"
        '
        'barFullExpand
        '
        Me.barFullExpand.Caption = "Full Expand"
        Me.barFullExpand.Description = "Expands all data"
        Me.barFullExpand.Glyph = CType(resources.GetObject("barFullExpand.Glyph"), System.Drawing.Image)
        Me.barFullExpand.Id = 11
        Me.barFullExpand.Name = "barFullExpand"
        '
        'barFullCollapse
        '
        Me.barFullCollapse.Caption = "Full Collapse"
        Me.barFullCollapse.Description = "Collapses all data"
        Me.barFullCollapse.Glyph = CType(resources.GetObject("barFullCollapse.Glyph"), System.Drawing.Image)
        Me.barFullCollapse.Id = 12
        Me.barFullCollapse.Name = "barFullCollapse"
        '
        'barRefresh
        '
        Me.barRefresh.Caption = "&Refresh"
        Me.barRefresh.Description = "Refresh Data"
        Me.barRefresh.Glyph = CType(resources.GetObject("barRefresh.Glyph"), System.Drawing.Image)
        Me.barRefresh.Id = 13
        Me.barRefresh.Name = "barRefresh"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2003"
        '
        'barClose
        '
        Me.barClose.Caption = "&Close"
        Me.barClose.Description = "Close the document"
        Me.barClose.Glyph = CType(resources.GetObject("barClose.Glyph"), System.Drawing.Image)
        Me.barClose.Id = 14
        Me.barClose.Name = "barClose"
        '
        'bbiMicrosoftExcelDocument
        '
        Me.bbiMicrosoftExcelDocument.Caption = "&Microsoft Excel Document"
        Me.bbiMicrosoftExcelDocument.Glyph = CType(resources.GetObject("bbiMicrosoftExcelDocument.Glyph"), System.Drawing.Image)
        Me.bbiMicrosoftExcelDocument.Id = 15
        Me.bbiMicrosoftExcelDocument.Name = "bbiMicrosoftExcelDocument"
        '
        'bbiPDFDocument
        '
        Me.bbiPDFDocument.Caption = "PDF Document"
        Me.bbiPDFDocument.Glyph = CType(resources.GetObject("bbiPDFDocument.Glyph"), System.Drawing.Image)
        Me.bbiPDFDocument.Id = 16
        Me.bbiPDFDocument.Name = "bbiPDFDocument"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Id = 13
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'bbiRichTextFormat
        '
        Me.bbiRichTextFormat.Caption = "Rich Text Format (Rich Text)"
        Me.bbiRichTextFormat.Name = "bbiRichTextFormat"
        '
        'bbiSingleFileWebPage
        '
        Me.bbiSingleFileWebPage.ActAsDropDown = True
        Me.bbiSingleFileWebPage.Caption = "&Single File Web Page"
        Me.bbiSingleFileWebPage.Name = "bbiSingleFileWebPage"
        '
        'bbiWebPage
        '
        Me.bbiWebPage.Caption = "&Web Page (HTML)"
        Me.bbiWebPage.Name = "bbiWebPage"
        '
        'bbiPlainText
        '
        Me.bbiPlainText.Caption = "&Plain Text"
        Me.bbiPlainText.Name = "bbiPlainText"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DialogStyle = Vista_Api.DialogStyle.Vista
        Me.SaveFileDialog1.FileName = "Manufacturing Journal - Cost Variance"
        Me.SaveFileDialog1.Options.AddExtension = True
        Me.SaveFileDialog1.Options.AutoUpgradeEnabled = True
        Me.SaveFileDialog1.Options.CheckFileExists = False
        Me.SaveFileDialog1.Options.CheckPathExists = True
        Me.SaveFileDialog1.Options.CookieContainer = Nothing
        Me.SaveFileDialog1.Options.DefaultExt = Nothing
        Me.SaveFileDialog1.Options.DereferenceLinks = True
        Me.SaveFileDialog1.Options.Filter = resources.GetString("SaveFileDialog1.Options.Filter")
        Me.SaveFileDialog1.Options.FilterIndex = 0
        Me.SaveFileDialog1.Options.InitialDirectory = Nothing
        Me.SaveFileDialog1.Options.Multiselect = False
        Me.SaveFileDialog1.Options.OverwritePrompt = True
        Me.SaveFileDialog1.Options.Proxy = Nothing
        Me.SaveFileDialog1.Options.RestoreDirectory = True
        Me.SaveFileDialog1.Options.ShowHelp = False
        Me.SaveFileDialog1.Options.SupportMultiDottedExtensions = False
        Me.SaveFileDialog1.Options.Tag = Nothing
        Me.SaveFileDialog1.Options.Title = Nothing
        Me.SaveFileDialog1.Options.UseCompatibleTextRendering = False
        Me.SaveFileDialog1.Options.ValidateNames = True
        '
        'frmMfgJrnlComparision
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(649, 573)
        Me.Controls.Add(Me.tv)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.MinimumSize = New System.Drawing.Size(333, 58)
        Me.Name = "frmMfgJrnlComparision"
        Me.Text = "Manufacturing Journal: Cost Variance"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PlnTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PlnTotal.ResumeLayout(False)
        CType(Me.tv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCustomize As Landevel.UI.XpButton2
    Friend WithEvents PlnTotal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tv As DevExpress.XtraTreeList.TreeList
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents barSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barExport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barColumnChooser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barFilter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barGroupbyBox As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barFullExpand As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barFullCollapse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents barClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMicrosoftExcelDocument As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPDFDocument As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiRichTextFormat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSingleFileWebPage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiWebPage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPlainText As DevExpress.XtraBars.BarButtonItem
    Private WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
End Class
