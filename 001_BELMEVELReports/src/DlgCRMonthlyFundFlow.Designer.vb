Imports Syncfusion.Windows.Forms.Tools
Imports Landevel.UI
Imports BELMEVEL.UI.Controls

Partial Class DlgCRMonthlyFundFlow
    Inherits BaseDlgReportCustomize

#Region ""
    Friend WithEvents TabControlExt2 As TabControlAdv
    Friend WithEvents TabPageExt1 As TabPageAdv
    Friend WithEvents cboPeriodicity As AutoCompleteCombo
    Private WithEvents chkAverage As XpCheckBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboLedgerGroup As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboBankLedger As BELMEVEL.UI.Controls.AutoCompleteCombo
#End Region

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DlgCRMonthlyFundFlow))
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.cboBankLedger = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboBankLedger.Name = "cboBankLedger"
        Me.TabPageExt1.Controls.Add(Me.cboBankLedger)
        Me.cboLedgerGroup = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboLedgerGroup.Name = "cboLedgerGroup"
        Me.TabPageExt1.Controls.Add(Me.cboLedgerGroup)
        Me.cboPeriodicity = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkAverage = New Landevel.UI.XpCheckBox()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabControlExt2.ImageList = Nothing
        Me.TabControlExt2.Location = New System.Drawing.Point(8, 184)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.PropertiesDialogBox = True
        Me.TabControlExt2.Size = New System.Drawing.Size(312, 80)
        Me.TabControlExt2.TabCornerBorderSkinPainter = Nothing
        Me.TabControlExt2.TabIndex = 7
        Me.TabControlExt2.TabListButtonToolTip = Nothing
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.cboPeriodicity)
        Me.TabPageExt1.Location = New System.Drawing.Point(4, 26)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(304, 50)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = " Periodicity ..."
        '
        'cboPeriodicity
        '
        Me.cboPeriodicity.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.cboPeriodicity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cboPeriodicity.Location = New System.Drawing.Point(1, 8)
        Me.cboPeriodicity.Name = "cboPeriodicity"
        Me.cboPeriodicity.Size = New System.Drawing.Size(298, 21)
        Me.cboPeriodicity.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(2, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(322, 2)
        Me.Label1.TabIndex = 8
        '
        'chkAverage
        '
        Me.chkAverage.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.chkAverage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAverage.Location = New System.Drawing.Point(8, 272)
        Me.chkAverage.Name = "chkAverage"
        Me.chkAverage.Size = New System.Drawing.Size(232, 16)
        Me.chkAverage.TabIndex = 10
        Me.chkAverage.Text = " Average Figures based on Total Days in Period"
        '
        'DlgCRMonthlyFundFlow
        '
        Me.Controls.Add(Me.chkAverage)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "DlgCRMonthlyFundFlow"
        Me.OBJ_ID = Nothing
        Me.SCREEN_NAME = Nothing
        Me.Text = "Monthly Fund Flow Parameters..."
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

#Region ""

    '' Created the dispose method to dispose the variable
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)

        If disposing Then
            If Not Me.TabControlExt2 Is Nothing Then
                Me.TabControlExt2.Dispose()
                Me.TabControlExt2 = Nothing
            End If

            If Not Me.TabPageExt1 Is Nothing Then
                Me.TabPageExt1.Dispose()
                Me.TabPageExt1 = Nothing
            End If

            If Not Me.cboPeriodicity Is Nothing Then
                Me.cboPeriodicity.Dispose()
                Me.cboPeriodicity = Nothing
            End If

            If Not Me.Label1 Is Nothing Then
                Me.Label1.Dispose()
                Me.Label1 = Nothing
            End If

            If Not Me.chkAverage Is Nothing Then
                Me.chkAverage.Dispose()
                Me.chkAverage = Nothing
            End If
        End If
    End Sub

#End Region

End Class
