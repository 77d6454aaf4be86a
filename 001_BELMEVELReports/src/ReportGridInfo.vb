Imports Syncfusion.Windows.Forms.Grid

''' <summary>
''' The grid a report window works in (Item) with the per-cell notes the report keeps beside it
''' (map_Data_Manipulation: by grid row + 1, a table by column, e.g. "CR" for a credit figure).
''' </summary>
Public Class ReportGridInfo
    Public Property Item As GridControl
    Public ReadOnly Property map_Data_Manipulation As New Hashtable

    ''' <summary>The grid's cell at (row, col).</summary>
    Default Public ReadOnly Property Cell(ByVal rowIndex As Integer, ByVal colIndex As Integer) As GridStyleInfo
        Get
            Return Item(rowIndex, colIndex)
        End Get
    End Property

    Public Sub New(ByVal grid As GridControl)
        Item = grid
    End Sub
End Class
