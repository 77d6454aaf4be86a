Imports BELMEVEL.Common
Imports BELMEVEL.Common.Trace
Imports Syncfusion.Windows.Forms.Grid
Imports TPPIAPI.DataClass
Imports TPPIAPI

Partial Public Class frmStandardRate
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(frmStandardRate))

#Region " Constructor "

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region " Constants"

    ''' <summary>
    ''' Column indexes into the rate grids. Rate and PerUnit follow Applicable_From.
    ''' </summary>
    Private Enum ECOL
        Applicable_From = 4
        Rate = 5
        PerUnit = 6
    End Enum

#End Region


#Region "Variables"
    Public WithEvents grd As GridExtensions.DataEntryGrid
    Public WithEvents grd1 As GridExtensions.DataEntryGrid
    Private dt As DataTable
    Private Const iStartRow As Integer = 3
    Private balloon As BalloonCS.BalloonHelp

#End Region '******----------- Windows Functions Begin ------------*******

#Region "Windows Functions"

    ''' <summary>
    ''' The handlers in this form catch and log every exception, so a failure never reaches the
    ''' user.
    ''' </summary>
    Private Sub frmStandardRate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try
            GridLoad(grd)
            GridLoad(grd1)
            If rates IsNot Nothing Then
                grd(iStartRow, ECOL.Rate).Text = rates.PurchaseRate.ToString("0.00")
                grd1(iStartRow, ECOL.Rate).Text = rates.SellingRate.ToString("0.00")
            End If

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    '----------------------------------------------------------------------------*
    ' This Function passes the values depending upon what key is pressed
    ' param  : Row Index , Column Index , Value , ID
    ' It checks the data before the keys are accepted
    '----------------------------------------------------------------------------*
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        Try
        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    Private Sub grd1_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        Try
        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    Private Sub grd1_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    '-----------------------------------------------------------------*
    'This function gets the required keys to call relevant functions
    '-----------------------------------------------------------------*
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

#End Region '******-------------- Windows Function End --------------*******

#Region "Grid Functions Begin."

    ''' <summary>
    ''' This function initializes the grid
    ''' </summary>
    ''' <param name="GrdName"></param>
    ''' <remarks></remarks>
    ''' <summary>One entry row (iStartRow, the rows above it hidden): the rate and its unit; grd the standard cost, grd1 the selling price.</summary>
    Private Sub GridLoad(ByVal GrdName As GridExtensions.DataEntryGrid)
        Try
            GrdName.ColCount = ECOL.PerUnit
            GrdName.RowCount = iStartRow
            For iCol As Integer = 1 To ECOL.Applicable_From
                GrdName.ColWidths(iCol) = 0
            Next
            For iRow As Integer = 1 To iStartRow - 1
                GrdName.RowHeights(iRow) = 0
            Next
            GrdName(0, ECOL.Rate).Text = If(GrdName Is grd, "Standard Cost", "Selling Price")
            GrdName(0, ECOL.PerUnit).Text = "Per"
            GrdName(iStartRow, ECOL.PerUnit).ReadOnly = True

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    Private Sub Style_AddNewRow(ByVal dRow As Integer, ByRef GrdRate As GridExtensions.DataEntryGrid)
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub


    Private Sub Style_Rows()
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    Private Function ValidateGrid(ByVal g As GridExtensions.DataEntryGrid, ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String) As Boolean


        Return False
    End Function


    Private Function ValidateGridNew(ByVal g As GridExtensions.DataEntryGrid, ByRef dRow As Integer, ByRef dCol As Integer, ByVal sValue As String) As Boolean

        Return False
    End Function


    '--------------------------------------------------------------------------------------------
    'Purpose : Do the data validation before the form gets closed
    'When : Before accepting or closing the form
    Private Function CheckAllDataBeforeClosing() As Boolean
        Return True

    End Function

    ''' <summary>
    ''' Handles both grids. A key press in grd also raises grd_KeyDown, so both handlers run for it.
    ''' </summary>
    Private Sub Gr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown, grd1.KeyDown
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub
#End Region

#Region "Logical Functions Begin"

    ''' <summary>
    ''' This fuction sets the focus on particular grid
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ActivateGrid()
        Try
            ' Focuses grd only, never grd1.
            grd.Focus()
        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Gets all the units from the grid and places them into the SI
    ''' </summary>
    ''' <param name="SI">The Other units will go here</param>
    ''' <remarks>Both units can be got at the same time</remarks>
    Private Sub GetAllUnits(ByRef SI As IStockItem)

        ' Returns at once, so SI keeps whatever the caller passed.
        Exit Sub

    End Sub
    Private Sub GetAllUnits(ByRef SIA As IItemAttribute)
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub


    Private Sub AcceptScreen(ByRef e As System.ComponentModel.CancelEventArgs)
        Try


        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub
#End Region

#Region "Validation"
    Private Sub frmStandardRate_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    Private Sub frmStandardRate_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub


    ''' <summary>
    ''' g is ByRef, so the caller's grid reference could be replaced.
    ''' </summary>
    Private Function ValidateAllGrids(ByRef g As GridExtensions.DataEntryGrid) As Boolean
        Return False
    End Function
#End Region


#Region "Get Stock Item" 'Begin region "Get Stock Item"


    ''' <summary>
    ''' The IStockItem and IItemAttribute overloads of GetStdRates and FillStdRates must be kept in
    ''' step, since each form source uses one pair.
    ''' </summary>
    ''' <summary>OK: the item's standard cost and selling price become the grids' rates (saved with the item).</summary>
    Public Sub GetStdRates(ByRef StockItem As IStockItem)
        Try
            If DialogResult <> DialogResult.OK Then Exit Sub
            rates.PurchaseRate = CDec(Val(grd(iStartRow, ECOL.Rate).Text))
            rates.SellingRate = CDec(Val(grd1(iStartRow, ECOL.Rate).Text))

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

#End Region 'End region "Get Stock Item"

#Region "Fill the Screen"


    ''' <summary>The standard rates of the item the grids show.</summary>
    Private rates As ItemStandardRate

    Public Sub FillStdRates(ByRef StockItem As IStockItem)
        Try
            rates = CType(StockItem, StockItem).StandardRates.Rates()

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub
    Public Sub FillStdRates(ByRef SIA As IItemAttribute)
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub
    Public Sub GetStdRates(ByRef SIA As IItemAttribute)
        Try

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub


#End Region '******--------------- Get / Fill End ----------------*******

#Region "Initialising rows in Grid"
    ''' <summary>
    ''' displays notification text in grid
    ''' </summary>
    ''' <param name="title"></param>
    ''' <param name="message"></param>
    ''' <param name="rowIndex"></param>
    ''' <param name="colIndex"></param>
    ''' <param name="g">Grid in which the notification is shown</param>
    ''' <remarks></remarks>
    Public Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer, ByRef g As GridExtensions.DataEntryGrid)
        Try
            ' Takes the target grid because this form has two. The allocation form's version
            ' always uses grd.
            g.Notify(title, message, rowIndex, colIndex)
        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

#End Region
End Class
