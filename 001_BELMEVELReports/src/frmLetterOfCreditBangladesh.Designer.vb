Partial Class frmLetterOfCreditBangladesh
    Inherits BELMEVEL.Reports.BaseReports

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLetterOfCreditBangladesh))
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.pnlGridContainer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlGridContainer.Location = New System.Drawing.Point(8, 64)
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.Size = New System.Drawing.Size(624, 248)
        Me.pnlGridContainer.TabIndex = 1
        '
        'frmLetterOfCreditBangladesh
        '
        Me.ClientSize = New System.Drawing.Size(777, 341)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLetterOfCreditBangladesh"
        Me.ReportTitle = " "
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
End Class
