<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayrollGallery
    Inherits UI.BaseScreen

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayrollGallery))
        Me.grd = New DevExpress.XtraEditors.GroupControl
        Me.rdoReports = New Landevel.UI.XpRadioButton
        Me.rdoDataEntry = New Landevel.UI.XpRadioButton
        Me.rdoMasters = New Landevel.UI.XpRadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.xpOptions = New Dashboard.Windows.Forms.XPTaskBarBox
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grd.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.Appearance.Font = New System.Drawing.Font("Arial Narrow", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.grd.Appearance.Options.UseFont = True
        Me.grd.Appearance.Options.UseTextOptions = True
        Me.grd.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(188, 0)
        Me.grd.Name = "grd"
        Me.grd.ShowCaption = False
        Me.grd.Size = New System.Drawing.Size(592, 349)
        Me.grd.TabIndex = 0
        '
        'rdoReports
        '
        Me.rdoReports.Caption = "Reports"
        Me.rdoReports.Dock = System.Windows.Forms.DockStyle.Top
        Me.rdoReports.Glyph = CType(resources.GetObject("rdoReports.Glyph"), System.Drawing.Image)
        Me.rdoReports.Location = New System.Drawing.Point(0, 0)
        Me.rdoReports.Name = "rdoReports"
        Me.rdoReports.Size = New System.Drawing.Size(143, 23)
        Me.rdoReports.TabIndex = 1
        '
        'rdoDataEntry
        '
        Me.rdoDataEntry.Caption = "Data Entry"
        Me.rdoDataEntry.Dock = System.Windows.Forms.DockStyle.Top
        Me.rdoDataEntry.Glyph = CType(resources.GetObject("rdoDataEntry.Glyph"), System.Drawing.Image)
        Me.rdoDataEntry.Location = New System.Drawing.Point(0, 23)
        Me.rdoDataEntry.Name = "rdoDataEntry"
        Me.rdoDataEntry.Size = New System.Drawing.Size(143, 23)
        Me.rdoDataEntry.TabIndex = 2
        '
        'rdoMasters
        '
        Me.rdoMasters.Caption = "Masters"
        Me.rdoMasters.Checked = True
        Me.rdoMasters.Dock = System.Windows.Forms.DockStyle.Top
        Me.rdoMasters.Glyph = CType(resources.GetObject("rdoMasters.Glyph"), System.Drawing.Image)
        Me.rdoMasters.Location = New System.Drawing.Point(0, 46)
        Me.rdoMasters.Name = "rdoMasters"
        Me.rdoMasters.Size = New System.Drawing.Size(143, 23)
        Me.rdoMasters.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.Panel1.Controls.Add(Me.xpOptions)
        Me.Panel1.Controls.Add(Me.rdoReports)
        Me.Panel1.Controls.Add(Me.rdoMasters)
        Me.Panel1.Controls.Add(Me.rdoDataEntry)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(188, 349)
        Me.Panel1.TabIndex = 2
        '
        'xpOptions
        '
        Me.xpOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xpOptions.Location = New System.Drawing.Point(0, 93)
        Me.xpOptions.Name = "xpOptions"
        Me.xpOptions.Size = New System.Drawing.Size(188, 256)
        Me.xpOptions.TabIndex = 3
        '
        'frmPayrollGallery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(780, 349)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.KeyPreview = True
        Me.Name = "frmPayrollGallery"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.grd, 0)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grd.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rdoReports As Landevel.UI.XpRadioButton
    Friend WithEvents rdoDataEntry As Landevel.UI.XpRadioButton
    Friend WithEvents rdoMasters As Landevel.UI.XpRadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents xpOptions As Dashboard.Windows.Forms.XPTaskBarBox
End Class
