#Region "Imports"

Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraPrinting
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports log4net

#End Region 'Imports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMfgOrderComparision
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMfgOrderComparision))
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel
        Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog
        Me.BarDefault = New DevExpress.XtraBars.Bar
        Me.BarManager1 = New DevExpress.XtraBars.BarManager
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubExport1 = New DevExpress.XtraBars.BarSubItem
        Me.BarButtonSave1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonPrint1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonPreview1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonColumnChooser1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonFilter1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonFullExpand1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonFullCollapse1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonClose1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
        Me.tv = New DevExpress.XtraTreeList.TreeList()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarDefault
        '
        Me.BarDefault.BarName = "Default"
        Me.BarDefault.CanDockStyle = CType(((DevExpress.XtraBars.BarCanDockStyle.Top Or DevExpress.XtraBars.BarCanDockStyle.Bottom) _
                    Or DevExpress.XtraBars.BarCanDockStyle.Left), DevExpress.XtraBars.BarCanDockStyle)
        Me.BarDefault.Offset = 168
        Me.BarDefault.Text = "Default"
        '
        'BarManager1
        '
        Me.BarManager1.AllowShowToolbarsPopup = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarDefault, Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarSubExport1, Me.BarButtonSave1, Me.BarButtonPrint1, Me.BarButtonPreview1, Me.BarButtonColumnChooser1, Me.BarButtonFilter1, Me.BarButtonItem22, Me.BarButtonFullExpand1, Me.BarButtonFullCollapse1, Me.BarButtonRefresh, Me.BarButtonClose1, Me.BarButtonItem27, Me.BarButtonItem28, Me.BarSubItem5, Me.BarSubItem6, Me.BarButtonItem29, Me.BarButtonItem30})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 5"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(368, 107)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubExport1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSave1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrint1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPreview1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonColumnChooser1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFilter1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem22, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullExpand1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullCollapse1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRefresh, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonClose1, True)})
        Me.Bar1.Text = "Custom 5"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Import Excel"
        Me.BarButtonItem14.Id = 177
        Me.BarButtonItem14.ImageIndex = 82
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Save"
        Me.BarButtonItem15.Id = 179
        Me.BarButtonItem15.ImageIndex = 85
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Save &As..."
        Me.BarButtonItem16.Id = 180
        Me.BarButtonItem16.ImageIndex = 86
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Import..."
        Me.BarButtonItem17.Id = 183
        Me.BarButtonItem17.ImageIndex = 89
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Export..."
        Me.BarButtonItem18.Id = 184
        Me.BarButtonItem18.ImageIndex = 90
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Exit"
        Me.BarButtonItem19.Id = 185
        Me.BarButtonItem19.ImageIndex = 91
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarSubExport1
        '
        Me.BarSubExport1.Caption = "&Export To"
        Me.BarSubExport1.Id = 189
        Me.BarSubExport1.ImageIndex = 25
        Me.BarSubExport1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSave1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrint1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPreview1)})
        Me.BarSubExport1.Name = "BarSubExport1"
        '
        'BarButtonSave1
        '
        Me.BarButtonSave1.Caption = "Save"
        Me.BarButtonSave1.Id = 190
        Me.BarButtonSave1.Name = "BarButtonSave1"
        '
        'BarButtonPrint1
        '
        Me.BarButtonPrint1.Caption = "Print"
        Me.BarButtonPrint1.Id = 191
        Me.BarButtonPrint1.Name = "BarButtonPrint1"
        '
        'BarButtonPreview1
        '
        Me.BarButtonPreview1.Caption = "Preview"
        Me.BarButtonPreview1.Id = 192
        Me.BarButtonPreview1.Name = "BarButtonPreview1"
        '
        'BarButtonColumnChooser1
        '
        Me.BarButtonColumnChooser1.Caption = "&Column Chooser"
        Me.BarButtonColumnChooser1.Id = 193
        Me.BarButtonColumnChooser1.ImageIndex = 93
        Me.BarButtonColumnChooser1.Name = "BarButtonColumnChooser1"
        '
        'BarButtonFilter1
        '
        Me.BarButtonFilter1.Caption = "&Filter"
        Me.BarButtonFilter1.Id = 194
        Me.BarButtonFilter1.ImageIndex = 94
        Me.BarButtonFilter1.Name = "BarButtonFilter1"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Windows Explorer &View"
        Me.BarButtonItem22.Id = 195
        Me.BarButtonItem22.ImageIndex = 95
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonFullExpand1
        '
        Me.BarButtonFullExpand1.Caption = "Full E&xpand"
        Me.BarButtonFullExpand1.Id = 196
        Me.BarButtonFullExpand1.ImageIndex = 42
        Me.BarButtonFullExpand1.Name = "BarButtonFullExpand1"
        '
        'BarButtonFullCollapse1
        '
        Me.BarButtonFullCollapse1.Caption = "Full C&ollapse"
        Me.BarButtonFullCollapse1.Id = 197
        Me.BarButtonFullCollapse1.ImageIndex = 43
        Me.BarButtonFullCollapse1.Name = "BarButtonFullCollapse1"
        '
        'BarButtonRefresh
        '
        Me.BarButtonRefresh.Caption = "Ref&resh Data"
        Me.BarButtonRefresh.Id = 198
        Me.BarButtonRefresh.ImageIndex = 3
        Me.BarButtonRefresh.Name = "BarButtonRefresh"
        '
        'BarButtonClose1
        '
        Me.BarButtonClose1.Caption = "Close"
        Me.BarButtonClose1.Id = 199
        Me.BarButtonClose1.ImageIndex = 14
        Me.BarButtonClose1.Name = "BarButtonClose1"
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(777, 27)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 494)
        Me.BarDockControl2.Size = New System.Drawing.Size(777, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 27)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 467)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(777, 27)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 467)
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "Configure Columns"
        Me.BarButtonItem27.Id = 211
        Me.BarButtonItem27.ImageIndex = 93
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Save Layout"
        Me.BarButtonItem28.Id = 212
        Me.BarButtonItem28.ImageIndex = 21
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "Expand"
        Me.BarSubItem5.Id = 213
        Me.BarSubItem5.ImageIndex = 22
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "Collapse"
        Me.BarSubItem6.Id = 214
        Me.BarSubItem6.ImageIndex = 23
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "Display Options"
        Me.BarButtonItem29.Id = 216
        Me.BarButtonItem29.ImageIndex = 87
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "Filter"
        Me.BarButtonItem30.Id = 217
        Me.BarButtonItem30.ImageIndex = 94
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AllowFocused = False
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.LinkColor = System.Drawing.Color.Black
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        Me.RepositoryItemHyperLinkEdit1.SingleClick = True
        '
        'tv
        '
        Me.tv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tv.Location = New System.Drawing.Point(0, 39)
        Me.tv.Name = "tv"
        Me.tv.Size = New System.Drawing.Size(777, 455)
        Me.tv.TabIndex = 29
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.OldLace
        Me.PanelControl1.Appearance.BorderColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Appearance.Options.UseBorderColor = True
        Me.PanelControl1.Appearance.Options.UseForeColor = True
        Me.PanelControl1.Controls.Add(Me.lblTitle)
        Me.PanelControl1.Location = New System.Drawing.Point(541, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(59, 32)
        Me.PanelControl1.TabIndex = 21
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTitle.Location = New System.Drawing.Point(2, 20)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(55, 10)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Reports"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton1.Appearance.Options.UseForeColor = True
        Me.SimpleButton1.CausesValidation = False
        Me.SimpleButton1.ImageIndex = 0
        Me.SimpleButton1.ImageList = Me.BarManager1.Images
        Me.SimpleButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SimpleButton1.Location = New System.Drawing.Point(58, 8)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(24, 24)
        Me.SimpleButton1.TabIndex = 6
        '
        'frmMfgOrderComparision
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(777, 494)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.tv)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMfgOrderComparision"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MFG Order Process Details"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Private WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
    Private WithEvents BarDefault As DevExpress.XtraBars.Bar
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Private WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonSave1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarButtonPrint1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarButtonPreview1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarSubExport1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonColumnChooser1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonFilter1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarButtonFullExpand1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarButtonFullCollapse1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonClose1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem5 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem6 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents tv As DevExpress.XtraTreeList.TreeList
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
