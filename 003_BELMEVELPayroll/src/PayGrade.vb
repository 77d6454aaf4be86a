''' <summary>
''' A pay grade (class of payroll) and the employees paid in it. Guess: the employees of a grade
''' are the rows of table PayGradeEmployees (PayGradeID, ParentID: the employee class relation).
''' </summary>
Public Class PayGrade
    Private ReadOnly m_ID As Integer
    Private ReadOnly m_NewParents As New List(Of Integer)

    Public Sub New(ByVal payGradeID As Integer)
        m_ID = payGradeID
    End Sub

    ''' <summary>Adds the employee of relation parentID to the grade (written by Save).</summary>
    Public Sub CreatePayRollEmployeelRow(ByVal parentID As Integer)
        m_NewParents.Add(parentID)
    End Sub

    Public Sub Save()
        For Each parentID As Integer In m_NewParents
            PayrollQuery.Scalar("INSERT INTO PayGradeEmployees (PayGradeID, ParentID) VALUES (@P0, @P1)", m_ID, parentID)
        Next
        m_NewParents.Clear()
    End Sub
End Class
