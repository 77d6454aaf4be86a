#Region " Imports "

Imports UtilityLibrary.Utility
Imports UtilityLibrary.Resources

Imports Common.Common
Imports Common.Constants

#End Region
Public Class frmPayrollGalleryNew

#Region " Variables "

    Private mParentForm As Form
    Private mIsLoaded As Boolean


#End Region


#Region " Constructors "

    ''' <summary>
    ''' mdi must be an MDI container, because Windows Forms rejects setting MdiParent to any other
    ''' form.
    ''' </summary>
    Public Sub New(ByVal mdi As Form)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mParentForm = mdi
        Me.MdiParent = mParentForm

    End Sub

#End Region

#Region " Form Events "

    ''' <summary>
    ''' Show comes before FillNodes so the window appears before the menu query runs.
    ''' </summary>
    Private Sub frmPayrollGalleryNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            mIsLoaded = True
            Me.Show()
            FillNodes()
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' A nonzero count is added to the caption. For example, "Leave" with count 3 shows "Leave
    ''' (3)". A DBNull count leaves the default display value.
    ''' </summary>
    Private Sub tListMain_GetNodeDisplayValue(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.GetNodeDisplayValueEventArgs)
        Dim node As DevExpress.XtraTreeList.Nodes.TreeListNode
        node = e.Node
        If Not (node.GetValue("CountValues") Is System.DBNull.Value) Then
            If Trim(node.GetValue("CountValues")) <> 0 Then
                e.Value = node.GetValue(e.Column) & " (" & Trim(node.GetValue("CountValues")) & ")"
            Else
                e.Value = node.GetValue(e.Column)
            End If
        End If
    End Sub

    Private Sub tListMain_TreeListMenuItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.TreeListMenuItemClickEventArgs)
    End Sub

#End Region

#Region " Functions & Methods "

    Private Sub FillNodes()
        Try
            LoadItems()
        Finally
        End Try
    End Sub

    Private Sub LoadMasterItems()
    End Sub

    ''' <summary>
    ''' Clearing first keeps a reload from duplicating nodes. Only menu entries whose event mentions
    ''' this dialog are listed, sorted by text.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As IDbCommand = GetCommand()
        Dim dr As IDataReader
        Dim nodeI As DevExpress.XtraTreeList.Nodes.TreeListNode
        Dim strCount As String

        Try
            tListMain.Nodes.Clear()
            Call ConnectToDatabase()

            cmd.CommandText = "SELECT fldID, fldText, fldFeature FROM tblRightsMenus WHERE fldEvent LIKE '%frmPayrollFeatures%' ORDER BY fldText"

            dr = cmd.ExecuteReader
            With tListMain
                Do While dr.Read
                    ' The node values are the caption padded with two leading and three trailing
                    ' spaces, the menu ID, and an empty slot. The Tag keeps fldFeature.
                    nodeI = .AppendNode(New Object() {"  " & dr(1).ToString & "   ", CStr(dr(0)), Nothing}, Nothing)
                    nodeI.Tag = dr(2).ToString

                    strCount = GetCount(dr(2).ToString, "")
                    nodeI.SetValue("CountValues", strCount)
                Loop
            End With
            dr.Close()

        Finally
            DisposeObjects(cmd, dr)
            CloseConnection()

            ' This also runs after a failed read. It focuses the first node only when at least one
            ' node was added.
            If tListMain.Nodes.Count > 0 Then tListMain.SetFocusedNode(tListMain.Nodes(0))

        End Try
    End Sub

    ''' <summary>
    ''' This has the same shape as LoadItems but lists the pay slip entries under mnuPayrollSetup.
    ''' </summary>
    Private Sub LoadPaySlipItems()
        Dim cmd As IDbCommand = GetCommand()
        Dim dr As IDataReader
        Dim nodeI As DevExpress.XtraTreeList.Nodes.TreeListNode
        Dim strCount As String

        Try
            tListMain.Nodes.Clear()
            Call ConnectToDatabase()

            cmd.CommandText = "SELECT fldID, fldText, fldFeature FROM tblRightsMenus WHERE fldParentMenu = 'mnuPayrollSetup' AND fldText LIKE '%Pay Slip%' ORDER BY fldText"

            dr = cmd.ExecuteReader
            With tListMain
                Do While dr.Read
                    nodeI = .AppendNode(New Object() {"  " & dr(1).ToString & "   ", CStr(dr(0)), Nothing}, Nothing)
                    nodeI.Tag = dr(2).ToString

                    strCount = GetCount(dr(2).ToString, "")
                    nodeI.SetValue("CountValues", strCount)
                Loop
            End With
            dr.Close()

        Finally
            DisposeObjects(cmd, dr)
            CloseConnection()

            If tListMain.Nodes.Count > 0 Then tListMain.SetFocusedNode(tListMain.Nodes(0))

        End Try
    End Sub

    Private Function GetCount(ByVal tableName As String, ByVal whereClause As String) As String
        Return 0
    End Function

#End Region

End Class
