Namespace Global

    ''' <summary>
    ''' Recordset helpers of the payroll gallery.
    ''' </summary>
    Public Module Easy

        ''' <summary>The first field of the recordset's current row as text; "" when there is no
        ''' open recordset or no current row.</summary>
        Public Function GetRowValue(ByVal rs As ADODB.Recordset) As String
            If rs Is Nothing OrElse rs.State = ADODB.ObjectStateEnum.adStateClosed OrElse rs.EOF Then Return ""
            Return Convert.ToString(rs.Fields(0).Value)
        End Function

    End Module

End Namespace
