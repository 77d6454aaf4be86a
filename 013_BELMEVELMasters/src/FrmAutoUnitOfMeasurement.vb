' Offers a fixed list of common units of measure as a tickable list and inserts each ticked unit
' whose symbol the database lacks. InitData builds table "V" in memory from StandardUnits, giving
' each row a Unit_ID one above its array index. AutoCreate turns that ID back into an index to
' find the symbol, so the two depend on the same array order. Space toggles the focused node's
' tick. The generate button runs AutoCreate and then reports completion.
Imports System.Data.OleDb


Public Class FrmAutoUnitOfMeasurement
    Inherits DevExpress.XtraEditors.XtraForm

    Dim ds As DataSet

    Private Sub FrmAutoUnitOfMeasurement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A denied user still has the list built before the queued close runs.
        If Not Me.VerifySecurity Then Me.AccessDenied()
        Cursor = Cursors.AppStarting
        InitData()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>The common units of measure (symbol and formal name) the screen offers to create.</summary>
    Private Shared ReadOnly StandardUnits As String(,) = {{"Nos", "Numbers"}, {"Pcs", "Pieces"}, {"Kgs", "Kilograms"}, {"Gms", "Grams"},
        {"Ltr", "Litres"}, {"Mtr", "Metres"}, {"Box", "Boxes"}, {"Doz", "Dozens"}, {"Set", "Sets"}, {"Pair", "Pairs"},
        {"Bag", "Bags"}, {"Btl", "Bottles"}, {"Ctn", "Cartons"}, {"Roll", "Rolls"}, {"Sqm", "Square Metres"}, {"Ton", "Tonnes"}}

    ''' <summary>Lists the units of measure to tick as table "V" (Select, Unit_ID, Unit_ParentID, Name as "symbol - formal name").</summary>
    Private Sub InitData()
        ' The table and column names match the tree's DataMember, KeyFieldName and ParentFieldName
        ' set below.
        Dim table As New DataTable("V")
        table.Columns.Add("Select", GetType(Integer))
        table.Columns.Add("Unit_ID", GetType(Integer))
        table.Columns.Add("Unit_ParentID", GetType(Integer))
        table.Columns.Add("Name", GetType(String))
        For i As Integer = 0 To StandardUnits.GetLength(0) - 1
            ' Row i gets Unit_ID i+1 and parent 0, which no Unit_ID uses, so no row nests under
            ' another; for example, row 0 is ID 1, named "Nos - Numbers", with Select 0.
            table.Rows.Add(0, i + 1, 0, StandardUnits(i, 0) & " - " & StandardUnits(i, 1))
        Next
        ds = New DataSet
        ds.Tables.Add(table)
        tlAccounts.KeyFieldName = "Unit_ID"
        tlAccounts.ParentFieldName = "Unit_ParentID"
        tlAccounts.OptionsView.ShowCheckBoxes = True
        tlAccounts.DataSource = ds
        tlAccounts.DataMember = "V"
        tlAccounts.RefreshDataSource()
    End Sub

#Region "Supplementary Functions : Code for CheckBoxes with NodeCheck and Childcheck"

    ''' <summary>
    ''' In this flat list a node has no children and no parent, so a toggle only flips that node's
    ''' own state.
    ''' </summary>
    Private Sub SetCheckedNode(ByVal node As DevExpress.XtraTreeList.Nodes.TreeListNode)
        Dim check As CheckState = CheckState.Checked
        If node.CheckState = CheckState.Checked Then check = CheckState.Unchecked
        SetCheckedChildNodes(node, check)
        SetCheckedParentNodes(node, check)
    End Sub

    Private Sub SetCheckedChildNodes(ByVal node As DevExpress.XtraTreeList.Nodes.TreeListNode, ByVal check As CheckState)
        For Each n As DevExpress.XtraTreeList.Nodes.TreeListNode In node.Nodes
            n.Checked = check
            SetCheckedChildNodes(n, check)
        Next
    End Sub

    Private Sub SetCheckedParentNodes(ByVal node As DevExpress.XtraTreeList.Nodes.TreeListNode, ByVal check As CheckState)
        If node Is Nothing Then Return
        Dim state As CheckState
        Dim prevState As CheckState
        node.CheckState = check
        If node.ParentNode Is Nothing Then Return
        prevState = check
        For Each n As DevExpress.XtraTreeList.Nodes.TreeListNode In node.ParentNode.Nodes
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
        ' Exceptions raised while drawing are ignored and the handler just returns.
        Try
            If e.Column.FieldName = "Select" Then

                If TypeOf CObj(e.CellText) Is DBNull Then
                    e.CellText = "False"
                End If

                ' A "-1" value would set the node image to 4, 5 or 6 for Unchecked, Checked or
                ' Indeterminate. Rows built by InitData hold 0, so they take the else branch, and
                ' each gets state image 1 since all are top-level.
                If e.CellText.Equals("-1") Then
                    e.NodeImageIndex = e.Node.CheckState + 4
                Else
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
        ' Space with no modifiers.
        If e.KeyData = Keys.Space AndAlso tlAccounts.FocusedNode IsNot Nothing Then
            SetCheckedNode(tlAccounts.FocusedNode)
        End If
    End Sub

#End Region

    Private Sub tlAccounts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tlAccounts.MouseDown
    End Sub

    Private Sub tlAccounts_GetStateImage(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.GetStateImageEventArgs) Handles tlAccounts.GetStateImage

    End Sub


#Region "----CODE FOR CREATING UNITS OF MEASURES (AUTO ENTRY)----"
    ''' <summary>Adds each ticked unit the company does not have yet (by its symbol) to the units of measure.</summary>
    Private Sub AutoCreate()
        ' One DBMisc serves every lookup and insert in the loop.
        Dim db As New DBMisc
        ' Nodes holds the top-level nodes, which here is every unit since none is nested.
        For Each node As DevExpress.XtraTreeList.Nodes.TreeListNode In tlAccounts.Nodes
            If Not node.Checked Then Continue For
            ' Unit_ID minus one gives the StandardUnits row; for example, ID 3 gives "Kgs". Only
            ' the symbol is stored, not the formal name.
            Dim symbol As String = StandardUnits(CInt(node.GetValue("Unit_ID")) - 1, 0)
            ' The symbol lookup keeps reruns and units already present from being added twice; the
            ' symbol goes in as a parameter.
            If db.ExecuteQueryReturnField("SELECT iUnitOfMeasureID FROM " & TableNames.cTableName_UnitOfMeasure & " WHERE sSymbol = @p0", symbol) Is Nothing Then
                db.ExecSQLQuery("INSERT INTO " & TableNames.cTableName_UnitOfMeasure & " (sSymbol) VALUES (@p0)", symbol)
            End If
        Next
    End Sub

    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click
        AutoCreate()
        ' Shown whether or not any unit was inserted.
        MessageBox.Show("Units of measure created.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

    Private Sub LedgersTree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    ''' <summary>Tells the user (message 174) and closes the screen once it has loaded.</summary>
    Private Sub AccessDenied()
        MessageWindow.ShowDialog(174)
        ' BeginInvoke makes Close run after Load returns rather than inside it.
        BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

    ''' <summary>Whether the user may create units of measure here (the home module's access check).</summary>
    Private Function VerifySecurity() As Boolean
        Return GeneralValidation.VerifySecurity(WID.Masters.Inventory.UnitsOfMeasure, eSaveModeType.Create)
    End Function

End Class
