''' <summary>
''' How the payroll screens' designers lay out their inputs: in two-column tables (caption, input)
''' filling a page, one row each.
''' </summary>
Friend Module DesignerRows

    ''' <summary>A two-column table (caption, input) filling page.</summary>
    Friend Function NewTable(ByVal name As String, ByVal page As Control) As TableLayoutPanel
        Dim table As New TableLayoutPanel With {.Name = name, .ColumnCount = 2, .Dock = DockStyle.Fill, .AutoScroll = True}
        page.Controls.Add(table)
        Return table
    End Function

    ''' <summary>Adds a row of caption and input (Nothing: the caption spans the row) to table.</summary>
    Friend Sub AddRow(ByVal table As TableLayoutPanel, ByVal caption As Control, ByVal input As Control)
        caption.AutoSize = True
        table.Controls.Add(caption, 0, table.RowCount)
        If input IsNot Nothing Then
            If input.Width < 220 Then input.Width = 220
            table.Controls.Add(input, 1, table.RowCount)
        End If
        table.RowCount += 1
    End Sub
End Module
