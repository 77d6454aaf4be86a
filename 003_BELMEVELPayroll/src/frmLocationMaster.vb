' Edits location records that hold only a name. cmbUnderView lists them by Name and ID, choosing
' one reads its Name into TxtName, and saving writes TxtName onto a freshly reloaded ILocation.
' The Initializing flag is raised while Load and FillList fill the list, so those changes do not
' load a record. After a successful save, the list is refilled and the saved ID is reselected and
' read back. In this file, the loc field is only ever reset to a blank ILocation by EmptyFill.
Imports System.ComponentModel


Friend Class frmLocationMaster : Inherits MasterBaseNew : Implements IDataEntry, IWindowID, IMultiUserSecurity
    Private loc As ILocation
    Private view As ILocationView

#Region "Windows Controls "

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return "FRMLOCATIONMASTER"
    End Function

    Public Sub CancelEntry() Implements BELMEVEL.IDataEntry.CancelEntry

    End Sub

    Public Sub CreateNew() Implements BELMEVEL.IDataEntry.CreateNew
        Dim i As ILocation = TCModel.CreateClass(GetType(ILocation))
        i.ID = 0
        ' The base's new-entry step runs first. Setting the selection to -1 then makes the
        ' selection handler return early, so the emptied TxtName stays blank.
        MyBase.CreateNew()
        cmbUnderView.SelectedIndex = -1
        Me.TxtName.Text = ""
    End Sub

    Public Sub DeleteEntry() Implements BELMEVEL.IDataEntry.DeleteEntry
        DeleteData()
    End Sub

    Public Sub PrintDirect() Implements BELMEVEL.IDataEntry.PrintDirect

    End Sub

    Public Sub PrintPreview() Implements BELMEVEL.IDataEntry.PrintPreview

    End Sub

    Public Function Save() As Boolean Implements BELMEVEL.IDataEntry.Save

        Return SaveData()
    End Function

    Public Function SaveAs() As Boolean Implements BELMEVEL.IDataEntry.SaveAs

    End Function

    Public Sub SynchronizeData() Implements BELMEVEL.IDataEntry.SynchronizeData

    End Sub

    Public Sub FeaturesChanged() Implements BELMEVEL.IDataEntry.FeaturesChanged

    End Sub

    Private Sub FillCombo()


    End Sub


    ''' <summary>Choosing a saved record in the base's record list shows it, to alter or delete.</summary>
    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUnderView.SelectedIndexChanged
        ' Returns early while the list is being filled, and when nothing is selected, as after
        ' CreateNew or DeleteData.
        If Initializing OrElse cmbUnderView.SelectedIndex < 0 Then Return
        RetrieveData()
        ModeCA = eSaveModeType.Alter
        IsAddMode = False

    End Sub
    Private Sub RetrieveData()
        Dim ID As Object
        Dim i As ILocation = TCModel.CreateClass(GetType(ILocation))

        ID = ReadFromComboValue(cmbUnderView)
        i.ID = ReadFromComboValue(cmbUnderView)
        i.Reload()
        ' TxtName changes only when Reload reports no errors; otherwise it keeps its previous
        ' text.
        If Not i.HasErrors Then

            Me.TxtName.Text = i.Name
        End If
        EmptyFill()

    End Sub

    Private Sub DeleteData()
        Dim i As ILocation = TCModel.CreateClass(GetType(ILocation))
        i.ID = ReadFromComboValue(cmbUnderView)
        i.Delete()
        ' The list is rebuilt with nothing selected whether or not Delete reported errors, and
        ' TxtName is not cleared here.
        FillList(Nothing)
    End Sub
    Private Function SaveData() As Boolean
        Dim i As ILocation = TCModel.CreateClass(GetType(ILocation))
        i.ID = ReadFromComboValue(cmbUnderView)

        ' Reload brings in the stored record for the chosen ID. The ID is then set again, so the
        ' object saved carries the list's ID and takes only its Name from the form.
        i.Reload()
        i.ID = ReadFromComboValue(cmbUnderView)
        i.Name = Me.TxtName.Text
        i.Save()
        ' On success, the list is refilled, the saved ID is reselected and RetrieveData reads it
        ' back. On failure, the typed name stays on screen.
        If Not i.HasErrors Then
            FillList(i.ID)
            EmptyFill()
            RetrieveData()
        End If
        Return Not i.HasErrors
    End Function
    ''' <summary>Lists the saved records again in the base's record list, choosing the one of id (none when Nothing).</summary>
    Private Sub FillList(ByVal id As Object)
        Initializing = True
        FillComboFromView(cmbUnderView, New BOAL.LocationView(), "Name", "ID")
        cmbUnderView.SelectedIndex = -1
        Initializing = False
        ' Initializing is already cleared, so this selection reaches the handler and loads the
        ' record.
        If id IsNot Nothing Then cmbUnderView.SelectedValue = id
    End Sub

    Private Sub EmptyFill()
        loc = TCModel.CreateClass(GetType(ILocation))
        loc.ID = 0


    End Sub

#End Region

    Private Sub frmLocationMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Initializing = True
        MyBase.ManageTitle(cmbUnderView.Text, Me)
        FillComboFromView(cmbUnderView, New BOAL.LocationView(), "Name", "ID")
        cmbUnderView.SelectedIndex = -1
        MyBase.txtName.Visible = False
        pnlMasterName.Visible = True
        ' MapReadWrite runs while Initializing is still raised, before the handlers are allowed to
        ' react.
        MapReadWrite()

        Initializing = False


    End Sub

    Private Sub TxtName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtName.Validating
        ' Passes the name to ChangeOnFormValue, except while Initializing is raised.
        If Me.Initializing = True Then Exit Sub
        ChangeOnFormValue(controlName:=Me.TxtName.Name, newValue:=ReadFromTextBoxValue(Me.TxtName))
    End Sub
    Public Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        ' Unlike the loan and leave forms, this window uses its own LocationMaster security
        ' setting.
        Return MultiUserSecurity.LocationMaster
    End Function
End Class
