Namespace Global.BELMEVEL.BLL

    ''' <summary>
    ''' Queries of the payroll gallery on the open company's database.
    ''' </summary>
    Public Module General

        ''' <summary>The rows of sql as an open ADO recordset on the company connection.</summary>
        Public Function GetRecordset(ByVal sql As String) As ADODB.Recordset
            Dim rs As New ADODB.Recordset
            rs.Open(sql, BELMEVEL.BELMEVELConnection.belmevelDBconn)
            Return rs
        End Function

    End Module

End Namespace
