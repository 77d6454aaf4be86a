Namespace UI.Wizard
''' <summary>
''' Fringe benefits tax page. Assessee category and type start empty and show their NullText
''' prompts.
''' </summary>
Friend Class frmPageFBT
    Implements IWizardPage

    Public Function NextPage() As String Implements IWizardPage.NextPage
        Return "BELMEVEL.UI.Wizard.frmPageTCSDetails"

    End Function

    Public Function PreviousPage() As String Implements IWizardPage.PreviousPage
        ' Back navigation goes to whatever d_Previous_page holds.
        Return d_Previous_page
    End Function

    Public Sub OnActivate() Implements IWizardPage.OnActivate

    End Sub

    Public Function GetPageTitle() As String Implements IWizardPage.GetPageTitle
        Return "FBT Details"
    End Function

    Private Sub frmPageFBT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Altering a company (or coming back to this page) shows the FBT details kept so far.
        If FeatureSet IsNot Nothing Then chkFBT.Checked = FeatureSet.EnableFBT
        If SaveFBTDetails Is Nothing Then Return
        With SaveFBTDetails
            cboAssesseeType.SelectedIndex = .AssesseeTypeID - 1
            cboAssesseeCategory.SelectedIndex = .AssesseeCategoryID - 1
            chkIsSurchargeApplicable.Checked = .IsPurchaseApplicable
            txtTaxNumber.Text = .PanIncomeTaxNumber
        End With
    End Sub

    Public Overrides Function ValidatePage() As Boolean
        ' With FBT enabled, both the assessee type and category must be chosen.
        If chkFBT.Checked AndAlso (cboAssesseeType.SelectedIndex < 0 OrElse cboAssesseeCategory.SelectedIndex < 0) Then
            MessageBox.Show("Select the assessee type and category.", Me.GetPageTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' InitializeComponent must run first, since every control field is Nothing until it does.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub cboAssesseeType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Keeps the FBT details when FBT is enabled; the IDs are the positions in the lists, from 1.
    ''' </summary>
    Public Overrides Sub SaveData()
        If FeatureSet Is Nothing Then FeatureSet = New FeaturesType
        FeatureSet.EnableFBT = chkFBT.Checked
        If Not chkFBT.Checked Then
            SaveFBTDetails = Nothing
            Return
        End If
        If SaveFBTDetails Is Nothing Then SaveFBTDetails = New FBTDetails
        With SaveFBTDetails
            .AssesseeType = cboAssesseeType.Text
            .AssesseeTypeID = cboAssesseeType.SelectedIndex + 1
            .AssesseeCategory = cboAssesseeCategory.Text
            .AssesseeCategoryID = cboAssesseeCategory.SelectedIndex + 1
            .IsPurchaseApplicable = chkIsSurchargeApplicable.Checked
            .PanIncomeTaxNumber = txtTaxNumber.Text
        End With
    End Sub
End Class
End Namespace
