Imports System.Runtime.CompilerServices

Namespace Global.Extension

''' <summary>
''' The state of a view's rows as the master entities check it: a row the database refused holds
''' the name of the constraint it broke as its RowError.
''' </summary>
Public Module DataViewExtensions
    ''' <summary>True when no row of the view's table holds an error.</summary>
    <Extension()> Public Function IsValid(ByVal dv As DataView) As Boolean
        Return Not dv.Table.HasErrors
    End Function

    <Extension()> Public Function ConstraintViolated(ByVal dv As DataView) As Boolean
        Return dv.Table.HasErrors
    End Function

    ''' <summary>The error of the first row that holds one ("" for none).</summary>
    <Extension()> Public Function ConstraintViolationMessage(ByVal dv As DataView) As String
        For Each row As DataRow In dv.Table.GetErrors()
            Return row.RowError
        Next
        Return ""
    End Function

    ''' <summary>ParentVoucherTypeId of the view's first row (0 without one).</summary>
    <Extension()> Public Function ParentVoucherTypeId(ByVal dv As DataView) As Integer
        If dv.Count = 0 OrElse Not dv.Table.Columns.Contains("ParentVoucherTypeId") OrElse IsDBNull(dv(0)("ParentVoucherTypeId")) Then Return 0
        Return CInt(dv(0)("ParentVoucherTypeId"))
    End Function
End Module

End Namespace
