<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChallanSummary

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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Grd As GridExtensions.DataEntryGrid

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmChallanSummary))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.Grd = New GridExtensions.DataEntryGrid
		Me.Panel1.SuspendLayout()
		CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.ClientSize = New System.Drawing.Size(632, 335)
		Me.Text = "Bill & Challan Summary"
		Me.ToolTip1.Active = True
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.BackColor = System.Drawing.SystemColors.Control
		Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Panel1.Size = New System.Drawing.Size(632, 335)
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.TabIndex = 0
		Me.Panel1.Name = "Panel1"
		Me.Grd.Size = New System.Drawing.Size(611, 329)
		Me.Grd.Location = New System.Drawing.Point(7, 6)
		Me.Grd.TabIndex = 1
		Me.Grd.Name = "Grd"
		Me.Controls.Add(Panel1)
		Me.Panel1.Controls.Add(Grd)
		Me.Panel1.ResumeLayout(False)
		CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
