' Maintains the list of designations: a tree shows the stored designations under one root node,
' and picking one loads it through the payroll business factory for editing or deletion. The
' IDataEntry members pass the host's commands to private routines: CreateNew goes to EmptyFill,
' CancelEntry to RetrieveData, Save to SaveData and DeleteEntry to DeleteData. The shared state is
' desg, which is replaced by a fresh object on each new entry and by the stored object on each
' tree selection. Load must add the root before FillTree runs and select it before CreateNew,
' because both read Nodes(0).
Imports System.ComponentModel
Imports BELMEVEL
Friend Class frmDesignationMaster
    Implements BELMEVEL.IDataEntry, BELMEVEL.IWindowID, IMultiUserSecurity

    ''' <summary>
    ''' The designation being edited. EmptyFill replaces it with a new object keyed TPId.IDnone,
    ''' TvwMain_AfterSelect with a stored one, and SaveData and DeleteData act on whichever is
    ''' current.
    ''' </summary>
    Private desg As IDesignation
    Private view As IDesignationView

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return Payroll.WindowID.Designation
    End Function

    Public Sub CancelEntry() Implements BELMEVEL.IDataEntry.CancelEntry
        RetrieveData()
    End Sub

    Public Sub CreateNew() Implements BELMEVEL.IDataEntry.CreateNew
        EmptyFill()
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
        Return False
    End Function

    Public Sub SynchronizeData() Implements BELMEVEL.IDataEntry.SynchronizeData

    End Sub

    Public Sub FeaturesChanged() Implements BELMEVEL.IDataEntry.FeaturesChanged

    End Sub


    ''' <summary>The business objects this screen works on.</summary>
    Private ReadOnly Property GetBizFactory As PayrollBizFactory
        Get
            ' Each read returns the shared PayrollBizFactory.Instance, so the form keeps no
            ' factory reference of its own.
            Return PayrollBizFactory.Instance
        End Get
    End Property

    ''' <summary>
    ''' Selects the tree node named by the key pk (under the node of underPk when given); no
    ''' node selected when there is none.
    ''' </summary>
    Private Sub SetTreeViewIndex(ByVal pk As Integer, Optional ByVal underPk As Integer = 0)
        Dim scope As TreeNodeCollection = Me.TvwMain.Nodes
        ' Find with searchAllChildren True matches node names at any depth. Narrowing the scope to
        ' the parent's children picks the right node when one key sits under several parents.
        ' Example: pk 5 with underPk 2 looks for node "5" only below node "2"; with underPk 0, or
        ' no node "2", the whole tree is searched.
        If underPk <> 0 AndAlso scope.Find(CStr(underPk), True).Length > 0 Then scope = scope.Find(CStr(underPk), True)(0).Nodes
        Dim found() As TreeNode = scope.Find(CStr(pk), True)
        Me.TvwMain.SelectedNode = If(found.Length > 0, found(0), Nothing)
    End Sub
    Private Sub FillCombo()
        Try
            Me.CmbUnderType.Nodes.Clear()
            FillNodesNew(Me.CmbUnderType)

        Catch ex As Exception
            UtilMod.ShowErrorMessage("Error in filling combo box.", ex)
        End Try
    End Sub

    Protected Overrides Sub cmbUnderView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.cmbUnderView_SelectedIndexChanged(sender, e)
        ' When nothing is chosen, AcNmPk has no value and GetValueOrDefault turns it into key 0.
        Me.SetTreeViewIndex(Me.cmbUnderView.AcNmPk.GetValueOrDefault(0))

        Me.CmbUnderName.Tag = Me.cmbUnderView.AcNmPk

    End Sub

    Private Sub RetrieveData()
        Try

            ' CancelEntry drops unsaved edits by showing desg's values again. With no tree node
            ' selected this line throws, and the catch shows the error.
            Me.CmbUnderName.Tag = Me.TvwMain.SelectedNode.Tag
            Me.Text = Me.desg.Name

            Me.TxtName.Text = Me.desg.Name

            Me.CmbUnderName.Text = (Me.desg.AcNameUnder.Name)
            Me.cmbUnderView.Text = Me.CmbUnderName.Text
        Catch ex As Exception
            UtilMod.ShowErrorMessage("Error in retriving data.", ex)
        End Try
    End Sub

    Private Sub DeleteData()
        Dim strDelMsg As String
        Try
            strDelMsg = "Do you want to delete " & CmbUnderType.Text & " : " & Me.TxtName.Text & "? "

            ' Cancel leaves the form as it is; No falls through to CreateNew just as Yes does.
            Select Case Me.DisplayMessage(strDelMsg, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                Case MessageBoxResult.Yes
                    If desg.Delete = True Then

                        ' A successful delete removes only its own node, without rebuilding the
                        ' tree.
                        Me.TvwMain.SelectedNode.Remove()
                    Else
                        Me.CreateNew()
                    End If
                Case MessageBoxResult.Cancel
                    Exit Sub
            End Select

            Me.CreateNew()
        Catch ex As Exception
            UtilMod.ShowErrorMessage("Error in deleting data.", ex)
        End Try
    End Sub

    Private Function SaveData() As Boolean
        Try
            desg.Name = Me.TxtName.Text
            desg.AcNameUnder = CmbUnderName.SelectedItem

            If desg.Save() Then
                Me.DisplayMessage("Designation saved.")

                ' The tree is rebuilt so a new or renamed designation appears, then the saved one
                ' is selected again by its Pk.
                FillTree()
                SetTreeViewIndex(desg.Pk, If(desg.AcNameUnder Is Nothing, 0, desg.AcNameUnder.Pk))

            Else
                Return False
            End If
            Return True
        Catch ex As Exception
            ' After an exception no Return runs, so the function yields False, the Boolean
            ' default.
            UtilMod.ShowErrorMessage("Error in saving data.", ex)
        End Try
    End Function

    Private Sub EmptyFill()
        Try
            Me.UnWireEvents()
            Me.SetFormId()
            Call FillCombo()

            desg = Me.GetBizFactory.GetDesignation(TPId.IDnone)
            Me.Text = "Designation Master"
            Me.TxtName.Text = ""

            ' Falls back to the root so the Tag tests below always have a node. Load tags the root
            ' IDGroup.
            If Me.TvwMain.SelectedNode Is Nothing OrElse Me.TvwMain.SelectedNode.Index = -1 Then Me.TvwMain.SelectedNode = Me.TvwMain.Nodes(0)

            ' When the root is selected the under-type becomes group; for a designation node the
            ' tree collapses and member is chosen.
            If Me.TvwMain.SelectedNode.Tag = TPId.IDGroup Then
                Me.CmbUnderType.SelectedValue = TPId.IDGroup
            Else
                Me.TvwMain.CollapseAll()
                Me.CmbUnderType.SelectedValue = TPId.IDMember
            End If

            Me.CmbUnderName.Tag = Me.TvwMain.SelectedNode.Tag
            Me.cmbUnderView.Tag = Me.TvwMain.SelectedNode.Tag

            Me.cmbUnderView.Text = Me.TvwMain.SelectedNode.Text
            Me.CmbUnderName.Text = Me.cmbUnderView.Text
            Me.WireEvents()
        Catch ex As Exception
            UtilMod.ShowErrorMessage("Error in empty filling form.", ex)
        End Try
    End Sub

    Private Sub frmDesignationMaster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TvwMain = New Landevel.UI.XpTreeView(Me.PnlMainTwo)
        Call FillCombo()
        ' The root is named CStr(TPId.IDnone) and tagged IDGroup. FillTree and EmptyFill rely on
        ' it being Nodes(0).
        Me.TvwMain.Nodes.Add(CStr(TPId.IDnone), "Designations").Tag = TPId.IDGroup
        FillTree()
        Me.TvwMain.SelectedNode = Me.TvwMain.Nodes(0)
        Me.CreateNew()
    End Sub

    ''' <summary>Lists the stored designations under the tree's root, each keyed by its Pk.</summary>
    Private Sub FillTree()
        Dim root As TreeNode = Me.TvwMain.Nodes(0)
        ' Clearing first keeps the rebuild after each save from duplicating nodes.
        root.Nodes.Clear()
        For Each row As DataRow In Designation.List().Rows
            ' The node name is the DesignationID as text, which AfterSelect turns back with CInt
            ' and SetTreeViewIndex searches for. The IDMember tag marks it as a designation.
            root.Nodes.Add(CStr(row("DesignationID")), CStr(row("Designation"))).Tag = TPId.IDMember
        Next
        root.Expand()
    End Sub

    ''' <summary>Choosing a designation in the tree shows it, to alter or delete.</summary>
    Private Sub TvwMain_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TvwMain.AfterSelect
        ' Clicking the IDGroup root is ignored, so the current object stays loaded.
        If e.Node.Tag <> TPId.IDMember Then Return
        desg = Me.GetBizFactory.GetDesignation(CInt(e.Node.Name))
        ' Marks the form as editing an existing record rather than adding one.
        Me.ModeCA = eSaveModeType.Alter
        Me.IsAddMode = False
        Me.Text = desg.Name
        Me.TxtName.Text = desg.Name
    End Sub

    Private Sub TxtName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtName.Validating
        Dim strMsg As String
        ' Only an exactly empty string is refused; e.Cancel keeps focus in the box until a name is
        ' typed.
        If Me.TxtName.Text = "" Then
            strMsg = Me.GetResourceManager.GetString("valName")
            Me.TxtName.Text = String.Empty
            Me.ShowErrorMessage(strMsg)
            errPayroll.SetError(Me.TxtName, strMsg)
            e.Cancel = True
        Else
            errPayroll.SetError(Me.TxtName, "")
        End If
    End Sub

    Public Overloads Function GetMultiUserSecurityID() As MultiUserSecurity Implements IMultiUserSecurity.GetMultiUserSecurityID
        Return MultiUserSecurity.Designation
    End Function
End Class
