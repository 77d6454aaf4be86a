<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRForm27A
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.designTimeTabTypeLoader = New Syncfusion.Reflection.TypeLoader(Me.components)
        Me.TabControl1 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPage1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.txtEndDate = New BELMEVEL.UI.Controls.TallyDate
        Me.TabPage2 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.txtOtherInformation = New Landevel.UI.XpTextBox
        Me.txtNoOfAnnexures = New Landevel.UI.XpTextBox
        Me.txtPreviousReceipt = New Landevel.UI.XpTextBox
        Me.txtDateTill = New BELMEVEL.UI.Controls.TallyDateBlank
        Me.txtPlace = New Landevel.UI.XpTextBox
        Me.txtDateOfReport = New BELMEVEL.UI.Controls.TallyDateBlank
        Me.cmbFormtype = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.txtStartDate = New BELMEVEL.UI.Controls.TallyDate
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFlat = New Landevel.UI.XpTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtBuilding = New Landevel.UI.XpTextBox
        Me.txtRoad = New Landevel.UI.XpTextBox
        Me.txtArea = New Landevel.UI.XpTextBox
        Me.txtTown = New Landevel.UI.XpTextBox
        Me.txtPincode = New Landevel.UI.XpTextBox
        Me.txtTelephone = New Landevel.UI.XpTextBox
        Me.txtEmail = New Landevel.UI.XpTextBox
        Me.cmbState = New BELMEVEL.UI.Controls.AutoCompleteCombo
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(375, 275)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 80
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.CausesValidation = False
        Me.btnCancel.Location = New System.Drawing.Point(454, 275)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 85
        Me.btnCancel.Text = "Cancel"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = Syncfusion.Windows.Forms.Tools.TabAppearance.OfficeXP
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 1
        Me.TabControl1.Size = New System.Drawing.Size(537, 272)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabLineColor = System.Drawing.SystemColors.ControlDark
        Me.TabControl1.ThemesEnabled = True
        '
        'TabPage1
        '
        Me.TabPage1.Brush = Nothing
        Me.TabPage1.Controls.Add(Me.txtEndDate)
        Me.TabPage1.Controls.Add(Me.txtStartDate)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtFlat)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtBuilding)
        Me.TabPage1.Controls.Add(Me.txtRoad)
        Me.TabPage1.Controls.Add(Me.txtArea)
        Me.TabPage1.Controls.Add(Me.txtTown)
        Me.TabPage1.Controls.Add(Me.txtPincode)
        Me.TabPage1.Controls.Add(Me.txtTelephone)
        Me.TabPage1.Controls.Add(Me.txtEmail)
        Me.TabPage1.Controls.Add(Me.cmbState)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.ShowCloseButton = True
        Me.TabPage1.Size = New System.Drawing.Size(535, 251)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Form Header"
        Me.TabPage1.ThemesEnabled = True
        '
        'txtEndDate
        '
        Me.txtEndDate.AllowSPCharInput = True
        Me.txtEndDate.DataType = System.Type.[GetType]("System.DateTime")
        Me.txtEndDate.DisplayFormat = "dd-MMM-yyyy"
        Me.txtEndDate.DisplayNullDate = True
        Me.txtEndDate.Location = New System.Drawing.Point(464, 213)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.NullValue = True
        Me.txtEndDate.Size = New System.Drawing.Size(56, 20)
        Me.txtEndDate.TabIndex = 78
        Me.txtEndDate.Tag = "{NoClear}"
        '
        'TabPage2
        '
        Me.TabPage2.Brush = Nothing
        Me.TabPage2.Controls.Add(Me.txtOtherInformation)
        Me.TabPage2.Controls.Add(Me.txtNoOfAnnexures)
        Me.TabPage2.Controls.Add(Me.txtPreviousReceipt)
        Me.TabPage2.Controls.Add(Me.txtDateTill)
        Me.TabPage2.Controls.Add(Me.txtPlace)
        Me.TabPage2.Controls.Add(Me.txtDateOfReport)
        Me.TabPage2.Controls.Add(Me.cmbFormtype)
        Me.TabPage2.Location = New System.Drawing.Point(1, 20)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.ShowCloseButton = True
        Me.TabPage2.Size = New System.Drawing.Size(535, 251)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Invoice"
        Me.TabPage2.ThemesEnabled = True
        '
        'txtOtherInformation
        '
        Me.txtOtherInformation.Location = New System.Drawing.Point(8, 8)
        Me.txtOtherInformation.Multiline = True
        Me.txtOtherInformation.Name = "txtOtherInformation"
        Me.txtOtherInformation.Size = New System.Drawing.Size(200, 100)
        Me.txtOtherInformation.TabIndex = 0
        Me.txtOtherInformation.Tag = "firstfocus"
        '
        'txtNoOfAnnexures
        '
        Me.txtNoOfAnnexures.Location = New System.Drawing.Point(216, 104)
        Me.txtNoOfAnnexures.MaxLength = 16
        Me.txtNoOfAnnexures.Name = "txtNoOfAnnexures"
        Me.txtNoOfAnnexures.Size = New System.Drawing.Size(200, 20)
        Me.txtNoOfAnnexures.TabIndex = 0
        '
        'txtPreviousReceipt
        '
        Me.txtPreviousReceipt.Location = New System.Drawing.Point(216, 128)
        Me.txtPreviousReceipt.MaxLength = 16
        Me.txtPreviousReceipt.Name = "txtPreviousReceipt"
        Me.txtPreviousReceipt.Size = New System.Drawing.Size(200, 20)
        Me.txtPreviousReceipt.TabIndex = 0
        '
        'txtDateTill
        '
        Me.txtDateTill.AllowSPCharInput = True
        Me.txtDateTill.DataType = System.Type.[GetType]("System.DateTime")
        Me.txtDateTill.DisplayFormat = "dd-MMM-yyyy"
        Me.txtDateTill.DisplayNullDate = True
        Me.txtDateTill.Location = New System.Drawing.Point(216, 80)
        Me.txtDateTill.Mask = "&00-&CLL-0000"
        Me.txtDateTill.Name = "txtDateTill"
        Me.txtDateTill.Size = New System.Drawing.Size(200, 20)
        Me.txtDateTill.TabIndex = 0
        Me.txtDateTill.Tag = "firstfocus"
        '
        'txtPlace
        '
        Me.txtPlace.Location = New System.Drawing.Point(216, 8)
        Me.txtPlace.MaxLength = 32
        Me.txtPlace.Name = "txtPlace"
        Me.txtPlace.Size = New System.Drawing.Size(200, 20)
        Me.txtPlace.TabIndex = 0
        Me.txtPlace.Tag = "firstfocus"
        '
        'txtDateOfReport
        '
        Me.txtDateOfReport.AllowSPCharInput = True
        Me.txtDateOfReport.DataType = System.Type.[GetType]("System.DateTime")
        Me.txtDateOfReport.DisplayFormat = "dd-MMM-yyyy"
        Me.txtDateOfReport.DisplayNullDate = True
        Me.txtDateOfReport.Location = New System.Drawing.Point(216, 32)
        Me.txtDateOfReport.Mask = "&00-&CLL-0000"
        Me.txtDateOfReport.Name = "txtDateOfReport"
        Me.txtDateOfReport.Size = New System.Drawing.Size(200, 20)
        Me.txtDateOfReport.TabIndex = 0
        Me.txtDateOfReport.Tag = "firstfocus"
        '
        'cmbFormtype
        '
        Me.cmbFormtype.AutoCompleteMode = BELMEVEL.UI.Controls.ComboAutoCompleteMode.None
        Me.cmbFormtype.ContextMenu = Nothing
        Me.cmbFormtype.DisplayMember = Nothing
        Me.cmbFormtype.DropDownWidth = 200
        Me.cmbFormtype.ForeColor = System.Drawing.Color.Black
        Me.cmbFormtype.Location = New System.Drawing.Point(216, 56)
        Me.cmbFormtype.Name = "cmbFormtype"
        Me.cmbFormtype.Size = New System.Drawing.Size(200, 21)
        Me.cmbFormtype.TabIndex = 0
        Me.cmbFormtype.Tag = "firstfocus"
        Me.cmbFormtype.TallyBorder = True
        Me.cmbFormtype.ValueMember = Nothing
        '
        'txtStartDate
        '
        Me.txtStartDate.AllowSPCharInput = True
        Me.txtStartDate.DataType = System.Type.[GetType]("System.DateTime")
        Me.txtStartDate.DisplayFormat = "dd-MMM-yyyy"
        Me.txtStartDate.DisplayNullDate = True
        Me.txtStartDate.Location = New System.Drawing.Point(464, 165)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.NullValue = True
        Me.txtStartDate.Size = New System.Drawing.Size(56, 20)
        Me.txtStartDate.TabIndex = 63
        Me.txtStartDate.Tag = "{NoClear}"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(363, 213)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 16)
        Me.Label18.TabIndex = 77
        Me.Label18.Text = "(to)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(303, 165)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(164, 16)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "(from)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(3, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(117, 13)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "Name of Form"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(379, 188)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 69
        Me.Label15.Text = "Other Information"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(3, 188)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 13)
        Me.Label14.TabIndex = 71
        Me.Label14.Text = "Particulars of City, Town"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(380, 165)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 16)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "Date Range"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(379, 141)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 59
        Me.Label12.Text = "Telephone"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(379, 117)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Email"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(3, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 13)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Address of the Firm"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFlat
        '
        Me.txtFlat.Location = New System.Drawing.Point(124, 16)
        Me.txtFlat.Name = "txtFlat"
        Me.txtFlat.Size = New System.Drawing.Size(395, 20)
        Me.txtFlat.TabIndex = 0
        Me.txtFlat.Tag = "firstfocus"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Maroon
        Me.Label10.Location = New System.Drawing.Point(3, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 13)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "Particulars of State"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(3, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Particulars of Pin Code"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(3, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 13)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "Telephone Number"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(3, 163)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Email Address"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(3, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "Particulars of Building"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(3, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Flat"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(3, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "No"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(3, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Road"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(3, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Area"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBuilding
        '
        Me.txtBuilding.Location = New System.Drawing.Point(124, 63)
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.Size = New System.Drawing.Size(395, 20)
        Me.txtBuilding.TabIndex = 10
        '
        'txtRoad
        '
        Me.txtRoad.Location = New System.Drawing.Point(35, 64)
        Me.txtRoad.Name = "txtRoad"
        Me.txtRoad.Size = New System.Drawing.Size(172, 20)
        Me.txtRoad.TabIndex = 20
        '
        'txtArea
        '
        Me.txtArea.Location = New System.Drawing.Point(35, 88)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(172, 20)
        Me.txtArea.TabIndex = 30
        '
        'txtTown
        '
        Me.txtTown.Location = New System.Drawing.Point(124, 39)
        Me.txtTown.Name = "txtTown"
        Me.txtTown.Size = New System.Drawing.Size(172, 20)
        Me.txtTown.TabIndex = 60
        '
        'txtPincode
        '
        Me.txtPincode.Location = New System.Drawing.Point(124, 112)
        Me.txtPincode.Name = "txtPincode"
        Me.txtPincode.Size = New System.Drawing.Size(172, 20)
        Me.txtPincode.TabIndex = 90
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(124, 136)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(172, 20)
        Me.txtTelephone.TabIndex = 100
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(124, 160)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(172, 20)
        Me.txtEmail.TabIndex = 102
        '
        'cmbState
        '
        Me.cmbState.AutoCompleteMode = BELMEVEL.UI.Controls.ComboAutoCompleteMode.None
        Me.cmbState.ContextMenu = Nothing
        Me.cmbState.DisplayMember = Nothing
        Me.cmbState.DropDownWidth = 172
        Me.cmbState.ForeColor = System.Drawing.Color.Black
        Me.cmbState.Location = New System.Drawing.Point(124, 86)
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Size = New System.Drawing.Size(172, 21)
        Me.cmbState.TabIndex = 40
        Me.cmbState.Tag = ""
        Me.cmbState.TallyBorder = True
        Me.cmbState.ValueMember = Nothing
        '
        'DlgCRForm27A
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(537, 302)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.MaximizeBox = False
        Me.Name = "DlgCRForm27A"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form 27A"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPage1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents TabPage2 As Syncfusion.Windows.Forms.Tools.TabPageAdv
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
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtStartDate As BELMEVEL.UI.Controls.TallyDate
    Friend WithEvents cmbFormtype As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents txtDateOfReport As BELMEVEL.UI.Controls.TallyDateBlank
    Friend WithEvents txtPlace As Landevel.UI.XpTextBox
    Friend WithEvents txtOtherInformation As Landevel.UI.XpTextBox
    Friend WithEvents txtNoOfAnnexures As Landevel.UI.XpTextBox
    Friend WithEvents txtPreviousReceipt As Landevel.UI.XpTextBox
    Friend WithEvents txtDateTill As BELMEVEL.UI.Controls.TallyDateBlank
    Friend WithEvents txtEndDate As BELMEVEL.UI.Controls.TallyDate
    Friend WithEvents designTimeTabTypeLoader As Syncfusion.Reflection.TypeLoader
End Class
