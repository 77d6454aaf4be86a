Imports Syncfusion.XlsIO

Namespace Global.BELMEVEL

    ''' <summary>
    ''' Writes tables to spreadsheet files (the master templates the import screens read back).
    ''' </summary>
    Public Module ExcelFiles

        ''' <summary>Writes the table to path as one sheet: the column names in row 1, then a row per record.</summary>
        Public Sub SaveDataTableAsExcelFile(ByVal dt As DataTable, ByVal path As String)
            Dim book As IWorkbook = New ExcelEngine().Excel.Workbooks.Create(1)
            Dim sheet As IWorksheet = book.Worksheets(0)
            For c As Integer = 0 To dt.Columns.Count - 1
                sheet.Range.Range(1, c + 1).Text = dt.Columns(c).ColumnName
                For r As Integer = 0 To dt.Rows.Count - 1
                    sheet.Range.Range(r + 2, c + 1).Text = Convert.ToString(dt.Rows(r)(c))
                Next
            Next
            book.SaveAs(path)
        End Sub

    End Module

End Namespace
