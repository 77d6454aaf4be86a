' Lists tblItems rows whose AllocatedID is -3 in an editable grid, lets the user type an Amount
' per row and filter by name, and on OK passes chosen rows back through Parameters as serialized
' SubstituteItems objects. Load takes the connection from Parameters, and GridLoad fills the grid
' from a full list that is fetched once and cached. Typing in txtItemName switches the grid source
' between a filtered table and that cached list. Accept rejects an empty grid, and FormClosing
' allocates only when DialogResult is OK.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Grid
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports DRADEREL
Imports System.Data.OleDb
Imports BELMEVEL.Masters
Imports Common
Imports BELMEVEL.DAL
Partial Public Class frmSubstituteItemList
    Inherits BELMEVEL.Transaction.BaseDialog
    Implements ISubstituteItems

#Region "Variable Declaration"
    ''' <summary>
    ''' Set from Parameters in Load, and every query in this class runs on it, so no query can run
    ''' before Load.
    ''' </summary>
    Private mconBELMEVELConnection As BELMEVELConnection = Nothing
    ''' <summary>
    ''' Holds the name-filtered search rows. After OK it takes the SubstituteItems table from
    ''' Parameters, and after any other close it is set to Nothing.
    ''' </summary>
    Private mdtSubstituteItems As DataTable = Nothing
    ''' <summary>
    ''' The full unfiltered list, fetched once by GridLoad and restored whenever the search box is
    ''' cleared.
    ''' </summary>
    Private mdtSubstItems As DataTable = Nothing
#End Region
#Region "Constructor"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region
#Region "Interface members"
    Public Overloads Property Parameters() As ParamSubstituteItems Implements ISubstituteItems.Parameters
#End Region
#Region "Event Handlers"

    ''' <summary>
    ''' An empty grid, such as one left by a search that matched no item, blocks acceptance with a
    ''' UserException. Rows with Amount 0 still pass this check and are skipped only during
    ''' allocation.
    ''' </summary>
    Private Sub frmSubstituteItemList_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles Me.Accept
        If Not Me.grd.DataRowCount > 0 Then
            Throw New UserException(UserException.DataException.GridDataException, "Select Item")
        End If
    End Sub

    Private Sub frmSubstituteItemList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = DialogResult.OK Then
            ' The 0 is used only to look up a transaction line by item ID when Parameters.Loan is
            ' set.
            Me.AllocateSubstituteItem(0)

        Else
            Me.mdtSubstituteItems = Nothing
        End If
    End Sub

    Private Sub frmSubstituteItemList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.mconBELMEVELConnection = Me.Parameters.BELMEVELConnection
            Me.GridLoad()
        Catch ex As UserException
            ex.ShowUserMessage()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region
#Region "Functions"
    Private Sub IntializeGrid(ByVal grd As Syncfusion.Windows.Forms.Grid.GridDataBoundGrid)

        Dim strSQL As String = Nothing

        strSQL = "SELECT ItemID, Itemname,ItemCode,StockGroupID,0 as Amount  from tblItems WHERE AllocatedID=-3"

        Me.grd.DataSource = Me.mconBELMEVELConnection.SQLExecuteDataTable(strSQL)

    End Sub


    Private Function GetDatatableForSubstitueItems() As DataTable
        Dim strSQL As String = Nothing
        ' Columns come out as ItemID, ItemCode, Itemname, StockGroupID, Amount and IsSelected.
        ' AllocateSubstituteItem reads cells 0 to 4 by these positions, so reordering them changes
        ' what it reads.
        strSQL = "SELECT ItemID,ItemCode,Itemname,StockGroupID,0 as Amount,'N' as IsSelected  from tblItems WHERE AllocatedID=-3"

        Return Me.mconBELMEVELConnection.SQLExecuteDataTable(strSQL)

    End Function

    Private Sub GridLoad()
        Me.Parameters.DataTableSerialized = True
        ' The list is queried only on the first call, and later calls reuse the same table.
        If Me.mdtSubstItems Is Nothing Then
            Me.mdtSubstItems = Me.GetDatatableForSubstitueItems()
        End If
        Dim Style As String = Nothing
        Style = "Name=Amount;MaskType=NumberMask;Horizontal Alignment=Right"

        With Me.grd.Table
            .AppendDataTable(Me.mdtSubstItems, Style)
        End With

        'to reset the dirty flag
        Me.SetDirty(False)
    End Sub

    Private Sub AllocateSubstituteItem(ByVal iID As Integer)
        Dim i As Integer = 0
        Dim objItem As DRADEREL.Item = Nothing

        'For Loop added to this code to implement multiple item selection
        For i = 0 To Me.grd.RowCount - 1
            ' A row is picked only when cell 4, the Amount, is above zero, so the user selects an
            ' item by typing a positive amount.
            If Me.grd.Table.Rows(i).Cells(4).Value > 0 Then
                If Me.Parameters.Loan Then
                    If Not Me.Parameters.TranOrPSLR.Transactions.Item(0).Lines.FindTransactionLinesByItemID(iID) Is Nothing Then
                        objItem = Me.mconBELMEVELConnection.GetItemOnID(Me.Parameters.TranOrPSLR.Transactions.Item(0).Lines.FindTransactionLinesByItemID(iID).Tax2_ID)
                    End If
                End If
                Dim obj As Common.SubstituteItems = New Common.SubstituteItems
                obj.ItemName = Me.grd.Table.Rows(i).Cells(2).Value.ToString()
                obj.Amount = Me.grd.Table.Rows(i).Cells(4).Value
                obj.ItemCode = Me.grd.Table.Rows(i).Cells(1).Value.ToString
                obj.StockGroupID = Me.grd.Table.Rows(i).Cells(3).Value
                obj.ItemID = Me.grd.Table.Rows(i).Cells(0).Value

                With Me.Parameters
                    ' Qualifying rows are serialized and assigned in grid order. For example, with
                    ' Amounts 0, 5 and 2 in rows 0 to 2, row 1 is assigned and then row 2.
                    .SubstItemData = Common.SerializationHelpers.SerialiseObject(obj)
                    Me.mdtSubstituteItems = .SubstituteItems

                End With
            End If
        Next
    End Sub

#End Region

#Region "Grid Validation"



#Region "Search"

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        ' Close raises FormClosing, which allocates only if DialogResult is OK at that point.
        Me.AcceptData()
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub txtItemName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemName.TextChanged
        Dim strsql As String = Nothing
        If Me.txtItemName.Text <> "" Then
            ' Single quotes are doubled so typed text stays inside the LIKE literal. For example,
            ' ab'c becomes '%ab''c%'. Search rows carry the same columns, in the same order, as
            ' the full list.
            strsql = "SELECT ItemID,ItemCode,Itemname,StockGroupID,0 as Amount,'N' as IsSelected from tblitems where itemname like '%" & Replace(Me.txtItemName.Text, "'", "''") & "%' AND AllocatedID=-3"
            ' Filtered rows go into mdtSubstituteItems, so the cached list in mdtSubstItems stays
            ' untouched. For example, typing bolt keeps only names that contain bolt.
            Me.mconBELMEVELConnection.FillDataTable(strsql, Me.mdtSubstituteItems)
            Me.grd.DataSource = Me.mdtSubstituteItems
        Else
            ' An empty box restores the cached full list without querying again.
            Me.grd.DataSource = Me.mdtSubstItems
        End If

    End Sub

#End Region
#End Region

End Class
