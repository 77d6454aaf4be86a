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
    End Function


    Private Sub EmptyFill()
    End Sub

    ''' <summary>
    ''' Unlike the payment head form, this form does not record currentCategory on load.
    ''' </summary>
    Private Sub frmCategoryMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
        Return CoreObjects.Enums.Security.TypeMaster
    End Function
#End Region

End Class
