' Lists the company's account groups and ledgers as an indented tree in a single-column grid.
' UpdateReport loads groups and ledgers into one DataSet and starts from the top-level groups.
' dispLOA then recurses, writing each group, then its ledgers one level in, then its sub-groups.
' The row number travels through the recursion as the ByRef rowindex, and the depth as the
' form-level level field. GetWindowID and ShowCustomize both read DisplayOptions, so SetParam must
' have run before either.
Imports GridExtensions.MyGrid
Imports Syncfusion.Windows.Forms.Grid

<Serializable()> Public Class frmLOA
    Inherits BaseReports
    Implements BELMEVEL.IReportForm, IWindowID
    ''' <summary>
    ''' Stays Nothing until SetParam or SetParam1 runs.
    ''' </summary>
    Public DisplayOptions As ParamLOA
#Region " INIT "

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " ICustomizable "

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        ' OptionID is an Object, so it is converted to String on return.
        Return DisplayOptions.OptionID
    End Function
    Public Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.IReportForm.ShowCustomize
        ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub

#End Region

#Region " IReportForm "

    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange

    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder
        ' A single entry, left False.
        Dim bMergeOrder(0) As Boolean
        Return bMergeOrder
    End Function
    Public Function GetGrids() As GridControl() Implements BELMEVEL.IReportForm.GetGrids
        Dim Grids(0) As GridControl
        Grids(0) = grd
        Return Grids
    End Function

    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle
    End Function

    Public Sub ResizeToFit() Implements BELMEVEL.IReportForm.ResizeToFit
    End Sub

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements BELMEVEL.IReportForm.SetParam
        ' Without options, a default titled List of Accounts is created. SetValue_Filename then
        ' applies to new or existing options alike.
        If DisplayOptions Is Nothing Then SetParam1(New ParamLOA With {.ReportName = "List of Accounts"})
        DisplayOptions.SetValue_Filename(fileName)
    End Sub

    Public Sub SetParam1(ByVal Options As Object)
        ' DirectCast requires the object to already be a ParamLOA; any other type throws.
        DisplayOptions = DirectCast(Options, ParamLOA)
        Me.Text = DisplayOptions.ReportName
    End Sub
    Private Sub SetParam(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam
        ' The interface's Object overload is private and forwards here.
        SetParam1(Options)
    End Sub

    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport
        ' One visible column, with row 0 carrying the heading.
        grd.ColCount = 1
        grd.RowCount = 1
        grd.Alpha(0, 1) = "Particulars"
        grd.ColWidth(1) = 300
        Dim ds As DataSet = GroupsLedgerXML()
        Dim groups As DataTable = ds.Tables(0)
        ' Reset so a repeated update starts flush left.
        level = 0
        Dim row As Integer = 1
        ' Top-level groups are those with ParentID 0 or null, taken in GroupID order, while
        ' sub-groups further down come in Name order. The ledgers appended after them are written
        ' at level 0 with bIsLedger True, so they never recurse. Example: a ledger with ParentID 7
        ' lands there when no group 7 exists.
        dispLOA(groups.Select("ParentID = 0 OR ParentID IS NULL", "GroupID"), row)
        ' Ledgers under no group of the company's close the list.
        dispLOA(ds.Tables(1).Select().Where(Function(l) IsDBNull(l("ParentID")) OrElse groups.Select("GroupID = " & CInt(l("ParentID"))).Length = 0).ToArray(), row, True)
    End Sub

#End Region

#Region " Local Form Events "

    Private Sub Customize()
    End Sub

    Private Sub frmLOA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetHandler()
    End Sub
    Private Sub frmLOA_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub

#End Region

    ''' <summary>
    ''' The current depth. dispLOA adds one before writing a group's children and takes it back
    ''' afterwards, so every sibling is written at the same indent.
    ''' </summary>
    Dim level As Integer


#Region " Group-Ledger Levels "

    ''' <summary>The company's groups (table 0) and ledgers (table 1, with the group each is under).</summary>
    Private Function GroupsLedgerXML() As DataSet
        ' The function name holds the result, built in three steps: groups as table 0, ledgers
        ' appended as table 1, then the ledger table named Ledgers. dispLOA looks that name up
        ' through the DataRow's DataSet.
        GroupsLedgerXML = GetDataSet("SELECT GroupID, ParentID, Name FROM [Group] ORDER BY Name")
        GroupsLedgerXML.Tables.Add(New DBMisc().GetDataTableSQL("SELECT Name, ParentID FROM LEDGER ORDER BY Name"))
        GroupsLedgerXML.Tables(1).TableName = "Ledgers"
    End Function

    Private iFirstCol As Integer
    Private iLastCol As Integer
    Private iFirstBalCol As Integer
    Private iLastBalCol As Integer

    ''' <summary>
    ''' rowindex is ByRef, so any change made here carries back to the caller's row counter. The
    ''' same holds for the other disp routines.
    ''' </summary>
    ''' Each group is followed, one level in, by its ledgers and then its sub-groups.
    Private Sub dispLOA(ByVal drs() As DataRow, ByRef rowindex As Integer, Optional ByVal bIsLedger As Boolean = False)
        ' Example: group Assets at level 0 goes to row 1. Its ledger Cash goes to row 2 with four
        ' spaces and its sub-group Current to row 3, also with four. Current's own ledgers then
        ' follow with eight.
        For Each dr As DataRow In drs
            ' The grid is grown one row past the row being written.
            grd.RowCount = rowindex + 1
            grd.Alpha(rowindex, 1) = Space(level * 4) & dr("Name").ToString()
            rowindex += 1
            ' Ledgers are leaves, so no children are looked for.
            If bIsLedger Then Continue For
            ' Ledgers are reached through the group row's own DataSet, so both tables must sit in
            ' the same DataSet.
            Dim ds As DataSet = dr.Table.DataSet
            level += 1
            ' Within each group, ledgers come before sub-groups.
            dispLOA(ds.Tables("Ledgers").Select("ParentID = " & CInt(dr("GroupID"))), rowindex, True)
            ' Excluding the group's own ID keeps a group whose ParentID equals its GroupID from
            ' recursing into itself.
            dispLOA(dr.Table.Select("ParentID = " & CInt(dr("GroupID")) & " AND GroupID <> " & CInt(dr("GroupID")), "Name"), rowindex)
            ' Restored after both child lists, so the next sibling is written at this group's
            ' depth.
            level -= 1
        Next
    End Sub

#End Region

#Region " Godowns "

    Private Function GodownsXML()
    End Function
    Private Sub dispGodowns(ByVal drs() As DataRow, ByRef rowindex As Integer)
    End Sub

#End Region

#Region " CostCategories and CostCenter "

    Private Shared Function CostCategoryCostCentreXML()

    End Function
    Private Sub dispCostCategoryCostCentreXML(ByVal drs() As DataRow, ByRef rowindex As Integer, Optional ByVal bIsCenter As Boolean = False)

    End Sub

#End Region

#Region " StockGroup-StockItems "

    Private Shared Function StockGroupStockItemsXML()
    End Function

    Private Sub dispStockGroupStockItemsXML(ByVal drs() As DataRow, ByRef rowindex As Integer, Optional ByVal bIsStockItem As Boolean = False)

    End Sub

    Private Shared Function StockCategoryStockItemsXML()
    End Function

    Private Sub dispStockCategoryStockItemsXML(ByVal drs() As DataRow, ByRef rowindex As Integer, Optional ByVal bIsStockItem As Boolean = False)
    End Sub

#End Region

#Region " Data "

    Private Function GetDataSet(ByVal query As String) As DataSet
        ' Wraps one query's table in a new DataSet so more tables can be added to it.
        GetDataSet = New DataSet
        GetDataSet.Tables.Add(New DBMisc().GetDataTableSQL(query))
    End Function

    Private Sub dispData(ByVal drs() As DataRow, ByRef rowindex As Integer)

    End Sub

    Private Sub dispVoucherType(ByVal drs() As DataRow, ByRef rowindex As Integer)

    End Sub

#End Region

#Region " Keyboard and Extra operations "

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Ctrl+Down and Ctrl+Up are reported as handled, so base dialog-key processing never sees
        ' them. Every other key goes on to the base.
        If keyData = (Keys.Down Or Keys.Control) Then
            Return True
        ElseIf keyData = (Keys.Up Or Keys.Control) Then
            Return True
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If
    End Function

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

    End Sub

#End Region

End Class

<Serializable()> _
Public Class ParamLOA
    Inherits ReportOptionsBase
    Implements IParamLOA

    Private mMasterType As String
    Public Property MasterType() As String Implements IParamLOA.MasterType
        Get
            Return mMasterType
        End Get
        Set(ByVal Value As String)
            mMasterType = Value
        End Set
    End Property
    Public Overrides Sub Reset()
        MyBase.Reset()
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Typed as Object, and GetWindowID returns it as the window ID.
    ''' </summary>
    Public Property OptionID As Object
    Public Property ReportName As String
End Class
