''' <summary>
''' Shows and edits the serial numbers of one stock batch allocation in a single-column grid. The
''' caller sets Qty and passes the batch to FillSerialNos. The Load handler builds the grid and
''' fills it from that batch. GetSerialNos(BA) later writes the grid back, replacing the batch's
''' earlier numbers, and the auto-generate menu item fills the column starting at the first entry
''' row.
''' </summary>
Public Class frmSerialNo
    Public WithEvents grd As GridExtensions.DataEntryGrid

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Data"
    ''' <summary>
    ''' Qty sets how many entry rows the grid starts with, so it must be set before the form loads.
    ''' </summary>
    Public Qty As Integer, ItemName As String

    Private OwnerBA As IStockItemBatchAllocation

    Private hwd As Integer
    Private Const iStartRow As Integer = 1
    Private Enum eCOL
        Check = 1
        Name = 2
    End Enum
#End Region

#Region "Grid"
    Private Sub GridLoad()
        grd.ColCount = eCOL.Name
        ' The grid has at least one entry row even when Qty is 0.
        grd.RowCount = Math.Max(Qty, iStartRow)
        grd(0, eCOL.Name).Text = "Serial No."
    End Sub
#End Region

#Region "Fill Data"

    Public Sub FillSerialNos(ByRef BA As IStockItemBatchAllocation)
        OwnerBA = BA
        ' If the grid does not yet have the serial number column, only the batch is kept;
        ' frmSerialNo_Load calls this again after GridLoad.
        If grd.ColCount < eCOL.Name Then Return
        Dim view As BaseView = CType(BA.SerialNo, BaseView)
        Dim rows() As DataRow = view.DataTable.Select()
        ' The grid grows to reach the last number's row: 5 numbers need rows 1 to 5, so RowCount
        ' becomes 5. It never shrinks, so rows below keep their text.
        If grd.RowCount < iStartRow + rows.Length - 1 Then grd.RowCount = iStartRow + rows.Length - 1
        For i As Integer = 0 To rows.Length - 1
            grd(iStartRow + i, eCOL.Name).Text = CType(view.GetEntity(rows(i)), ISerialNo).SerialNo
        Next
    End Sub
#End Region

#Region "Get Data"

    Public Function GetSerialNos() As IBaseEntity

    End Function
    ''' <summary>The batch's serial numbers become the numbers in the grid (its earlier ones are removed).</summary>
    Public Sub GetSerialNos(ByRef BA As IStockItemBatchAllocation)
        ' Select() returns an array, so rows can be deleted while looping over it.
        For Each row As DataRow In CType(BA.SerialNo, BaseView).DataTable.Select()
            row.Delete()
        Next
        For iRow As Integer = iStartRow To grd.RowCount
            ' Rows that are blank after trimming are skipped, and each other row becomes one new
            ' serial number row of the batch.
            If grd(iRow, eCOL.Name).Text.Trim() <> "" Then BA.CreateSerialNoRow().SerialNo = grd(iRow, eCOL.Name).Text.Trim()
        Next
    End Sub


#End Region

#Region "Validate"


    Private Sub HandleBlankRow(ByVal rowIndex As Integer)

    End Sub

    Public Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal sValue As String) As Boolean

    End Function

#End Region

#Region "Event Handlers"

    Private Sub frmSerialNo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        GridLoad()
        If OwnerBA IsNot Nothing Then FillSerialNos(OwnerBA)
    End Sub

    Private Sub frmSerialNo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub


    Private Sub frmSerialNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    Private Sub AutoGenerateSerialNumbersMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoGenerateSerialNumbersMenuItem.Click
        AutoGenerate()
    End Sub

    ''' <summary>
    ''' Asks for a starting number, an increment and a count, and puts the numbers it makes into the
    ''' serial number column from the first entry row.
    ''' </summary>
    Private Sub AutoGenerate()
        Dim f As New frmAutoGenerateSerialNumber(Qty, GetSerialNoCount(iStartRow))
        f.ShowDialog(Me)
        Dim numbers() As String = f.GetData()
        ' Nothing comes back when the serial number is blank or the count is below 1, and the grid
        ' then stays as it was.
        If numbers Is Nothing Then Return
        ' Generated numbers overwrite rows from the first entry row, so 3 numbers in a 5-row grid
        ' replace rows 1 to 3 and leave rows 4 and 5.
        If grd.RowCount < iStartRow + numbers.Length - 1 Then grd.RowCount = iStartRow + numbers.Length - 1
        If grd.ColCount < eCOL.Name Then grd.ColCount = eCOL.Name
        For i As Integer = 0 To numbers.Length - 1
            grd(iStartRow + i, eCOL.Name).Text = numbers(i)
        Next
    End Sub

#End Region

#Region "Helper function"

    Private Function IsDuplicateSerialNo(ByVal SrNo As String, ByVal rowIndex As Integer) As Boolean

    End Function

    Private Function GetSerialNoCount(ByVal rowIndex As Integer) As Integer

    End Function

#End Region


End Class
