Imports System.ComponentModel
Imports WCLcs
Partial Public Class frmProjectStatus
    Inherits MasterBaseNew
    Implements IDataEntry _
                    , IWindowID _
                    , IMultiUserSecurity


    ''' <summary>
    ''' Set by CreateNew. InternalSave works only on the grid's table and never reads this field.
    ''' </summary>
    Private projectStatus As IProjectStatus


    Private Sub FillUnderView()
        ' The grid shows the "Status" column and keys rows by "ID".
        Me.GridControl1.DataSource = DAL.primeData.GetAllProjectStatusDS()
        Me.GridControl1.DisplayMember = "Status"
        Me.GridControl1.ValueMember = "ID"
    End Sub

    Private Sub FillcmbUnderView(Optional ByVal ID As Integer = -1)


    End Sub

    Private Sub frmProjectStatus_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The statuses are edited in the grid: it is bound to their table, which InternalSave saves.
        GridControl1.Connect(DAL.primeData.GetAllProjectStatusDS().Tables("ProjectStatus"), "ID")
    End Sub



    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub FeaturesChanged() Implements ITrackFeatures.FeaturesChanged

    End Sub

    Private Sub CancelEntry() Implements IDataEntry.CancelEntry
        DAL.primeData.CancelEntry()
    End Sub

    Private Sub PrintDirect() Implements IDataEntry.PrintDirect

    End Sub

    Private Sub PrintPreview() Implements IDataEntry.PrintPreview

    End Sub
    Public Sub CreateNew() Implements IDataEntry.CreateNew
        ' Grid edits are saved first. A new status object is created only when that save succeeds.
        If InternalSave() = True Then
            projectStatus = DAL.primeData.CreateProjectStatus
        End If
    End Sub

    ''' <summary>
    ''' With no table bound there is nothing to save, so this returns True. Exceptions are rethrown.
    ''' </summary>
    Private Function InternalSave() As Boolean
        Try
            If GridControl1.dtTable Is Nothing Then Return True
            ' Grid edits are pushed to the table before HasChanges is checked.
            GridControl1.UpdateData()
            If GridControl1.dtTable.GetChanges() Is Nothing Then
                Return True
            Else
                ' The whole table is passed in one call, only when it has changes.
                DAL.primeData.SaveProjectStatus(CType(Me.GridControl1.dtTable, DataTable))
                Return True
            End If
        Catch ex As Exception
            Throw
            Return False
        End Try
    End Function
    Private Function InternalSaveAs(ByVal newName As String) As Boolean

    End Function

    Public Function Save() As Boolean Implements IDataEntry.Save
        Return InternalSave()
    End Function
    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return InternalSaveAs(GetNewName())
    End Function

    Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub


    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry

    End Sub
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        Return MultiUserSecurity.ProjectStatus
    End Function

    Private Sub txtProjectStatus_Validating(ByVal eventSender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub txtDescription_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Protected Overrides Sub ShowSearchMaster()
    End Sub
End Class
