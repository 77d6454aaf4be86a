''' <summary>
''' The rows of a MasterDetailsGrid: the data starts at row FixedHeaderCount (rows 0 to
''' FixedHeaderCount - 1 are headings), Count is the grid's row count, and Hide hides the data rows.
''' </summary>
Public Class MasterDetailsGridRows
    Private ReadOnly mGrid As MasterDetailsGrid
    Private mFixedHeaderCount As Integer = 1

    Public Sub New(ByVal grid As MasterDetailsGrid)
        mGrid = grid
    End Sub

    Public Property FixedHeaderCount() As Integer
        Get
            Return mFixedHeaderCount
        End Get
        Set(ByVal value As Integer)
            mFixedHeaderCount = value
            mGrid.Rows.HeaderCount = Math.Max(0, value - 1)
        End Set
    End Property

    Public Property Count() As Integer
        Get
            Return mGrid.RowCount
        End Get
        Set(ByVal value As Integer)
            mGrid.RowCount = value
        End Set
    End Property

    ''' <summary>Hides the data rows, leaving the headings.</summary>
    Public Sub Hide()
        For r As Integer = mFixedHeaderCount To mGrid.RowCount
            mGrid.Rows(r).Hidden = True
        Next
    End Sub
End Class
