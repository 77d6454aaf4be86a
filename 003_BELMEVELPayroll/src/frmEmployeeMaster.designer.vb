<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeMaster
    Inherits MasterBaseNew

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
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
    ''' <summary>
    ''' The header (Panel1: name, number, joining date and the lists the employee is placed in) and
    ''' the tabs of general, personal and class details. Each input's Tag is the EmployeeMaster
    ''' column it is stored in.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.Bar1.BarName = "Bar1"
        Me.Bar1.Text = "Bar1"
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel With {.Name = "Panel1"}
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl With {.Name = "XtraTabControl1", .Size = New System.Drawing.Size(620, 360)}
        Me.TabGeneralInfo = New DevExpress.XtraTab.XtraTabPage With {.Name = "TabGeneralInfo", .Text = "General"}
        Me.XtraTabControl1.TabPages.Add(Me.TabGeneralInfo)
        Me.TabPersonalInfo = New DevExpress.XtraTab.XtraTabPage With {.Name = "TabPersonalInfo", .Text = "Personal"}
        Me.XtraTabControl1.TabPages.Add(Me.TabPersonalInfo)
        Me.TabClassInfo = New DevExpress.XtraTab.XtraTabPage With {.Name = "TabClassInfo", .Text = "Class"}
        Me.XtraTabControl1.TabPages.Add(Me.TabClassInfo)
        Me.TableLayoutPanel1 = DesignerRows.NewTable("TableLayoutPanel1", Me.TabGeneralInfo)
        Me.TableLayoutPanel2 = DesignerRows.NewTable("TableLayoutPanel2", Me.TabPersonalInfo)
        Me.Label1 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label1", .Text = "Name"}
        Me.txtFirst = New Landevel.UI.XpTextBoxFilter2 With {.Name = "txtFirst", .Tag = "FullName"}
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtFirst)
        Me.Label18 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label18", .Text = "Employee No."}
        Me.TxtEmpNo = New Landevel.UI.XpTextBox2 With {.Name = "TxtEmpNo", .Tag = "EmployeeID"}
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.TxtEmpNo)
        Me.Label7 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label7", .Text = "Joining Date"}
        Me.dtJoiningDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtJoiningDate", .Tag = "JoinDate"}
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.dtJoiningDate)
        Me.lblDesig = New DevExpress.XtraEditors.LabelControl With {.Name = "lblDesig", .Text = "Designation"}
        Me.cmbDesignation = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbDesignation", .Tag = "DesignationID"}
        Me.Panel1.Controls.Add(Me.lblDesig)
        Me.Panel1.Controls.Add(Me.cmbDesignation)
        Me.lblCategory = New DevExpress.XtraEditors.LabelControl With {.Name = "lblCategory", .Text = "Category"}
        Me.cmbCategory = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbCategory", .Tag = "CategoryID"}
        Me.Panel1.Controls.Add(Me.lblCategory)
        Me.Panel1.Controls.Add(Me.cmbCategory)
        Me.lblDept = New DevExpress.XtraEditors.LabelControl With {.Name = "lblDept", .Text = "Department"}
        Me.cmbDept = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbDept", .Tag = "DeptID"}
        Me.Panel1.Controls.Add(Me.lblDept)
        Me.Panel1.Controls.Add(Me.cmbDept)
        Me.lblGrade = New DevExpress.XtraEditors.LabelControl With {.Name = "lblGrade", .Text = "Grade"}
        Me.cmbGrade = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbGrade", .Tag = "GradeID"}
        Me.Panel1.Controls.Add(Me.lblGrade)
        Me.Panel1.Controls.Add(Me.cmbGrade)
        Me.lblLocation = New DevExpress.XtraEditors.LabelControl With {.Name = "lblLocation", .Text = "Location"}
        Me.cmbLocation = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbLocation", .Tag = "LocationID"}
        Me.Panel1.Controls.Add(Me.lblLocation)
        Me.Panel1.Controls.Add(Me.cmbLocation)
        Me.Label23 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label23", .Text = "Work Status"}
        Me.cmbWorkStatus = New Landevel.UI.XpComboBox2 With {.Name = "cmbWorkStatus", .Tag = "WorkStatus"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.Label23, Me.cmbWorkStatus)
        Me.Label8 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label8", .Text = "Confirmation Date"}
        Me.dtConfirmDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtConfirmDate", .Tag = "ConfirmDate"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.Label8, Me.dtConfirmDate)
        Me.lblRetireDate = New DevExpress.XtraEditors.LabelControl With {.Name = "lblRetireDate", .Text = "Retirement Date"}
        Me.dtRetireDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtRetireDate", .Tag = "RetireDate"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.lblRetireDate, Me.dtRetireDate)
        Me.lblLeftDate = New DevExpress.XtraEditors.LabelControl With {.Name = "lblLeftDate", .Text = "Left Date"}
        Me.dtLeftDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtLeftDate", .Tag = "LeftDate"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.lblLeftDate, Me.dtLeftDate)
        Me.lblWOName = New DevExpress.XtraEditors.LabelControl With {.Name = "lblWOName", .Text = "Weekly Off"}
        Me.cmbWOName = New Landevel.UI.XpLookUpComboBox With {.Name = "cmbWOName", .Tag = "WeeklyOffID"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.lblWOName, Me.cmbWOName)
        Me.lblPayment = New DevExpress.XtraEditors.LabelControl With {.Name = "lblPayment", .Text = "Payment"}
        Me.cmbPayment = New Landevel.UI.XpComboBox2 With {.Name = "cmbPayment", .Tag = "Payment"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.lblPayment, Me.cmbPayment)
        Me.Label20 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label20", .Text = "Mode of Payment"}
        Me.cmbPayMode = New Landevel.UI.XpComboBox2 With {.Name = "cmbPayMode", .Tag = "ModeOfPayment"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.Label20, Me.cmbPayMode)
        Me.Label5 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label5", .Text = "Bank"}
        Me.txtBankName = New Landevel.UI.XpTextBox2 With {.Name = "txtBankName", .Tag = "BankName"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.Label5, Me.txtBankName)
        Me.Label9 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label9", .Text = "Branch"}
        Me.txtBranch = New Landevel.UI.XpTextBox2 With {.Name = "txtBranch", .Tag = "Branch"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.Label9, Me.txtBranch)
        Me.Label3 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label3", .Text = "Account No."}
        Me.txtAccountNo = New Landevel.UI.XpTextBox2 With {.Name = "txtAccountNo", .Tag = "AccountNo"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.Label3, Me.txtAccountNo)
        Me.Label16 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label16", .Text = "PF No."}
        Me.txtPfNo = New Landevel.UI.XpTextBox2 With {.Name = "txtPfNo", .Tag = "PFNo"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.Label16, Me.txtPfNo)
        Me.Label17 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label17", .Text = "ESIC No."}
        Me.txtEsicNo = New Landevel.UI.XpTextBox2 With {.Name = "txtEsicNo", .Tag = "ESICNo"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.Label17, Me.txtEsicNo)
        Me.Label19 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label19", .Text = "PAN No."}
        Me.txtPanNo = New Landevel.UI.XpTextBox2 With {.Name = "txtPanNo", .Tag = "PANNo"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.Label19, Me.txtPanNo)
        Me.Label21 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label21", .Text = "P. Tax No."}
        Me.txtPTaxNo = New Landevel.UI.XpTextBox2 With {.Name = "txtPTaxNo", .Tag = "PTaxNo"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.Label21, Me.txtPTaxNo)
        Me.chkConfirm = New Landevel.UI.XpCheckBox2 With {.Name = "chkConfirm", .Text = "Confirmed"}
        DesignerRows.AddRow(Me.TableLayoutPanel1, Me.chkConfirm, Nothing)
        ' Retirement and left dates apply only to a retired or left employee (cmbWorkStatus enables them).
        Me.dtRetireDate.Enabled = False
        Me.lblRetireDate.Enabled = False
        Me.dtLeftDate.Enabled = False
        Me.lblLeftDate.Enabled = False
        Me.Label10 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label10", .Text = "Birth Date"}
        Me.dtBirthDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtBirthDate", .Tag = "BirthDate"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label10, Me.dtBirthDate)
        Me.Label6 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label6", .Text = "Gender"}
        Me.cmbGender = New Landevel.UI.XpComboBox2 With {.Name = "cmbGender", .Tag = "Gender"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label6, Me.cmbGender)
        Me.Label22 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label22", .Text = "Marital Status"}
        Me.cmbMaritalStatus = New Landevel.UI.XpComboBox2 With {.Name = "cmbMaritalStatus", .Tag = "MaritalStatus"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label22, Me.cmbMaritalStatus)
        Me.Label11 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label11", .Text = "Blood Group"}
        Me.cmbBloodGroup = New Landevel.UI.XpComboBox2 With {.Name = "cmbBloodGroup", .Tag = "BloodGroup"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label11, Me.cmbBloodGroup)
        Me.Label14 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label14", .Text = "Children"}
        Me.txtChildren = New Landevel.UI.XpTextBox2 With {.Name = "txtChildren", .Tag = "NoOfChildren"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label14, Me.txtChildren)
        Me.Label4 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label4", .Text = "Phone"}
        Me.txtPhone = New Landevel.UI.XpTextBox2 With {.Name = "txtPhone", .Tag = "PhoneNo"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label4, Me.txtPhone)
        Me.Label12 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label12", .Text = "E-mail"}
        Me.TxtEmailID = New Landevel.UI.XpTextBox2 With {.Name = "TxtEmailID", .Tag = "EMailID"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label12, Me.TxtEmailID)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl With {.Name = "LabelControl1", .Text = "Address"}
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit With {.Name = "txtAddress", .Tag = "Address"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.LabelControl1, Me.txtAddress)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl With {.Name = "LabelControl2", .Text = "Permanent Address"}
        Me.txtPAddress = New DevExpress.XtraEditors.MemoEdit With {.Name = "txtPAddress", .Tag = "PermanentAddress"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.LabelControl2, Me.txtPAddress)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl With {.Name = "LabelControl3", .Text = "Passport No."}
        Me.TxtPassPortNumber = New Landevel.UI.XpTextBox2 With {.Name = "TxtPassPortNumber", .Tag = "PassportNumber"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.LabelControl3, Me.TxtPassPortNumber)
        Me.Label13 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label13", .Text = "Country of Issue"}
        Me.TxtCountryOfIssue = New Landevel.UI.XpTextBox2 With {.Name = "TxtCountryOfIssue", .Tag = "CountryOfIssue"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label13, Me.TxtCountryOfIssue)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl With {.Name = "LabelControl4", .Text = "Passport Expiry"}
        Me.dtPassportExpiryDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtPassportExpiryDate", .Tag = "PassportExpiryDate"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.LabelControl4, Me.dtPassportExpiryDate)
        Me.Label15 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label15", .Text = "Visa No."}
        Me.TxtVisaNumber = New Landevel.UI.XpTextBox2 With {.Name = "TxtVisaNumber", .Tag = "VisaNumber"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label15, Me.TxtVisaNumber)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl With {.Name = "LabelControl5", .Text = "Visa Expiry"}
        Me.dtVisaExpiryDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtVisaExpiryDate", .Tag = "VisaExpiryDate"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.LabelControl5, Me.dtVisaExpiryDate)
        Me.Label25 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label25", .Text = "Work Permit No."}
        Me.TxtWorkPermitNumber = New Landevel.UI.XpTextBox2 With {.Name = "TxtWorkPermitNumber", .Tag = "WorkPermitNumber"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label25, Me.TxtWorkPermitNumber)
        Me.Label24 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label24", .Text = "Contract Start"}
        Me.dtContractStartDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtContractStartDate", .Tag = "ContractStartDate"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label24, Me.dtContractStartDate)
        Me.Label27 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label27", .Text = "Contract End"}
        Me.dtContractEndDate = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtContractEndDate", .Tag = "ContractExpiryDate"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label27, Me.dtContractEndDate)
        Me.lblRemark = New DevExpress.XtraEditors.LabelControl With {.Name = "lblRemark", .Text = "Remark"}
        Me.txtRemark = New DevExpress.XtraEditors.MemoEdit With {.Name = "txtRemark", .Tag = "Remark"}
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.lblRemark, Me.txtRemark)
        Me.Label26 = New DevExpress.XtraEditors.LabelControl With {.Name = "Label26", .Text = "Photo"}
        Me.PictureEdit1 = New DORLEVIA.ButtonOfficeXP2 With {.Name = "PictureEdit1", .Size = New System.Drawing.Size(96, 96)}
        Me.ctxtMnPhoto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnLoadPhoto = New System.Windows.Forms.ToolStripMenuItem("Load Photo")
        Me.mnDelete = New System.Windows.Forms.ToolStripMenuItem("Delete Photo")
        Me.ctxtMnPhoto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnLoadPhoto, Me.mnDelete})
        Me.PictureEdit1.ContextMenuStrip = Me.ctxtMnPhoto
        DesignerRows.AddRow(Me.TableLayoutPanel2, Me.Label26, Me.PictureEdit1)
        Me.classGrid = New GridExtensions.DataEntryGrid With {.Name = "classGrid", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.TabClassInfo.Controls.Add(Me.classGrid)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "frmEmployeeMaster"
        Me.Text = "Employee Master"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    End Sub

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblCategory As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblLocation As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblDept As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblDesig As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblGrade As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label21 As DevExpress.XtraEditors.LabelControl
    Public WithEvents Label22 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label23 As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtBirthDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents cmbMaritalStatus As Landevel.UI.XpComboBox2
    Public WithEvents cmbWorkStatus As Landevel.UI.XpComboBox2
    Public WithEvents cmbLocation As Landevel.UI.XpLookUpComboBox
    Public WithEvents cmbDept As Landevel.UI.XpLookUpComboBox
    Public WithEvents cmbGrade As Landevel.UI.XpLookUpComboBox
    Private WithEvents Label20 As DevExpress.XtraEditors.LabelControl
    Public WithEvents cmbPayMode As Landevel.UI.XpComboBox2
    Public WithEvents txtPanNo As Landevel.UI.XpTextBox2
    Private WithEvents txtPTaxNo As Landevel.UI.XpTextBox2
    Public WithEvents txtEsicNo As Landevel.UI.XpTextBox2
    Public WithEvents txtPfNo As Landevel.UI.XpTextBox2
    Private WithEvents txtFirst As Landevel.UI.XpTextBoxFilter2
    Private WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtJoiningDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents classGrid As GridExtensions.DataEntryGrid
    Private WithEvents lblPayment As DevExpress.XtraEditors.LabelControl
    Public WithEvents cmbPayment As Landevel.UI.XpComboBox2
    Friend WithEvents cmbWOName As Landevel.UI.XpLookUpComboBox
    Private WithEvents lblWOName As DevExpress.XtraEditors.LabelControl
    Public WithEvents cmbGender As Landevel.UI.XpComboBox2
    Public WithEvents cmbDesignation As Landevel.UI.XpLookUpComboBox
    Public WithEvents dtRetireDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents dtConfirmDate As Landevel.UI.XpDateTimePicker2
    Public WithEvents Label14 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtChildren As Landevel.UI.XpTextBox2
    Public WithEvents txtPhone As Landevel.UI.XpTextBox2
    Public WithEvents lblRemark As DevExpress.XtraEditors.LabelControl
    Private WithEvents chkConfirm As Landevel.UI.XpCheckBox2
    Private WithEvents lblLeftDate As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtLeftDate As Landevel.UI.XpDateTimePicker2
    Private WithEvents lblRetireDate As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtAccountNo As Landevel.UI.XpTextBox2
    Private WithEvents txtBranch As Landevel.UI.XpTextBox2
    Private WithEvents txtBankName As Landevel.UI.XpTextBox2
    Private WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtPAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabGeneralInfo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabClassInfo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPersonalInfo As DevExpress.XtraTab.XtraTabPage
    Private WithEvents TxtEmpNo As Landevel.UI.XpTextBox2
    Private WithEvents Label13 As DevExpress.XtraEditors.LabelControl
    Public WithEvents TxtEmailID As Landevel.UI.XpTextBox2
    Private WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    Public WithEvents cmbBloodGroup As Landevel.UI.XpComboBox2
    Private WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Public WithEvents TxtVisaNumber As Landevel.UI.XpTextBox2
    Private WithEvents Label15 As DevExpress.XtraEditors.LabelControl
    Public WithEvents TxtCountryOfIssue As Landevel.UI.XpTextBox2
    Private WithEvents TxtPassPortNumber As Landevel.UI.XpTextBox2
    Friend WithEvents dtContractEndDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents dtContractStartDate As Landevel.UI.XpDateTimePicker2
    Private WithEvents Label25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtVisaExpiryDate As Landevel.UI.XpDateTimePicker2
    Private WithEvents Label24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtPassportExpiryDate As Landevel.UI.XpDateTimePicker2
    Private WithEvents Label19 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label18 As DevExpress.XtraEditors.LabelControl
    Public WithEvents TxtWorkPermitNumber As Landevel.UI.XpTextBox2
    Friend WithEvents PictureEdit1 As DORLEVIA.ButtonOfficeXP2
    Private WithEvents Label26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents Label27 As DevExpress.XtraEditors.LabelControl
    Private WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents cmbCategory As Landevel.UI.XpLookUpComboBox
    Friend WithEvents ctxtMnPhoto As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnLoadPhoto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnDelete As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Private WithEvents Label17 As DevExpress.XtraEditors.LabelControl
    ''' <summary>The bar of the record's commands (save, delete, navigation) the master mapping is given.</summary>
    Friend Bar1 As DevExpress.XtraBars.Bar
    ''' <summary>The label of the PF number input (txtPfNo).</summary>
    Private WithEvents Label16 As DevExpress.XtraEditors.LabelControl
End Class
