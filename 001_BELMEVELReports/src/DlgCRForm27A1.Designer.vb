Partial Class DlgCRForm27A1
    Inherits BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageAdv1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents cmbState As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents txtEmail As Landevel.UI.XpTextBox
    Friend WithEvents txtTelephone As Landevel.UI.XpTextBox
    Friend WithEvents txtPincode As Landevel.UI.XpTextBox
    Friend WithEvents txtTown As Landevel.UI.XpTextBox
    Friend WithEvents txtArea As Landevel.UI.XpTextBox
    Friend WithEvents txtRoad As Landevel.UI.XpTextBox
    Friend WithEvents txtBuilding As Landevel.UI.XpTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFlat As Landevel.UI.XpTextBox
    Friend WithEvents cmbFormtype As Landevel.UI.XpComboBox
    Friend WithEvents txtDateOfReport As BELMEVEL.UI.Controls.TallyDateBlank
    Friend WithEvents txtPlace As Landevel.UI.XpTextBox
    Friend WithEvents txtOtherInformation As Landevel.UI.XpTextBox
    Friend WithEvents txtNoOfAnnexures As Landevel.UI.XpTextBox
    Friend WithEvents txtPreviousReceipt As Landevel.UI.XpTextBox
    Friend WithEvents txtDateTill As BELMEVEL.UI.Controls.TallyDateBlank
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.TabPageAdv1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.cmbState = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.txtEmail = New Landevel.UI.XpTextBox
        Me.txtTelephone = New Landevel.UI.XpTextBox
        Me.txtPincode = New Landevel.UI.XpTextBox
        Me.txtTown = New Landevel.UI.XpTextBox
        Me.txtArea = New Landevel.UI.XpTextBox
        Me.txtRoad = New Landevel.UI.XpTextBox
        Me.txtBuilding = New Landevel.UI.XpTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtDateTill = New BELMEVEL.UI.Controls.TallyDateBlank
        Me.txtPreviousReceipt = New Landevel.UI.XpTextBox
        Me.txtNoOfAnnexures = New Landevel.UI.XpTextBox
        Me.txtOtherInformation = New Landevel.UI.XpTextBox
        Me.txtPlace = New Landevel.UI.XpTextBox
        Me.txtDateOfReport = New BELMEVEL.UI.Controls.TallyDateBlank
        Me.cmbFormtype = New Landevel.UI.XpComboBox
        Me.txtFlat = New Landevel.UI.XpTextBox
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageAdv1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.BorderSide = System.Windows.Forms.Border3DSide.Bottom
        Me.TabControlExt2.Controls.Add(Me.TabPageAdv1)
        Me.TabControlExt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlExt2.FocusOnTabClick = False
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlExt2.ShowTabs = True
        Me.TabControlExt2.Size = New System.Drawing.Size(488, 417)
        Me.TabControlExt2.TabIndex = 0
        Me.TabControlExt2.TabLayoutStyle = Syncfusion.Windows.Forms.Tools.TabLayoutStyle.Scroll
        '
        'TabPageExt1
        '
        Me.TabPageExt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 29)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(486, 387)
        Me.TabPageExt1.TabIndex = 1
        Me.TabPageExt1.Text = "Data Fields"
        '
        'TabPageAdv1
        '
        Me.TabPageAdv1.Controls.Add(Me.cmbState)
        Me.TabPageAdv1.Controls.Add(Me.txtEmail)
        Me.TabPageAdv1.Controls.Add(Me.txtTelephone)
        Me.TabPageAdv1.Controls.Add(Me.txtPincode)
        Me.TabPageAdv1.Controls.Add(Me.txtTown)
        Me.TabPageAdv1.Controls.Add(Me.txtArea)
        Me.TabPageAdv1.Controls.Add(Me.txtRoad)
        Me.TabPageAdv1.Controls.Add(Me.txtBuilding)
        Me.TabPageAdv1.Controls.Add(Me.Label10)
        Me.TabPageAdv1.Controls.Add(Me.Label9)
        Me.TabPageAdv1.Controls.Add(Me.Label8)
        Me.TabPageAdv1.Controls.Add(Me.Label7)
        Me.TabPageAdv1.Controls.Add(Me.Label6)
        Me.TabPageAdv1.Controls.Add(Me.Label5)
        Me.TabPageAdv1.Controls.Add(Me.Label4)
        Me.TabPageAdv1.Controls.Add(Me.Label3)
        Me.TabPageAdv1.Controls.Add(Me.Label2)
        Me.TabPageAdv1.Controls.Add(Me.Label12)
        Me.TabPageAdv1.Controls.Add(Me.Label13)
        Me.TabPageAdv1.Controls.Add(Me.Label14)
        Me.TabPageAdv1.Controls.Add(Me.Label15)
        Me.TabPageAdv1.Controls.Add(Me.Label16)
        Me.TabPageAdv1.Controls.Add(Me.Label17)
        Me.TabPageAdv1.Controls.Add(Me.Label18)
        Me.TabPageAdv1.Controls.Add(Me.txtDateTill)
        Me.TabPageAdv1.Controls.Add(Me.txtPreviousReceipt)
        Me.TabPageAdv1.Controls.Add(Me.txtNoOfAnnexures)
        Me.TabPageAdv1.Controls.Add(Me.txtOtherInformation)
        Me.TabPageAdv1.Controls.Add(Me.txtPlace)
        Me.TabPageAdv1.Controls.Add(Me.txtDateOfReport)
        Me.TabPageAdv1.Controls.Add(Me.cmbFormtype)
        Me.TabPageAdv1.Controls.Add(Me.txtFlat)
        Me.TabPageAdv1.Location = New System.Drawing.Point(1, 21)
        Me.TabPageAdv1.Name = "TabPageAdv1"
        Me.TabPageAdv1.Size = New System.Drawing.Size(486, 395)
        Me.TabPageAdv1.TabIndex = 15
        Me.TabPageAdv1.Text = "Form 27A  Details"
        '
        'cmbState
        '
        Me.cmbState.DataMember = Nothing
        Me.cmbState.DataSource = Nothing
        Me.cmbState.FillFromMaster = True
        Me.cmbState.Location = New System.Drawing.Point(128, 168)
        Me.cmbState.Name = "cmbState"
        Me.cmbState.SelectedItem = Nothing
        Me.cmbState.Size = New System.Drawing.Size(152, 21)
        Me.cmbState.TabIndex = 1
        Me.cmbState.Transaction = Nothing
        '
        'txtEmail
        '
        Me.txtEmail.Enabled = False
        Me.txtEmail.Location = New System.Drawing.Point(128, 352)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(152, 21)
        Me.txtEmail.TabIndex = 3
        '
        'txtTelephone
        '
        Me.txtTelephone.Enabled = False
        Me.txtTelephone.Location = New System.Drawing.Point(128, 328)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(152, 21)
        Me.txtTelephone.TabIndex = 3
        '
        'txtPincode
        '
        Me.txtPincode.Enabled = False
        Me.txtPincode.Location = New System.Drawing.Point(128, 304)
        Me.txtPincode.Name = "txtPincode"
        Me.txtPincode.Size = New System.Drawing.Size(152, 21)
        Me.txtPincode.TabIndex = 3
        '
        'txtTown
        '
        Me.txtTown.Enabled = False
        Me.txtTown.Location = New System.Drawing.Point(128, 280)
        Me.txtTown.Name = "txtTown"
        Me.txtTown.Size = New System.Drawing.Size(152, 21)
        Me.txtTown.TabIndex = 3
        '
        'txtArea
        '
        Me.txtArea.Enabled = False
        Me.txtArea.Location = New System.Drawing.Point(128, 256)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(152, 21)
        Me.txtArea.TabIndex = 3
        '
        'txtRoad
        '
        Me.txtRoad.Enabled = False
        Me.txtRoad.Location = New System.Drawing.Point(128, 232)
        Me.txtRoad.Name = "txtRoad"
        Me.txtRoad.Size = New System.Drawing.Size(152, 21)
        Me.txtRoad.TabIndex = 3
        '
        'txtBuilding
        '
        Me.txtBuilding.Enabled = False
        Me.txtBuilding.Location = New System.Drawing.Point(128, 208)
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.Size = New System.Drawing.Size(152, 21)
        Me.txtBuilding.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 40)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "State, Pin Code & Telephone "
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Building Number"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Flat/Room Number"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Type of form (Annual/bi annual)"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Date Of Report"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Place of report"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Other information  "
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(296, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Date of receipt of last return"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(296, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Receipt No. of last return"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(296, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(176, 23)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "No of annexures attached "
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(296, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(176, 23)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Date till which taxes deposited"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 208)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 23)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Building Name"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 232)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 23)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Road / Street"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 256)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 23)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Area/Locality"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 280)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 23)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Town / City / District"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 352)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 23)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Email ID"
        '
        'txtDateTill
        '
        Me.txtDateTill.Location = New System.Drawing.Point(480, 56)
        Me.txtDateTill.Name = "txtDateTill"
        Me.txtDateTill.Size = New System.Drawing.Size(120, 20)
        Me.txtDateTill.TabIndex = 7
        '
        'txtPreviousReceipt
        '
        Me.txtPreviousReceipt.Location = New System.Drawing.Point(480, 104)
        Me.txtPreviousReceipt.MaxLength = 15
        Me.txtPreviousReceipt.Name = "txtPreviousReceipt"
        Me.txtPreviousReceipt.Size = New System.Drawing.Size(120, 21)
        Me.txtPreviousReceipt.TabIndex = 6
        '
        'txtNoOfAnnexures
        '
        Me.txtNoOfAnnexures.Location = New System.Drawing.Point(480, 80)
        Me.txtNoOfAnnexures.MaxLength = 2
        Me.txtNoOfAnnexures.Name = "txtNoOfAnnexures"
        Me.txtNoOfAnnexures.Size = New System.Drawing.Size(120, 21)
        Me.txtNoOfAnnexures.TabIndex = 5
        '
        'txtOtherInformation
        '
        Me.txtOtherInformation.Location = New System.Drawing.Point(128, 16)
        Me.txtOtherInformation.MaxLength = 150
        Me.txtOtherInformation.Multiline = True
        Me.txtOtherInformation.Name = "txtOtherInformation"
        Me.txtOtherInformation.Size = New System.Drawing.Size(352, 21)
        Me.txtOtherInformation.TabIndex = 0
        '
        'txtPlace
        '
        Me.txtPlace.Location = New System.Drawing.Point(128, 40)
        Me.txtPlace.MaxLength = 25
        Me.txtPlace.Name = "txtPlace"
        Me.txtPlace.Size = New System.Drawing.Size(352, 21)
        Me.txtPlace.TabIndex = 2
        '
        'txtDateOfReport
        '
        Me.txtDateOfReport.Location = New System.Drawing.Point(128, 64)
        Me.txtDateOfReport.Name = "txtDateOfReport"
        Me.txtDateOfReport.Size = New System.Drawing.Size(152, 20)
        Me.txtDateOfReport.TabIndex = 4
        '
        'cmbFormtype
        '
        Me.cmbFormtype.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.cmbFormtype.ListProperty = ""
        Me.cmbFormtype.Location = New System.Drawing.Point(128, 88)
        Me.cmbFormtype.MasterTableName = Nothing
        Me.cmbFormtype.Name = "cmbFormtype"
        Me.cmbFormtype.Size = New System.Drawing.Size(152, 21)
        Me.cmbFormtype.TabIndex = 13
        Me.cmbFormtype.TabStop = False
        Me.cmbFormtype.VoucherName = Nothing
        '
        'txtFlat
        '
        Me.txtFlat.Location = New System.Drawing.Point(128, 112)
        Me.txtFlat.Name = "txtFlat"
        Me.txtFlat.Size = New System.Drawing.Size(152, 21)
        Me.txtFlat.TabIndex = 3
        '
        'DlgCRForm27A1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 512)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRForm27A1"
        Me.Text = "Customize"
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageAdv1.ResumeLayout(False)
        Me.TabPageAdv1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
