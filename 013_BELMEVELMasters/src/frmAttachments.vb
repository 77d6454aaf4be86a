Imports System.ComponentModel
Imports Syncfusion.Windows.Forms.Grid
Friend Class frmAttachments
    Inherits BaseDialog2

#Region "Data"

    Private OwnerEntity As IBaseEntity

    ''' <summary>
    ''' Data rows start after the header (row 1) and title (row 2), so the first attachment is on
    ''' row 3.
    ''' </summary>
    Private Const iStartRow As Integer = 3
    Public WithEvents grd As GridExtensions.DataEntryGrid

    Private Enum EROW
        Header = 1
        Title = 2
    End Enum

    ''' <summary>
    ''' Extra is column 0, to the left of the file name, browse and delete columns (1 to 3).
    ''' </summary>
    Private Enum ECOL
        Extra = 0
        FileName = 1
        Browse = 2
        Delete = 3
    End Enum

#End Region

#Region " Constructors "

    ''' <summary>
    ''' There is one constructor for each owner kind, stock item or ledger. The entity is ByRef, so
    ''' its reference can be replaced.
    ''' </summary>
    Public Sub New(ByRef e As IStockItem)

    End Sub

    Public Sub New(ByRef e As ILedger)
        InitializeComponent()
        OwnerEntity = e

    End Sub

#End Region

#Region "Event Handlers"

    Private Sub grd_PushButtonClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellPushButtonClickEventArgs)

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub frmAttachments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmAttachments_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

#End Region

#Region "Grid Related"

    Private Sub GridLoad()


    End Sub

    Private Sub Style_AddNewRow(ByVal dRow As Integer, ByVal AllowBrowse As Boolean)


    End Sub

#End Region

#Region "Fill and Get Data"

    Private Sub FillAttachments()

    End Sub

    Private Sub GetAttachments()

    End Sub

    ''' <summary>
    ''' Stock items and ledgers each have their own fill and get routines, matching the two
    ''' constructors.
    ''' </summary>
    Private Sub FillAttachments_stockitem()

    End Sub

    Private Sub GetAttachments_stockitem()

    End Sub
    Private Sub FillAttachments_ledger()

    End Sub

    Private Sub GetAttachments_ledger()

    End Sub

#End Region

#Region "Validate"

    Private Function ValidGRD() As Boolean


    End Function


    ''' <summary>
    ''' dRow and dCol are ByRef, so validation can change which cell the caller treats as current.
    ''' </summary>
    Private Function ValidateGrid(ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean

    End Function

#End Region

End Class
