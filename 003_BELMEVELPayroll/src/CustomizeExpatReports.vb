Imports DevExpress.XtraTreeList
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering
Imports Landevel.UI
Imports DevExpress.XtraEditors


''' <summary>
''' Options panel for the expatriate report. It moves values between DisplayOptions and the
''' controls.
''' </summary>
Class CustomizeExpatReports
    Inherits BaseCustomizeControl
    Implements IReportCustomizeDialog
#Region " Windows Form Designer generated code "

    Public DisplayOptions As ParamExpatReports
    Dim sWindowID As String

    Public Sub New(ByVal prop As ParamExpatReports, ByVal windowID As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.DisplayOptions = prop
        sWindowID = windowID

    End Sub


#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Copies the control values into DisplayOptions first, so the object handed out for saving
    ''' matches what is on screen.
    ''' </summary>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        UpdateReportParameters()
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function

    ''' <summary>
    ''' The prop argument is not read; values come from DisplayOptions. FillCombo must run first so
    ''' the stored sorting method is already in the list when it is selected.
    ''' </summary>
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        FillCombo()
        chkEmpNo.Checked = Me.DisplayOptions.bEmployeeCode
        chkEmailID.Checked = Me.DisplayOptions.bShowBirthdayList
        chkAllEmployees.Checked = Me.DisplayOptions.bShowExpiredPassport
        chkDeactivatedEmployees.Checked = Me.DisplayOptions.bShowDeactivatedEmployee
        chkExpiryInDays.Checked = Me.DisplayOptions.bExpiryInNextndays
        txtExpiryInNextnDays.Text = Me.DisplayOptions.iExpiryInNextndays
        cmbSortingMethod.SelectedItem = Me.DisplayOptions.eSortingMethod
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        DisplayOptions.bEmployeeCode = chkEmpNo.Checked
        DisplayOptions.bShowBirthdayList = chkEmailID.Checked
        DisplayOptions.bShowExpiredPassport = chkAllEmployees.Checked
        DisplayOptions.bShowDeactivatedEmployee = chkDeactivatedEmployees.Checked
        DisplayOptions.bExpiryInNextndays = chkExpiryInDays.Checked
        DisplayOptions.iExpiryInNextndays = txtExpiryInNextnDays.Text
        DisplayOptions.eSortingMethod = cmbSortingMethod.SelectedItem
    End Sub

#End Region

#Region "Private functions"

    ''' <summary>
    ''' Cleared first so repeated UpdateControls calls leave exactly four items instead of adding
    ''' duplicates.
    ''' </summary>
    Private Sub FillCombo()
        cmbSortingMethod.Properties.Items.Clear()
        cmbSortingMethod.Properties.Items.Add(ESortingMethod.ExpiryDate)
        cmbSortingMethod.Properties.Items.Add(ESortingMethod.Name)
        cmbSortingMethod.Properties.Items.Add(ESortingMethod.EmployeeCode)
        cmbSortingMethod.Properties.Items.Add(ESortingMethod.Location)
    End Sub

    ''' <summary>
    ''' Ticking passport holders disables the whole expiry panel. The expiry checkbox keeps its
    ''' value, so bExpiryInNextndays is still saved.
    ''' </summary>
    Private Sub chkAllEmployees_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllEmployees.CheckedChanged
        If chkAllEmployees.Checked Then
            pnlExpiry.Enabled = False
        Else
            pnlExpiry.Enabled = True
        End If
    End Sub

    Private Sub chkExpiryInDays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpiryInDays.CheckedChanged
        txtExpiryInNextnDays.Enabled = chkExpiryInDays.Checked
    End Sub

#End Region

End Class
