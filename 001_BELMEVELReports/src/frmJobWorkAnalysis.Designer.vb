<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJobWorkAnalysis
    Inherits BaseReports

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.lblAutoColumn = New System.Windows.Forms.Label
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
        'frmJobWorkAnalysis
        '
        Me.ClientSize = New System.Drawing.Size(782, 326)
        Me.Controls.Add(Me.lblAutoColumn)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmJobWorkAnalysis"
        Me.ReportTitle = "Jobworker Summary"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel


    Public WithEvents grd As GridExtensions.MyGridControl
    Friend WithEvents lblAutoColumn As System.Windows.Forms.Label
End Class
