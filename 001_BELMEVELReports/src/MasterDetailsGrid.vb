Imports Syncfusion.Windows.Forms.Grid

''' <summary>
''' The report grid of the stock vouchers report: data rows that follow FixedHeaderCount heading
''' rows (Row), cells that keep a value and a tag beside their text (AdvanceInfo), and a template
''' grid for the detail lines under a row (DetailsTemplate), which the totals grid takes as its
''' Root so the two line up. Grid is the grid itself, as the report's code reaches it.
''' </summary>
Public Class MasterDetailsGrid
    Inherits GridExtensions.MyGridControl

    Private ReadOnly mRow As MasterDetailsGridRows

    Public Sub New()
        mRow = New MasterDetailsGridRows(Me)
    End Sub

    ''' <summary>The data rows: how many heading rows come first, how many rows there are, hiding them.</summary>
    Public Shadows ReadOnly Property Row() As MasterDetailsGridRows
        Get
            Return mRow
        End Get
    End Property

    ''' <summary>The grid itself.</summary>
    Public Shadows ReadOnly Property Grid() As MasterDetailsGrid
        Get
            Return Me
        End Get
    End Property

    ''' <summary>The cell at (rowIndex, colIndex) with its Value and Tag.</summary>
    Public ReadOnly Property AdvanceInfo(ByVal rowIndex As Integer, ByVal colIndex As Integer) As GridStyleInfo
        Get
            Return Me(rowIndex, colIndex)
        End Get
    End Property

    ''' <summary>The current cell (its RowIndex and ColIndex).</summary>
    Public ReadOnly Property DefaultExcelLikeCurrentCell() As GridCurrentCell
        Get
            Return CurrentCell
        End Get
    End Property

    ''' <summary>The layout of the detail lines under a row.</summary>
    Public ReadOnly Property DetailsTemplate() As New MasterDetailsTemplate

    ''' <summary>The template of the grid this one lines up with; stored.</summary>
    Public Property Root() As MasterDetailsTemplate
End Class
