Namespace DBConn

    ''' <summary>
    ''' The query helpers of the attendance and leave reads: NumberSet builds and runs their
    ''' SELECTs, RetrieveQueryFromDataTable gives the employee filter added to their WHERE.
    ''' </summary>
    Public Class DBLayer

        Private ReadOnly mNumberSet As New NumberSet

        Public ReadOnly Property NumberSet() As NumberSet
            Get
                Return mNumberSet
            End Get
        End Property

        ''' <summary>
        ''' The condition (" AND ...") that limits a read to the employees chosen. Guess: no
        ''' choice is kept anywhere yet, so there is no condition.
        ''' </summary>
        Public Function RetrieveQueryFromDataTable() As String
            Return String.Empty
        End Function

    End Class

End Namespace
