Namespace Global.BELMEVEL.General

    ''' <summary>Data look-ups the POS dialogs reach as General.*: a table by SQL and the cost centre worked in.</summary>
    Public Module GeneralQueries

        ''' <summary>Guess: the cost centre the program works in (the first one until the company sets another).</summary>
        Public CostCentreID As Integer = 1

        ''' <summary>Runs the query on the company database and gives its rows.</summary>
        Public Function GetDataTable(ByVal sql As String) As DataTable
            Return New Global.BELMEVEL.DBMisc().GetDataTableSQL(sql)
        End Function

        ''' <summary>The cost centre the program works in.</summary>
        Public Function GetCostCentreID() As Integer
            Return CostCentreID
        End Function
    End Module
End Namespace
