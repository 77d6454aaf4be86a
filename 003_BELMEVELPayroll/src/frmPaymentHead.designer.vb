Partial Class frmPaymentHead
    Inherits MasterBaseNew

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

    Public WithEvents frameNew As System.Windows.Forms.Panel
    Friend WithEvents lblTaxAmt As System.Windows.Forms.Label
    Private WithEvents txtTax As Landevel.UI.XpTextBox2
    Private WithEvents cmbSign As Landevel.UI.XpComboBox2
    Private WithEvents chkBlocked As Landevel.UI.XpCheckBox2
    Private WithEvents chkPrintable As Landevel.UI.XpCheckBox2
    Private WithEvents txtPrintName As Landevel.UI.XpTextBoxFilter2
    Private WithEvents txtAbbr As Landevel.UI.XpTextBox2
    Private WithEvents txtHeadName As Landevel.UI.XpTextBoxFilter2
    Private WithEvents frameTax As System.Windows.Forms.Panel
    Private WithEvents lblAs As System.Windows.Forms.Label
    Private WithEvents lblShort As System.Windows.Forms.Label
    Private WithEvents lblHeadName As System.Windows.Forms.Label
    Friend WithEvents ChkEsic As Landevel.UI.XpCheckBox2
    Friend WithEvents ChkPf As Landevel.UI.XpCheckBox2
    Friend WithEvents chkUseForGratuity As Landevel.UI.XpCheckBox2
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPaymentHead))
        Me.frameNew = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.chkUseForGratuity = New Landevel.UI.XpCheckBox2
        Me.ChkPf = New Landevel.UI.XpCheckBox2
        Me.ChkEsic = New Landevel.UI.XpCheckBox2
        Me.txtTax = New Landevel.UI.XpTextBox2
        Me.cmbSign = New Landevel.UI.XpComboBox2
        Me.chkBlocked = New Landevel.UI.XpCheckBox2
        Me.chkPrintable = New Landevel.UI.XpCheckBox2
        Me.txtPrintName = New Landevel.UI.XpTextBoxFilter2
        Me.txtAbbr = New Landevel.UI.XpTextBox2
        Me.txtHeadName = New Landevel.UI.XpTextBoxFilter2
        Me.lblTaxAmt = New System.Windows.Forms.Label
        Me.frameTax = New System.Windows.Forms.Panel
        Me.lblAs = New System.Windows.Forms.Label
        Me.lblShort = New System.Windows.Forms.Label
        Me.lblHeadName = New System.Windows.Forms.Label
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.frameNew.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.frameTax.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'frameNew
        '
        Me.frameNew.AccessibleDescription = Nothing
        Me.frameNew.AccessibleName = Nothing
        resources.ApplyResources(Me.frameNew, "frameNew")
        Me.frameNew.BackColor = System.Drawing.SystemColors.Control
        Me.frameNew.BackgroundImage = Nothing
        Me.frameNew.Controls.Add(Me.TableLayoutPanel1)
        Me.frameNew.Controls.Add(Me.frameTax)
        Me.frameNew.Controls.Add(Me.PanelMain)
        Me.frameNew.Controls.Add(Me.ChkEsic)
        Me.frameNew.Controls.Add(Me.ChkPf)
        Me.frameNew.Controls.Add(Me.chkUseForGratuity)
        Me.frameNew.Font = Nothing
        Me.frameNew.Name = "frameNew"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'chkUseForGratuity
        '
        Me.chkUseForGratuity.AccessibleDescription = Nothing
        Me.chkUseForGratuity.AccessibleName = Nothing
        resources.ApplyResources(Me.chkUseForGratuity, "chkUseForGratuity")
        Me.chkUseForGratuity.BackgroundImage = Nothing
        Me.chkUseForGratuity.Font = Nothing
        Me.chkUseForGratuity.Name = "chkUseForGratuity"
        Me.chkUseForGratuity.UseVisualStyleBackColor = True
        '
        'ChkPf
        '
        Me.ChkPf.AccessibleDescription = Nothing
        Me.ChkPf.AccessibleName = Nothing
        resources.ApplyResources(Me.ChkPf, "ChkPf")
        Me.ChkPf.BackgroundImage = Nothing
        Me.ChkPf.Font = Nothing
        Me.ChkPf.Name = "ChkPf"
        Me.ChkPf.UseVisualStyleBackColor = True
        '
        'ChkEsic
        '
        Me.ChkEsic.AccessibleDescription = Nothing
        Me.ChkEsic.AccessibleName = Nothing
        resources.ApplyResources(Me.ChkEsic, "ChkEsic")
        Me.ChkEsic.BackgroundImage = Nothing
        Me.ChkEsic.Font = Nothing
        Me.ChkEsic.Name = "ChkEsic"
        Me.ChkEsic.UseVisualStyleBackColor = True
        '
        'txtTax
        '
        Me.txtTax.AccessibleDescription = Nothing
        Me.txtTax.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTax, "txtTax")
        Me.txtTax.BackgroundImage = Nothing
        Me.txtTax.Font = Nothing
        Me.txtTax.Name = "txtTax"
        '
        'cmbSign
        '
        Me.cmbSign.AccessibleDescription = Nothing
        Me.cmbSign.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbSign, "cmbSign")
        Me.cmbSign.BackgroundImage = Nothing
        Me.cmbSign.Font = Nothing
        Me.cmbSign.Name = "cmbSign"
        '
        'chkBlocked
        '
        Me.chkBlocked.AccessibleDescription = Nothing
        Me.chkBlocked.AccessibleName = Nothing
        resources.ApplyResources(Me.chkBlocked, "chkBlocked")
        Me.chkBlocked.BackgroundImage = Nothing
        Me.chkBlocked.Font = Nothing
        Me.chkBlocked.Name = "chkBlocked"
        Me.chkBlocked.UseVisualStyleBackColor = True
        '
        'chkPrintable
        '
        Me.chkPrintable.AccessibleDescription = Nothing
        Me.chkPrintable.AccessibleName = Nothing
        resources.ApplyResources(Me.chkPrintable, "chkPrintable")
        Me.chkPrintable.BackgroundImage = Nothing
        Me.chkPrintable.Font = Nothing
        Me.chkPrintable.Name = "chkPrintable"
        Me.chkPrintable.UseVisualStyleBackColor = True
        '
        'txtPrintName
        '
        Me.txtPrintName.AccessibleDescription = Nothing
        Me.txtPrintName.AccessibleName = Nothing
        resources.ApplyResources(Me.txtPrintName, "txtPrintName")
        Me.txtPrintName.BackgroundImage = Nothing
        Me.txtPrintName.Font = Nothing
        Me.txtPrintName.Name = "txtPrintName"
        '
        'txtAbbr
        '
        Me.txtAbbr.AccessibleDescription = Nothing
        Me.txtAbbr.AccessibleName = Nothing
        resources.ApplyResources(Me.txtAbbr, "txtAbbr")
        Me.txtAbbr.BackgroundImage = Nothing
        Me.txtAbbr.ContextMenuStrip = Nothing
        Me.txtAbbr.Font = Nothing
        Me.txtAbbr.Name = "txtAbbr"
        '
        'txtHeadName
        '
        Me.txtHeadName.AccessibleDescription = Nothing
        Me.txtHeadName.AccessibleName = Nothing
        resources.ApplyResources(Me.txtHeadName, "txtHeadName")
        Me.txtHeadName.BackColor = System.Drawing.SystemColors.Window
        Me.txtHeadName.BackgroundImage = Nothing
        Me.txtHeadName.ContextMenuStrip = Nothing
        Me.txtHeadName.Font = Nothing
        Me.txtHeadName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHeadName.Name = "txtHeadName"
        '
        'lblTaxAmt
        '
        Me.lblTaxAmt.AccessibleDescription = Nothing
        Me.lblTaxAmt.AccessibleName = Nothing
        resources.ApplyResources(Me.lblTaxAmt, "lblTaxAmt")
        Me.lblTaxAmt.Name = "lblTaxAmt"
        '
        'frameTax
        '
        Me.frameTax.AccessibleDescription = Nothing
        Me.frameTax.AccessibleName = Nothing
        resources.ApplyResources(Me.frameTax, "frameTax")
        Me.frameTax.BackgroundImage = Nothing
        Me.frameTax.Controls.Add(Me.lblTaxAmt)
        Me.frameTax.Controls.Add(Me.txtTax)
        Me.frameTax.Controls.Add(Me.cmbSign)
        Me.frameTax.Controls.Add(Me.lblAs)
        Me.frameTax.Controls.Add(Me.lblShort)
        Me.frameTax.Font = Nothing
        Me.frameTax.Name = "frameTax"
        '
        'lblAs
        '
        Me.lblAs.AccessibleDescription = Nothing
        Me.lblAs.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAs, "lblAs")
        Me.lblAs.Name = "lblAs"
        '
        'lblShort
        '
        Me.lblShort.AccessibleDescription = Nothing
        Me.lblShort.AccessibleName = Nothing
        resources.ApplyResources(Me.lblShort, "lblShort")
        Me.lblShort.Name = "lblShort"
        '
        'lblHeadName
        '
        Me.lblHeadName.AccessibleDescription = Nothing
        Me.lblHeadName.AccessibleName = Nothing
        resources.ApplyResources(Me.lblHeadName, "lblHeadName")
        Me.lblHeadName.Name = "lblHeadName"
        '
        'PanelMain
        '
        Me.PanelMain.AccessibleDescription = Nothing
        Me.PanelMain.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelMain, "PanelMain")
        Me.PanelMain.BackgroundImage = Nothing
        Me.PanelMain.Controls.Add(Me.lblHeadName)
        Me.PanelMain.Controls.Add(Me.txtHeadName)
        Me.PanelMain.Controls.Add(Me.txtAbbr)
        Me.PanelMain.Controls.Add(Me.chkPrintable)
        Me.PanelMain.Controls.Add(Me.txtPrintName)
        Me.PanelMain.Controls.Add(Me.chkBlocked)
        Me.PanelMain.Font = Nothing
        Me.PanelMain.Name = "PanelMain"
        '
        'frmPaymentHead
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.ControlBox = False
        Me.Controls.Add(Me.frameNew)
        Me.Font = Nothing
        Me.Icon = Nothing
        Me.KeyPreview = True
        Me.Name = "frmPaymentHead"
        Me.SetLabel = ""
        Me.SetType = CType(-1, BELMEVEL.Common.SetNumberType)
        Me.ShowInTaskbar = False
        Me.Status = BELMEVEL.Common.FormStatus.Add
        Me.frameNew.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.frameTax.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
