' Keeps a ledger's list of attached file paths in an editable grid, with Browse and Delete buttons
' on each row. On load the columns are set up, then one row is filled per stored attachment and a
' blank row is added after them. Browse on the last row appends another blank row, so there is
' always a free row at the bottom. Closing with OK replaces the ledger's stored attachments with
' the non-blank grid rows, and any other result writes nothing.
Imports System.ComponentModel
Imports Syncfusion.Windows.Forms.Grid
Friend Class frmAttachments
    Inherits BaseDialog2

#Region "Data"

    Private OwnerEntity As IBaseEntity

    Private Const iStartRow As Integer = 3
    Public WithEvents grd As GridExtensions.DataEntryGrid

    Private Enum EROW
        Header = 1
        Title = 2
    End Enum

    Private Enum ECOL
        ''' <summary>
        ''' Column 0 is the grid's row-header column, and ColCount is set to Delete, so columns 1 to
        ''' 3 are the data columns.
        ''' </summary>
        Extra = 0
        FileName = 1
        Browse = 2
        Delete = 3
    End Enum

#End Region

#Region " Constructors "

    Public Sub New(ByRef e As IStockItem)

    End Sub

    Public Sub New(ByRef e As ILedger)
        InitializeComponent()
        OwnerEntity = e

    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>Browse picks the row's file; Delete empties the row.</summary>
    Private Sub grd_PushButtonClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellPushButtonClickEventArgs) Handles grd.PushButtonClick
        Dim rowIndex As Integer = e.Inner.RowIndex
        ' Row 0 holds the column captions, not an attachment.
        If rowIndex = 0 Then Return
        Select Case e.Inner.ColIndex
            Case ECOL.Browse
                Using dlg As New OpenFileDialog With {.Filter = "All Files (*.*)|*.*"}
                    ' Cancelling the file dialog leaves the row as it was and adds no row.
                    If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                    grd.Item(rowIndex, ECOL.FileName).Text = dlg.FileName
                End Using
                ' Picking a file on the last row appends a fresh blank row: with 2 attachments
                ' RowCount is 3, and browsing in row 3 makes it 4 and styles row 4.
                If rowIndex = grd.RowCount Then grd.RowCount += 1 : Style_AddNewRow(grd.RowCount, True)
            Case ECOL.Delete
                ' The row stays in the grid, and blank rows are skipped when saving, so this drops
                ' the attachment once OK is pressed.
                grd.Item(rowIndex, ECOL.FileName).Text = ""
        End Select
    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub frmAttachments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The columns must exist before FillAttachments styles and fills rows.
        GridLoad()
        FillAttachments()
    End Sub

    ''' <summary>OK keeps the grid's files as the owner's attachments.</summary>
    Private Sub frmAttachments_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Any other result leaves the stored attachments exactly as they were.
        If DialogResult = DialogResult.OK Then GetAttachments()
    End Sub

#End Region

#Region "Grid Related"

    ''' <summary>The columns: the attached file, its Browse and Delete buttons (captions in the header row 0).</summary>
    Private Sub GridLoad()
        grd.ColCount = ECOL.Delete
        grd.Item(0, ECOL.FileName).Text = "Attachment"
        grd.Item(0, ECOL.Browse).Text = ""
        grd.Item(0, ECOL.Delete).Text = ""
        grd.ColWidths.SetSize(ECOL.FileName, 260)
        grd.ColWidths.SetSize(ECOL.Browse, 60)
        grd.ColWidths.SetSize(ECOL.Delete, 60)
    End Sub

    Private Sub Style_AddNewRow(ByVal dRow As Integer, ByVal AllowBrowse As Boolean)
        ' This clears the file name, so calling it on a filled row blanks that row, which is why
        ' FillAttachments_ledger sets the path after this call.
        grd.Item(dRow, ECOL.FileName).Text = ""
        grd.Item(dRow, ECOL.Browse).CellModel = grd.CellModels("PushButtonCellModel")
        grd.Item(dRow, ECOL.Browse).Text = "Browse"
        grd.Item(dRow, ECOL.Browse).Enabled = AllowBrowse
        grd.Item(dRow, ECOL.Delete).CellModel = grd.CellModels("PushButtonCellModel")
        grd.Item(dRow, ECOL.Delete).Text = "Delete"
    End Sub

#End Region

#Region "Fill and Get Data"

    Private Sub FillAttachments()
        ' Only ledger owners are filled; any other owner leaves the grid with just its captions.
        If TypeOf OwnerEntity Is ILedger Then FillAttachments_ledger()
    End Sub

    Private Sub GetAttachments()
        If TypeOf OwnerEntity Is ILedger Then GetAttachments_ledger()
    End Sub

    Private Sub FillAttachments_stockitem()

    End Sub

    Private Sub GetAttachments_stockitem()

    End Sub
    ''' <summary>One row per attachment of the ledger (its file), and a blank row for a new one.</summary>
    Private Sub FillAttachments_ledger()
        Dim list As IList = CType(OwnerEntity, ILedger).GetAttachments()
        ' The extra row is the blank entry row: with 2 attachments RowCount is 3, rows 1 and 2 get
        ' the paths, and row 3 stays empty.
        grd.RowCount = list.Count + 1
        For r As Integer = 1 To grd.RowCount
            Style_AddNewRow(r, True)
            If r <= list.Count Then grd.Item(r, ECOL.FileName).Text = CType(list(r - 1), IAttachment).FilePath
        Next
    End Sub

    ''' <summary>The grid's files become the ledger's attachments (those no longer listed are dropped).</summary>
    Private Sub GetAttachments_ledger()
        Dim ledger As ILedger = CType(OwnerEntity, ILedger)
        ' Every stored row for this ledger's GUID is removed first, so unchanged files are also
        ' written again as new attachments.
        Call New DBMisc().ExecSQLQuery("DELETE FROM ATTACHMENTS WHERE GUID = @p0", ledger.GUID)
        For r As Integer = 1 To grd.RowCount
            Dim file As String = grd.Item(r, ECOL.FileName).Text
            ' Rows blanked by Delete and the trailing empty row are skipped.
            If file = String.Empty Then Continue For
            Dim att As IAttachment = ledger.CreateAttachment()
            att.FilePath = file
            ' Name and extension are taken from the path, so docs\plan.pdf gives plan.pdf and
            ' .pdf.
            att.FileName = IO.Path.GetFileName(file)
            att.Extension = IO.Path.GetExtension(file)
            att.Save(0)
        Next
    End Sub

#End Region

#Region "Validate"

    Private Function ValidGRD() As Boolean


    End Function


    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean

    End Function

#End Region

End Class
