Partial Class frmProjectStatus
    Inherits MasterBaseNew

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GridControl1 = New GridExtensions.DataEntryGrid()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtProjectStatus = New Landevel.UI.XpTextBoxFilter()
        Me.txtDescription = New Landevel.UI.XpTextBoxFilter()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GridControl1)
        Me.Panel2.DockPadding.All = 1
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(228, 171)
        Me.Panel2.TabIndex = 1
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.Location = New System.Drawing.Point(0, -2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ReadOnly = False
        Me.GridControl1.Size = New System.Drawing.Size(177, 128)
        Me.GridControl1.TabIndex = 10
        Me.GridControl1.XAllowDelete = False
        Me.GridControl1.XAllowPrint = False
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(13, 63)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(64, 13)
        Me.lblDescription.TabIndex = 3
        Me.lblDescription.Text = "Description"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(39, 43)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(38, 13)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "Name"
        '
        'txtProjectStatus
        '
        Me.txtProjectStatus.Location = New System.Drawing.Point(79, 40)
        Me.txtProjectStatus.Name = "txtProjectStatus"
        Me.txtProjectStatus.Size = New System.Drawing.Size(166, 20)
        Me.txtProjectStatus.TabIndex = 44
        Me.txtProjectStatus.Tag = ""
        Me.txtProjectStatus.Text = ""
        Me.txtProjectStatus.XAllowSpace = True
        Me.txtProjectStatus.XDisplayMessage = False
        Me.txtProjectStatus.XDoNotAllowDots = False
        Me.txtProjectStatus.XDoNotAllowDoubleQuote = False
        Me.txtProjectStatus.XDoNotAllowSingleQuote = False
        Me.txtProjectStatus.XFillZeros = True
        Me.txtProjectStatus.XMandatoryField = "Name cannot be blank."
        Me.txtProjectStatus.XWhatsThisText = Nothing
        Me.txtProjectStatus.XWidth = 0
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(79, 60)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(206, 20)
        Me.txtDescription.TabIndex = 45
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
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.[Percent], 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.[Percent], 50.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, -33)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'frmProjectStatus
        '
        Me.ClientSize = New System.Drawing.Size(288, 179)
        Me.ControlBox = True
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtProjectStatus)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmProjectStatus"
        Me.Text = "Project Status"
        Me.Panel2.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#Region "Windows Form Designer generated code "
    Private WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents GridControl1 As GridExtensions.DataEntryGrid
    Private WithEvents txtProjectStatus As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtDescription As Landevel.UI.XpTextBoxFilter
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
#End Region

End Class
