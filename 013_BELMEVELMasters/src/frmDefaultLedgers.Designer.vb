Partial Friend Class frmDefaultLedgers
#Region "Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grd = New GridExtensions.DataEntryGrid
        Me.grd1 = New GridExtensions.DataEntryGrid
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Top
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(560, 160)
        '
        'grd1
        '
        Me.grd1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd1.Name = "grd1"
        '
        'frmDefaultLedgers
        '
        Me.ClientSize = New System.Drawing.Size(560, 340)
        Me.Controls.Add(Me.grd1)
        Me.Controls.Add(Me.grd)
        Me.Name = "frmDefaultLedgers"
        Me.Text = "Default Ledgers"
        Me.ResumeLayout(False)
	End Sub
	Public WithEvents grd As GridExtensions.DataEntryGrid
    Public WithEvents grd1 As GridExtensions.DataEntryGrid
#End Region
End Class
