''' <summary>
''' Index helpers of the company last opened (gObjAppindexs).
''' </summary>
Public Class Appindexs
    Public ReadOnly IsSql As Boolean
    Public ReadOnly CompanyKey As Integer

    Public Sub New(ByVal bIsSql As Boolean, ByVal bReadOnly As Boolean, ByVal companyKey As Integer)
        IsSql = bIsSql
        Me.CompanyKey = companyKey
    End Sub

    ''' <summary>
    ''' How many of the first count items of the list are checked.
    ''' </summary>
    Public Function GetIndexCount(ByVal list As ListView, ByVal count As Integer) As Integer
        Dim n As Integer
        For i As Integer = 0 To Math.Min(count, list.Items.Count) - 1
            If list.Items(i).Checked Then n += 1
        Next
        Return n
    End Function
End Class
