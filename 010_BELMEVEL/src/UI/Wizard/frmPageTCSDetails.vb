' A wizard page for TCS details, placed between the FBT page and the security page. Load fills its
' boxes from the shared FeatureSet and SaveTCSDetails. SaveData writes the checkbox to
' FeatureSet.IsTCSApplicable and either fills or clears SaveTCSDetails. When the wizard finishes,
' SetupAssistant stores that value, in CreateNewCompany for a new company or in
' SaveCompanySettings for the open one.
#Region "Imports"
Imports System.Windows.Forms
#End Region

Namespace UI.Wizard
Friend Class frmPageTCSDetails
    Inherits BaseSAPage
    Implements IWizardPage

#Region "Constructors"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region "IWizardPage implementation"
    Public Function NextPage() As String Implements IWizardPage.NextPage
        Return "BELMEVEL.UI.Wizard.frmPageSecurity"
    End Function

    Public Function PreviousPage() As String Implements IWizardPage.PreviousPage
        Return "BELMEVEL.UI.Wizard.frmPageFBT"
    End Function
  
    Public Sub OnActivate() Implements IWizardPage.OnActivate

    End Sub

    Public Function GetPageTitle() As String Implements IWizardPage.GetPageTitle
        Return "TCS Information"
    End Function

#End Region


    Private Sub frmPageTCSDetails_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Altering a company (or coming back to this page) shows the TCS details kept so far.
        If FeatureSet IsNot Nothing Then chkTCS.Checked = FeatureSet.IsTCSApplicable
        If SaveTCSDetails Is Nothing Then Return
        With SaveTCSDetails
            txtTaxAssessmentNumber.Text = .TaxAssessmentNumber
            txtIncomeTaxCircle.Text = .IncomeTaxCircle
            cboCollectorType.Text = .CollectorType
            txtPerson.Text = .NameOfPerson
            txtDesignation.Text = .Designation
        End With
    End Sub

    ''' <summary>
    ''' Always accepts, so LoadPage never stops on this page.
    ''' </summary>
    Public Overrides Function ValidatePage() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Keeps the TCS details when the TCS Details box is checked.
    ''' </summary>
    Public Overrides Sub SaveData()
        If FeatureSet Is Nothing Then FeatureSet = New FeaturesType
        FeatureSet.IsTCSApplicable = chkTCS.Checked
        ' Unchecking discards any typed details, so this page passes no TCS details on.
        If Not chkTCS.Checked Then
            SaveTCSDetails = Nothing
            Return
        End If
        ' An existing object is filled in place, so any of its values not set on this page keep
        ' what they held.
        If SaveTCSDetails Is Nothing Then SaveTCSDetails = New TCSDetails
        With SaveTCSDetails
            .TaxAssessmentNumber = txtTaxAssessmentNumber.Text
            .IncomeTaxCircle = txtIncomeTaxCircle.Text
            .CollectorType = cboCollectorType.Text
            .NameOfPerson = txtPerson.Text
            .Designation = txtDesignation.Text
        End With
    End Sub
End Class
End Namespace
