' Lets the user edit the list of project statuses directly in a grid bound to the ProjectStatus
' table. Saving drops new rows left without a status name and refuses to save while any other row
' has an empty name. It sends the whole table to the data layer only when the table holds changes,
' then rebinds the grid to a fresh copy from storage. Creating first saves, then adds and focuses
' a blank last row, while deleting removes the current row, saves at once and rebinds.
Imports System.ComponentModel
Imports WCLcs
Partial Public Class frmProjectStatus
    Inherits MasterBaseNew
    Implements IDataEntry _
                    , IWindowID _
                    , IMultiUserSecurity


    Private projectStatus As IProjectStatus


    Private Sub FillUnderView()
        Me.GridControl1.DataSource = DAL.primeData.GetAllProjectStatusDS()
        Me.GridControl1.DisplayMember = "Status"
        Me.GridControl1.ValueMember = "ID"
    End Sub

    Private Sub FillcmbUnderView(Optional ByVal ID As Integer = -1)


    End Sub

    Private Sub frmProjectStatus_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The statuses are edited in the grid: it is bound to their table, which InternalSave saves.
        GridControl1.Connect(DAL.primeData.GetAllProjectStatusDS().Tables("ProjectStatus"), "ID")
        ' A new status is typed on a new last row.
        GridControl1.AddNewRow()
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
        ' A new row is added only when the save succeeds; when a stored status was blanked, the
        ' save returns False with the error balloon shown and the grid stays as it is.
        If InternalSave() = True Then
            projectStatus = DAL.primeData.CreateProjectStatus
            GridControl1.AddNewRow()
            ' Moves to column 1 of the last row, the one just added, so typing starts there.
            GridControl1.CurrentCell.MoveTo(GridControl1.RowCount, 1)
        End If
    End Sub

    Private Function InternalSave() As Boolean
        Try
            ' Before the grid is bound there is nothing to save, which counts as success so
            ' CreateNew can go on.
            If GridControl1.dtTable Is Nothing Then Return True
            GridControl1.UpdateData()
            Dim dt As DataTable = CType(Me.GridControl1.dtTable, DataTable)
            ' A new row left blank is no status; a status needs a name.
            For Each r As DataRow In dt.Select("", "", DataViewRowState.Added)
                ' Removing rows inside the loop is sound because Select returns a separate array,
                ' not the table's own row collection.
                If Convert.ToString(r("Status")).Trim() = "" Then dt.Rows.Remove(r)
            Next
            ' Only stored rows can match here, since blank added rows were just removed, and a
            ' single blank name blocks the whole save.
            If dt.Select("Status IS NULL OR Status = ''").Length > 0 Then
                ShowRequiredFieldErrorBalloon(GridControl1)
                Return False
            End If
            ClearError(GridControl1)
            ' GetChanges returns Nothing when no row was added, changed or deleted, so an
            ' untouched grid makes no call to the data layer.
            If dt.GetChanges() Is Nothing Then
                Return True
            Else
                ' The whole table is passed in one call, only when it has changes; the grid then
                ' shows the statuses as stored (with their keys).
                DAL.primeData.SaveProjectStatus(dt)
                GridControl1.Connect(DAL.primeData.GetAllProjectStatusDS().Tables("ProjectStatus"), "ID")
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
        ' Returns False only for a blank name; exceptions raised while saving reach the caller,
        ' because InternalSave rethrows them.
        Return InternalSave()
    End Function
    Public Function SaveAs() As Boolean Implements IDataEntry.SaveAs
        Return InternalSaveAs(GetNewName())
    End Function

    Private Sub SynchronizeData() Implements IDataEntry.SynchronizeData

    End Sub


    ''' <summary>Deletes the status of the grid's current row.</summary>
    Public Sub DeleteEntry() Implements IDataEntry.DeleteEntry
        Dim dt As DataTable = CType(GridControl1.dtTable, DataTable)
        Dim r As Integer = GridControl1.CurrentCell.RowIndex
        ' Grid row indexes start at 1, so grid row 1 is dt.Rows(0); an index of 0, an index past
        ' the last row, or a row added but never saved leaves nothing to delete.
        If dt Is Nothing OrElse r < 1 OrElse r > dt.Rows.Count OrElse dt.Rows(r - 1).RowState = DataRowState.Added Then Return
        dt.Rows(r - 1).Delete()
        ' The whole table goes in one call, so any other unsaved edits in it are saved along with
        ' the deletion.
        DAL.primeData.SaveProjectStatus(dt)
        GridControl1.Connect(DAL.primeData.GetAllProjectStatusDS().Tables("ProjectStatus"), "ID")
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
