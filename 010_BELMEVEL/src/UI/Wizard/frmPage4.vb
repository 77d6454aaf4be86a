' A wizard page that collects excise details into the shared FeatureSet. On load it copies
' FeatureSet's excise values into two check boxes and their text boxes, and SaveData copies them
' back, creating FeatureSet first if there is none. Each check box enables or disables its own
' panel, and ValidatePage insists on filled manufacturing boxes only while CheckBox2 is ticked.
' NextPage and PreviousPage hand back the strings by which the neighbouring pages are named.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports BELMEVEL.Common.ApplicationUtil
Imports System.Math
Imports BELMEVEL.Common
Imports BELMEVEL.UI.ChangeCompany
Imports BELMEVEL.Transaction

Namespace UI.Wizard

    Friend Class frmPage4

        Implements BELMEVEL.IWizardPage

        ''' <summary>
        ''' The next page is named by a full class name, a different form from the short key
        ''' PreviousPage returns.
        ''' </summary>
        Public Function NextPage() As String Implements BELMEVEL.IWizardPage.NextPage

            Return "BELMEVEL.UI.Wizard.frmPageFBT"

        End Function

        Public Function PreviousPage() As String Implements BELMEVEL.IWizardPage.PreviousPage

            Return "Page2"

        End Function

        ''' <summary>
        ''' Nothing is refreshed here, so the boxes show FeatureSet as it stood when the form first
        ''' loaded.
        ''' </summary>
        Public Sub OnActivate() Implements BELMEVEL.IWizardPage.OnActivate


        End Sub

        Public Function GetPageTitle() As String Implements BELMEVEL.IWizardPage.GetPageTitle

            Return "Please enter your Sales Tax details."

        End Function

        Private Sub frmPage4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
            ' Altering a company (or coming back to this page) shows the excise details kept so far.
            If FeatureSet Is Nothing Then Return
            With FeatureSet
                ' Setting Checked raises CheckStateChanged only when the value differs from the
                ' current one, so a loaded value equal to the designer default leaves the panel's
                ' Enabled as designed.
                CheckBox1.Checked = .EnableExcise
                TextBoxCodeNo.Text = .ExciseCode
                TextBoxCRegNo.Text = .ExciseCRegNo
                TextBoxRange.Text = .ExciseRange
                TextBoxRangeName.Text = .ExciseRangeName
                TextBoxRangeAddress.Text = .ExciseRangeAddress
                TextBoxDivision.Text = .ExciseDivision
                TextBoxDivisionName.Text = .ExciseDivisionName
                TextBoxDivisionAddress.Text = .ExciseDivisionAddress
                TextBoxCommissionerate.Text = .ExciseCommissionerate
                TextBoxCommissionerateCode.Text = .ExciseCommissionerateCode
                TextBoxCommissionerateAddress.Text = .ExciseCommissionerateAddress
                TextBoxBankName.Text = .ExciseBankName
                TextBoxBranch.Text = .ExciseBranch
                TextBoxBranchCode.Text = .ExciseBranchCode
                TextBoxBranchState.Text = .ExciseState
                CheckBox2.Checked = .EnableExciseManufacturing
                TextBoxPLANo.Text = .ExcisePLANo
                ' A zero limit leaves the box unchanged, so it does not show "0"; SaveData reads
                ' an empty box back as 0 through Val, so zero survives the round trip.
                If .ExciseApplicableLimit <> 0 Then TextBoxExciseApplLimit.Text = CStr(.ExciseApplicableLimit)
                TextBoxAuthorisedSign.Text = .ExciseAuthorisedSign
                TextBoxSignInitials.Text = .ExciseSignInitials
            End With

        End Sub

        ''' <summary>
        ''' Checks the manufacturing fields when CheckBox2 has enabled them: every box there must be
        ''' filled to pass.
        ''' </summary>
        Public Overrides Function ValidatePage() As Boolean
            ' With manufacturing off, no box is checked and stale pink colours are left as they
            ' were.
            If Not CheckBox2.Checked Then Return True

            'Additional Units
            For Each TextBox As Control In TLPManufacturing.Controls
                ' Only direct children of TLPManufacturing are scanned; text boxes inside a nested
                ' container are not checked.
                If TypeOf TextBox Is Landevel.UI.XpTextBox2 Then
                    ' Select Case True runs the first case whose expression is True, so a blank
                    ' box takes the first branch and any other takes Case Else.
                    Select Case True
                        Case CType(TextBox, Landevel.UI.XpTextBox2).Text.Trim = ""
                            CType(TextBox, Landevel.UI.XpTextBox2).BackColor = Color.Pink
                            ' Stops at the first blank box, so boxes after it keep whatever colour
                            ' an earlier call gave them; white is restored only up to that point.
                            Return False
                        Case Else
                            ' Clears the pink set by an earlier failed call once the box has been
                            ' filled.
                            CType(TextBox, Landevel.UI.XpTextBox2).BackColor = Color.White
                    End Select
                End If

            Next

            Return True

        End Function


        Private Sub CheckBox2_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckStateChanged
            ' An indeterminate state leaves Enabled as it was.
            Select Case CheckBox2.CheckState
                Case CheckState.Checked
                    TLPManufacturing.Enabled = True
                Case CheckState.Unchecked
                    TLPManufacturing.Enabled = False
            End Select
        End Sub

        Private Sub CheckBox1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckStateChanged
            ' An indeterminate state leaves Enabled as it was.
            Select Case CheckBox1.CheckState
                Case CheckState.Checked
                    TableLayoutPanel1.Enabled = True
                Case CheckState.Unchecked
                    TableLayoutPanel1.Enabled = False
            End Select
        End Sub

        Private Sub TextBoxExciseApplLimit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)


        End Sub

        ''' <summary>
        ''' Keeps the excise registration (CheckBox1) and excise manufacturing (CheckBox2) details.
        ''' </summary>
        Public Overrides Sub SaveData()
            ' Creating FeatureSet here lets saving work even when Load found none to show.
            If FeatureSet Is Nothing Then FeatureSet = New FeaturesType
            With FeatureSet
                ' Values are kept even when their panel is disabled, so text typed before a check
                ' box was cleared is still stored.
                .EnableExcise = CheckBox1.Checked
                .ExciseCode = TextBoxCodeNo.Text
                .ExciseCRegNo = TextBoxCRegNo.Text
                .ExciseRange = TextBoxRange.Text
                .ExciseRangeName = TextBoxRangeName.Text
                .ExciseRangeAddress = TextBoxRangeAddress.Text
                .ExciseDivision = TextBoxDivision.Text
                .ExciseDivisionName = TextBoxDivisionName.Text
                .ExciseDivisionAddress = TextBoxDivisionAddress.Text
                .ExciseCommissionerate = TextBoxCommissionerate.Text
                .ExciseCommissionerateCode = TextBoxCommissionerateCode.Text
                .ExciseCommissionerateAddress = TextBoxCommissionerateAddress.Text
                .ExciseBankName = TextBoxBankName.Text
                .ExciseBranch = TextBoxBranch.Text
                .ExciseBranchCode = TextBoxBranchCode.Text
                .ExciseState = TextBoxBranchState.Text
                .EnableExciseManufacturing = CheckBox2.Checked
                .ExcisePLANo = TextBoxPLANo.Text
                ' Val reads only the leading number: "1500.50abc" gives 1500.5, "1,500" gives 1
                ' because the comma stops it, and "abc" or an empty box gives 0, which CDec then
                ' turns into a Decimal.
                .ExciseApplicableLimit = CDec(Val(TextBoxExciseApplLimit.Text))
                .ExciseAuthorisedSign = TextBoxAuthorisedSign.Text
                .ExciseSignInitials = TextBoxSignInitials.Text
            End With
        End Sub

    End Class

End Namespace
