''' <summary>
''' A voucher grid cell as the entry screens lay it out: its value, whether the user may edit it
''' and what it takes (text, or a number); assigned to a cell of a DataEntryGrid.
''' </summary>
Public Class DataEntryGridCell
    Inherits Syncfusion.Windows.Forms.Grid.GridStyleInfo

    Public Sub New(ByVal value As Object)
        Me.New(value, True)
    End Sub

    Public Sub New(ByVal value As Object, ByVal editable As Boolean)
        Me.New(value, editable, BELMEVELGridCell.enumEditType.Text)
    End Sub

    Public Sub New(ByVal value As Object, ByVal editable As Boolean, ByVal editType As BELMEVELGridCell.enumEditType)
        CellValue = value
        [ReadOnly] = Not editable
        If editType = BELMEVELGridCell.enumEditType.Numeric Then CellValueType = GetType(Decimal)
    End Sub
End Class
