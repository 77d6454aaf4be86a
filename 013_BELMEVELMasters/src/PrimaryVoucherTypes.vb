Namespace Global.BELMEVEL.Collections
    ''' <summary>
    ''' The primary voucher types a query returns (of one statutory unit), keyed by the trimmed
    ''' keyField, each holding its displayField; the scenario screen checks its lists against it.
    ''' </summary>
    Public Class PrimaryVoucherTypes
        Inherits Dictionary(Of String, Object)

        Public Sub New(ByVal sql As String, ByVal keyField As String, ByVal displayField As String, ByVal idField As String, ByVal statutoryID As Integer)
            MyBase.New(StringComparer.OrdinalIgnoreCase)
            For Each dr As DataRow In BELMEVEL.Masters.GeneralMaster.GetDataTable(sql).Rows
                Me(Convert.ToString(dr(keyField)).Trim) = dr(displayField)
            Next
        End Sub
    End Class
End Namespace
