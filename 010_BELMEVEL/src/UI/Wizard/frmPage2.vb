' Collects a new company's details in a wizard page and keeps them in the FeatureSet object. On
' load it fills the state list from an XML file beside the program and the country list from the
' eCountry names, then copies any FeatureSet values already kept into the controls. ValidatePage
' requires a company name, and also a chosen state while the state combo is enabled. SaveData
' writes the controls back into FeatureSet, creating it when absent. NextPage records the current
' language and leads to "P3"; PreviousPage leads to "P1".
Imports BELMEVEL.DataAccess

Namespace UI.Wizard

Friend Class frmPage2
    Inherits BELMEVEL.UI.Wizard.BaseSAPage
    Implements Global.BELMEVEL.IWizardPage

#Region " Windows Form Designer generated code "


    Private Sub frmPage2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = GetApplicationTitle()
        MyBase.HelpKeyword = MyBase.AttachHelp
        ' The State code list: the states and their codes shipped beside the program
        ' (Database\States.xml); the country list: the countries a company is set up for.
        Dim states As New StateDataset
        ' The path is built from the application's base directory rather than the working
        ' directory. A missing or malformed file makes ReadXml throw, which ends this handler
        ' before the controls are filled.
        states.ReadXml(System.IO.Path.Combine(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database"), "States.xml"))
        Me.cboStateCode.Properties.DisplayMember = "Name"
        Me.cboStateCode.Properties.ValueMember = "Code"
        ' The list shows each Name, while EditValue holds the matching Code. SaveData later
        ' converts that Code with CInt.
        Me.cboStateCode.Properties.DataSource = states.row
        Me.cboCountry.Properties.Items.AddRange([Enum].GetNames(GetType(eCountry)))
        ' Altering a company (or coming back to this page) shows the details kept so far.
        If FeatureSet IsNot Nothing Then
            With FeatureSet
                Me.txtCompanyName.Text = .Name
                Me.txtMailingAddress2.Text = .MailingAddress
                Me.txtCity.Text = .City
                Me.txtPincode.Text = .Pincode
                Me.txtTelephone.Text = .Telephone
                Me.txtFax.Text = .Fax
                Me.txtEmail.Text = .Email
                Me.txtITNo.Text = .ITNumber
                Me.txtCSTNo.Text = .ISSTNumber
                Me.txtLSTNo.Text = .LSTNumber
                Me.cboCountry.Text = .Country.ToString()
                ' Changing Checked raises CheckedChanged, which enables or disables the state
                ' label and combo to match the kept setting.
                Me.chkUseIndianVAT.Checked = .UseIndianVAT
                Me.txtVATTinNo.Text = .VATTinNumber
                Me.txtVATTINComposition.Text = .VATTinComposition
                ' Comparing a Date with Nothing tests for the default date, so an unset date
                ' leaves the picker's own value in place.
                If .VATApplicableFrom <> Nothing Then Me.dtApplicableFrom.DateTime = .VATApplicableFrom
                Me.cboStateCode.EditValue = .StateCode
            End With
        End If
        ' For Spanish, some labels are reworded and some controls are moved so the longer texts
        ' fit.
        If StringLiteralEditor.Instance.GetString(StringElements.Language).Equals("Spanish") Then
            Me.Label4.Text = "Nombre de las empresa:"
            txtCity.Location = New Point(0, 174)
            Me.lblPincode.Text = "Código Postal*:"
            txtCity.Location = New Point(325, 64)
            txtFax.Location = New Point(0, 228)
        End If
    End Sub

#End Region

    Public Function NextPage() As String Implements Global.BELMEVEL.IWizardPage.NextPage

        ' The language in use is recorded under the key "Language" on every forward move.
        Information.CollectInformation("Language", StringLiteralEditor.Instance.GetString(StringElements.Language))
        Return "P3"
    End Function

    Public Function PreviousPage() As String Implements Global.BELMEVEL.IWizardPage.PreviousPage
        Return "P1"
    End Function

    Public Sub OnActivate() Implements Global.BELMEVEL.IWizardPage.OnActivate

    End Sub

    Public Function GetPageTitle() As String Implements Global.BELMEVEL.IWizardPage.GetPageTitle

        Return "Create a new company"
    End Function
    Public Overrides Function ValidatePage() As Boolean
        If Me.txtCompanyName.Text = "" Then
            MessageBox.Show("Enter the company name.", BELMEVEL.gstrAppName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtCompanyName.Focus()
            Return False
        End If
        ' The state is required only while its combo is enabled, that is, while the VAT box is
        ' ticked and country validation has not disabled it.
        If Me.cboStateCode.Enabled = True Then
            If cboStateCode.EditValue Is Nothing Then
                MessageBox.Show("Enter the State code.", BELMEVEL.gstrAppName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.cboStateCode.Focus()
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub chkUseIndianVAT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseIndianVAT.CheckedChanged
        Me.lblState.Enabled = Me.chkUseIndianVAT.Checked
        Me.cboStateCode.Enabled = Me.chkUseIndianVAT.Checked
    End Sub

    Private Sub cboCountry_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboCountry.Validating
        ' Validating runs when focus leaves the combo. Any country other than India disables the
        ' state controls. India restores the label texts, but re-enabling the state controls is
        ' left to the VAT checkbox.
        If Me.cboCountry.Text = "India" Then
            Me.lblPincode.Text = "Pincode"
            Me.lblState.Text = "State"
        Else
            Me.cboStateCode.Enabled = False
            Me.lblState.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the company details for the company to be created: name (also the mailing name),
    ''' address lines, contact numbers, tax numbers and the VAT settings.
    ''' </summary>
    Public Overrides Sub SaveData()
        ' Creates FeatureSet on a first visit, so SaveData never writes into Nothing.
        If FeatureSet Is Nothing Then FeatureSet = New FeaturesType
        With FeatureSet
            .Name = Me.txtCompanyName.Text.Trim
            ' The mailing name always mirrors the trimmed company name.
            .MailingName = .Name
            .MailingAddress = Me.txtMailingAddress2.Text
            .City = Me.txtCity.Text
            .Pincode = Me.txtPincode.Text
            .Telephone = Me.txtTelephone.Text
            .Fax = Me.txtFax.Text
            .Email = Me.txtEmail.Text
            .ITNumber = Me.txtITNo.Text
            .ISSTNumber = Me.txtCSTNo.Text
            .LSTNumber = Me.txtLSTNo.Text
            ' The lookup is by exact, case-sensitive name. For example, "India" maps to its
            ' member, while "india" or an empty box falls back to World.
            If [Enum].IsDefined(GetType(eCountry), Me.cboCountry.Text) Then
                .Country = CType([Enum].Parse(GetType(eCountry), Me.cboCountry.Text), eCountry)
            Else
                .Country = eCountry.World
            End If
            .UseIndianVAT = Me.chkUseIndianVAT.Checked
            .VATTinNumber = Me.txtVATTinNo.Text
            .VATTinComposition = Me.txtVATTINComposition.Text
            ' The date is stored even when VAT is unticked.
            .VATApplicableFrom = Me.dtApplicableFrom.DateTime
            ' When the combo is disabled or empty, the StateCode kept earlier is left unchanged.
            If Me.cboStateCode.Enabled AndAlso Me.cboStateCode.EditValue IsNot Nothing Then .StateCode = CInt(Me.cboStateCode.EditValue)
        End With
    End Sub
End Class
End Namespace
