''' <summary>
''' One payroll table as the inline SQL names it.
''' </summary>
Public Class PayrollTable
    Private ReadOnly m_Name As String

    Public Sub New(ByVal name As String)
        m_Name = name
    End Sub

    ''' <summary>The table's name in the company database.</summary>
    Public Function GetTableName() As String
        Return DBTables.GetTable(m_Name)
    End Function
End Class
