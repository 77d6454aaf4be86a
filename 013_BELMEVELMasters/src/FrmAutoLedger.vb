' Lets the user tick account groups in a tree and creates standard tax ledgers under the ticked
' ones. On load it checks access and binds table "V" of the group dataset to the tree, nesting
' rows by Group_ID and Group_ParentID. Space toggles a node through SetCheckedNode, which spreads
' the state to its descendants and recomputes its ancestors. The generate button maps each ticked
' group's ID to a ledger type, and InsertData names ledgers after matching tax classification enum
' names, skipping names already present.
Imports System.Data.OleDb
Imports DevExpress.XtraTreeList.Nodes


Public Class FrmAutoLedger
    Inherits DevExpress.XtraEditors.XtraForm

    Dim ds As DataSet

#Region "Initialization of Accounts Tree on Load"
    Private Sub FrmAutoLedger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A denied user still sees the tree load, since the close is only queued.
        If Not Me.VerifySecurity Then Me.AccessDenied()
        Cursor = Cursors.AppStarting
        InitData()
        Cursor = Cursors.Default
    End Sub

#End Region

    ''' <summary>
    ''' With no dataset the tree stays empty, and generating finds nothing ticked.
    ''' </summary>
    Private Sub InitData()
        'Get the Groups in DataSet
        Me.ds = objCOM.SP_GetGroupLedgerInfo(0)

        If Not ds Is Nothing Then
            'Set the DataField and Caption
            tlAccounts.KeyFieldName = "Group_ID"
            tlAccounts.ParentFieldName = "Group_ParentID"

            'Now Assign the DataSet to TreeList, each group with its tick
            tlAccounts.OptionsView.ShowCheckBoxes = True
            tlAccounts.DataSource = ds
            tlAccounts.DataMember = "V"
            tlAccounts.RefreshDataSource()

            Dim I As Integer
            ' Nodes holds only the top-level nodes, so each root is expanded along with its whole
            ' subtree.
            For I = 0 To tlAccounts.Nodes.Count - 1
                If tlAccounts.Nodes(I).ParentNode Is Nothing Then
                    tlAccounts.Nodes(I).ExpandAll()
                End If
            Next

        End If

    End Sub

#Region "Supplementary Functions : Code for CheckBoxes with NodeCheck and Childcheck"

    Private Sub SetCheckedNode(ByVal node As TreeListNode)
        ' Toggles the node and its descendants; each ancestor takes its children's common state.
        Dim check As CheckState = CheckState.Checked
        ' Indeterminate counts as not checked, so a partly ticked group becomes fully ticked.
        If node.CheckState = CheckState.Checked Then check = CheckState.Unchecked
        SetCheckedChildNodes(node, check)
        SetCheckedParentNodes(node, check)
    End Sub

    Private Sub SetCheckedChildNodes(ByVal node As TreeListNode, ByVal check As CheckState)
        For Each n As TreeListNode In node.Nodes
            ' The CheckState converts to Boolean: Checked to True, Unchecked to False.
            n.Checked = check
            SetCheckedChildNodes(n, check)
        Next
    End Sub

    Private Sub SetCheckedParentNodes(ByVal node As TreeListNode, ByVal check As CheckState)
        If node Is Nothing Then Return
        Dim state As CheckState
        Dim prevState As CheckState
        ' This is set before the scan so the loop below sees this node's new state.
        node.CheckState = check
        If node.ParentNode Is Nothing Then Return
        prevState = check
        ' If every sibling, this node included, equals check, the parent gets check; otherwise it
        ' gets Indeterminate. For example, one Checked and one Unchecked child give Indeterminate,
        ' and the recursion repeats this up to the root.
        For Each n As TreeListNode In node.ParentNode.Nodes
            state = n.CheckState
            If state <> prevState Then
                prevState = CheckState.Indeterminate
                Exit For
            End If
        Next
        SetCheckedParentNodes(node.ParentNode, prevState)
    End Sub


#End Region

#Region "Drawing CheckBoxes"

    Private Sub tlAccounts_CustomDrawNodeCell(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs) Handles tlAccounts.CustomDrawNodeCell
        If Me.ds Is Nothing Then Exit Sub
        Try
            If e.Column.FieldName = "Select" Then

                If TypeOf CObj(e.CellText) Is DBNull Then
                    e.CellText = "False"
                End If

                ' -1 is True in numeric form; the node image then follows the check state:
                ' Unchecked 4, Checked 5, Indeterminate 6.
                If e.CellText.Equals("-1") Then
                    e.NodeImageIndex = e.Node.CheckState + 4
                Else
                    ' IndexOf searches only top-level nodes, so nested nodes return -1 and are
                    ' left alone; roots get state image 1.
                    If Me.tlAccounts.Nodes.IndexOf(e.Node) = -1 Then
                        Exit Sub
                    End If
                    Me.tlAccounts.Nodes(Me.tlAccounts.Nodes.IndexOf(e.Node)).StateImageIndex = 1
                End If
            End If
        Catch
        End Try

    End Sub

    Private Sub tlAccounts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tlAccounts.KeyDown
        ' KeyData includes modifiers, so Shift+Space or Ctrl+Space does not toggle.
        If e.KeyData = Keys.Space AndAlso tlAccounts.FocusedNode IsNot Nothing Then
            SetCheckedNode(tlAccounts.FocusedNode)
        End If
    End Sub

#End Region

    Private Sub tlAccounts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tlAccounts.MouseDown

    End Sub

    Private Sub tlAccounts_GetStateImage(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.GetStateImageEventArgs) Handles tlAccounts.GetStateImage

    End Sub


    ''' <summary>
    ''' Creates, under the type's group, a ledger for each tax classification of that type (the
    ''' VAT rates for duties and taxes, the sales or purchase tax rates), named after it, e.g.
    ''' "Output VAT 12.5%"; a name the company has already is left out.
    ''' </summary>
    Private Sub InsertData(ByVal type As eLedgerType)
        ' Any type other than Sales or Purchase means Duties_Taxes; the enum value is used as the
        ' ledger's parent ID, the same mapping cmdGenerate_Click uses when casting Group_ID.
        Dim group As GroupPositionIndex = If(type = eLedgerType.Sales, GroupPositionIndex.Sales_Accounts, If(type = eLedgerType.Purchase, GroupPositionIndex.Purchase_Accounts, GroupPositionIndex.Duties_Taxes))
        ' Duties and taxes accept both Input_VAT_ and Output_VAT_ names.
        Dim pattern As String = If(type = eLedgerType.Sales, "^Sales_[\d_]+_Percentage_Tax_Rate$", If(type = eLedgerType.Purchase, "^Purchase_[\d_]+_Percentage_Tax_Rate$", "^(In|Out)put_VAT_[\d_]+_Percentage$"))
        For Each tax As String In [Enum].GetNames(GetType(eTaxClassification))
            If Not System.Text.RegularExpressions.Regex.IsMatch(tax, pattern) Then Continue For
            ' Trace: Sales_5_Percentage_Tax_Rate has no digit pair to join, so it becomes
            ' Sales_5%_Tax_Rate and then "Sales 5% Tax Rate"; digit pairs such as 12_5 become 12.5
            ' first.
            Dim name As String = System.Text.RegularExpressions.Regex.Replace(tax, "(\d)_(\d)", "$1.$2").Replace("_Percentage", "%").Replace("_", " ")
            ' The name is looked up across the whole Ledger table, regardless of group.
            If New DBMisc().ExecuteQueryReturnField("SELECT ID FROM Ledger WHERE Name = @p0", name) IsNot Nothing Then Continue For
            Dim ledger As ILedger = New LedgerView().CreateLedger()
            ledger.Name = name
            ledger.ParentID = group
            ledger.Save()
        Next
    End Sub


    Private Enum eLedgerType
        DutiesAndTaxes
        Sales
        Purchase
    End Enum

    Private Sub AutoCreate()
        'Use this code CODE FOR CREATING LEDGERS (AUTO ENTRY)
        'Create all Tax Entries
        InsertData(eLedgerType.DutiesAndTaxes)

    End Sub

    ''' <summary>Creates the ledgers of each ticked group that has them (duties and taxes, sales and purchase accounts).</summary>
    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click
        ' A depth-first walk with an explicit stack, so ticked nodes at every level are found, not
        ' only roots.
        Dim ticked As New List(Of TreeListNode)
        Dim nodes As New Stack(Of TreeListNode)(tlAccounts.Nodes.Cast(Of TreeListNode)())
        While nodes.Count > 0
            Dim node As TreeListNode = nodes.Pop()
            If node.Checked Then ticked.Add(node)
            For Each child As TreeListNode In node.Nodes
                nodes.Push(child)
            Next
        End While
        For Each node As TreeListNode In ticked
            ' Only the three matching group IDs create ledgers; any other ticked group is passed
            ' over.
            Select Case CType(CInt(node.GetValue("Group_ID")), GroupPositionIndex)
                Case GroupPositionIndex.Duties_Taxes : AutoCreate()
                Case GroupPositionIndex.Sales_Accounts : InsertData(eLedgerType.Sales)
                Case GroupPositionIndex.Purchase_Accounts : InsertData(eLedgerType.Purchase)
            End Select
        Next
        ' Shown even when nothing was ticked or created.
        MessageBox.Show("Ledgers created.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LedgersTree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyData
            Case Keys.Delete
                If objCOM.MsgBox1("Do you want to delete account ledger?", "Account Ledger", Me) Then
                    Try

                    Catch ex As Exception

                    End Try

                End If
            Case Keys.Enter

        End Select
    End Sub

    ''' <summary>Tells the user (message 174) and closes the screen once it has loaded.</summary>
    Private Sub AccessDenied()
        MessageWindow.ShowDialog(174)
        ' BeginInvoke makes Close run after Load returns rather than inside it.
        BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

    ''' <summary>Whether the user may create ledgers here (the home module's access check).</summary>
    Private Function VerifySecurity() As Boolean
        Return GeneralValidation.VerifySecurity(WID.Masters.Accounts.Ledger, eSaveModeType.Create)
    End Function

End Class
