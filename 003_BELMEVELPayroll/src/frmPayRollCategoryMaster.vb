Partial Friend Class frmPayRollCategoryMaster
    Inherits MasterBaseNew
    Implements IDataEntry
    Implements IWindowID
    Implements IMultiUserSecurity

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region


    Dim category As IPayRollCategory
    Private view As IPayRollCategoryView

#Region "Form state"
    ''' <summary>Whether the form adds a new record or edits the one shown.</summary>
    Public Property Status As FormStatus
    ''' <summary>Label of the record numbering (set by the designer).</summary>
    Public Property SetLabel As String
    ''' <summary>How records are numbered (set by the designer).</summary>
    Public Property SetType As SetNumberType
    ''' <summary>The category (cmbUnderView text) CancelEntry selects again.</summary>
    Private currentCategory As String
    ''' <summary>True while the form holds edits not yet saved.</summary>
    Private isDataDirty As Boolean

    Private Sub SetDirtyFlag(ByVal dirty As Boolean)
        isDataDirty = dirty
    End Sub

    ''' <summary>Empties the form's text boxes.</summary>
    Private Sub ClearControls()
        ResetTextBox(Me)
    End Sub

    ''' <summary>The record can be saved only with a name.</summary>
    Private Function ValidateData() As Boolean
        Return TxtName.Text.Trim() <> ""
    End Function

    ''' <summary>The New command: a blank record.</summary>
    Private Sub newToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        CreateNew()
    End Sub

    ''' <summary>Guess: the filter list of the chosen category; this form shows no filter
    ''' grid, so there is nothing to fill.</summary>
    Private Sub fillGridFilterDropDown(ByVal categoryID As Object)
    End Sub

    ''' <summary>Guess: shows the controls the company's payroll features allow; this
    ''' form's controls depend on no feature.</summary>
    Private Sub VisibleSettings()
    End Sub

    ''' <summary>Applies changed company features to the form.</summary>
    Private Sub ModifySettings()
        VisibleSettings()
    End Sub
#End Region

#Region "IWindowID"
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function
#End Region

#Region "IDataEntry"
    Public Sub CancelEntry() Implements IDataEntry.CancelEntry
        ReportError.ClearErrorMessage()
        ' The selection handler stays attached here, so changing the index can run RetrieveData
        ' once from cmbUnderView_SelectedIndexChanged and once more below.
        cmbUnderView.SelectedIndex = cmbUnderView.FindString(currentCategory)
        fillGridFilterDropDown(cmbUnderView.SelectedValue)
        RetrieveData()
        Me.SetDirtyFlag(False)
    End Sub

    Public Sub CreateNew() Implements IDataEntry.CreateNew
        ReportError.ClearErrorMessage()
        ClearControls()
        EmptyFill()
        Status = FormStatus.Add
        Me.TxtName.Focus()
        SetDirtyFlag(False)
    End Sub

    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        ReportError.ClearErrorMessage()
        DeleteData()
        newToolStripButton_Click(Nothing, System.EventArgs.Empty)
    End Sub

    Public Sub PrintDirect() Implements IDataEntry.PrintDirect
    End Sub

    Public Sub PrintPreview() Implements IDataEntry.PrintPreview
    End Sub

    Public Function Save() As Boolean Implements IDataEntry.Save
        ReportError.ClearErrorMessage()
        If ValidateData() Then
            ' The category is recorded before saving so that the CancelEntry call after the save
            ' reselects it. True is returned only when both validation and SaveData succeed.
            CurrentCategory = cmbUnderView.Text
            If SaveData() Then
                CancelEntry()
                Return True
            End If
        End If
        Return False
    End Function

    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
    End Function

    Public Sub SynchronizeData() Implements IDataEntry.SynchronizeData
    End Sub

    Public Sub FeaturesChanged() Implements IDataEntry.FeaturesChanged
        ReportError.ClearErrorMessage()
        ModifySettings()
    End Sub
#End Region


    Private Sub FillCombo()
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RetrieveData()
    End Sub

    Private Sub RetrieveData()
    End Sub

    Private Sub DeleteData()

    End Sub

    Private Function SaveData() As Boolean
        ' The entity is filled from the controls first, so the save writes what is on screen.
        view.SetEntityFromView()
        view.Save()
        Return True
    End Function


    Private Sub EmptyFill()
    End Sub

    ''' <summary>
    ''' Unlike the payment head form, this form does not record currentCategory on load.
    ''' </summary>
    Private Sub frmPayRollCategoryMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        view = New PayRollCategoryView(Me)
        Me.Status = FormStatus.Add
        RetrieveData()
        Me.VisibleSettings()
        ' The dirty flag is cleared last, so loading does not count as an edit.
        SetDirtyFlag(False)
    End Sub

    Private Sub TxtName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#Region "IMultiUserSecurity"

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        Return MultiUserSecurity.Payroll_Category
    End Function
#End Region

End Class
