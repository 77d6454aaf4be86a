' A customizing panel for expat reports that loads a ParamExpatReports object into check boxes, a
' days text box and a sorting combo, then copies the user's choices back. The host fills the
' controls through UpdateControls and gets the result from GetObjectToSerialize, which first runs
' UpdateReportParameters. Both methods read and write the same DisplayOptions object given to the
' constructor. Two CheckedChanged handlers enable or disable the expiry inputs as boxes are
' ticked.
Imports DevExpress.XtraTreeList
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering
Imports Landevel.UI
Imports DevExpress.XtraEditors


Class CustomizeExpatReports
    Inherits BaseCustomizeControl
    Implements IReportCustomizeDialog
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Set once in the constructor; UpdateControls reads it and UpdateReportParameters writes it.
    ''' </summary>
    Public DisplayOptions As ParamExpatReports
    ''' <summary>
    ''' Window ID supplied by the caller and returned unchanged by GetReportWindowID.
    ''' </summary>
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

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        ' The controls are copied into DisplayOptions first, so the returned object holds what the
        ' user last set rather than the values it was loaded with.
        UpdateReportParameters()
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        ' The combo list is rebuilt before SortingMethod is selected, so the stored sort value is
        ' one of the four items it can match.
        FillCombo()
        chkEmpNo.Checked = Me.DisplayOptions.ShowEmployeeNumber
        chkEmailID.Checked = Me.DisplayOptions.ShowEmployeeEmailID
        chkAllEmployees.Checked = Me.DisplayOptions.ShowAllEmployees
        chkDeactivatedEmployees.Checked = Me.DisplayOptions.ShowDeactivatedEmployees
        chkExpiryInDays.Checked = Me.DisplayOptions.ShowExpiryInDays
        txtExpiryInNextnDays.Text = Me.DisplayOptions.ExpiryInNextnDays
        cmbSortingMethod.SelectedItem = Me.DisplayOptions.SortingMethod
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        DisplayOptions.ShowEmployeeNumber = chkEmpNo.Checked
        DisplayOptions.ShowEmployeeEmailID = chkEmailID.Checked
        DisplayOptions.ShowAllEmployees = chkAllEmployees.Checked
        DisplayOptions.ShowDeactivatedEmployees = chkDeactivatedEmployees.Checked
        DisplayOptions.ShowExpiryInDays = chkExpiryInDays.Checked
        ' The days text is copied even when its box is disabled, so a value typed earlier is still
        ' saved.
        DisplayOptions.ExpiryInNextnDays = txtExpiryInNextnDays.Text
        DisplayOptions.SortingMethod = cmbSortingMethod.SelectedItem
    End Sub

#End Region

#Region "Private functions"

    Private Sub FillCombo()
        ' Clearing first keeps repeated UpdateControls calls from adding each enum value more than
        ' once.
        cmbSortingMethod.Properties.Items.Clear()
        cmbSortingMethod.Properties.Items.Add(eSortingMethodForExpatReports.ExpiryDate)
        cmbSortingMethod.Properties.Items.Add(eSortingMethodForExpatReports.Name)
        cmbSortingMethod.Properties.Items.Add(eSortingMethodForExpatReports.EmployeeCode)
        cmbSortingMethod.Properties.Items.Add(eSortingMethodForExpatReports.Location)
    End Sub

    ''' <summary>
    ''' Ticking passport holders disables the whole expiry panel. The expiry checkbox keeps its
    ''' value, so ShowExpiryInDays is still saved.
    ''' </summary>
    Private Sub chkAllEmployees_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllEmployees.CheckedChanged
        If chkAllEmployees.Checked Then
            pnlExpiry.Enabled = False
        Else
            pnlExpiry.Enabled = True
        End If
    End Sub

    Private Sub chkExpiryInDays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpiryInDays.CheckedChanged
        ' The days box can be edited only while the expiry option is ticked.
        txtExpiryInNextnDays.Enabled = chkExpiryInDays.Checked
    End Sub

#End Region

End Class
