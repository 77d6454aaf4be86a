''' <summary> Reference Classes for use with Enumerable Permuter (for Visual Basic.Net) ''' </summary>
Public Class EnumerablePermuter
    Public Permutations As List(Of String)

    Protected Overridable Sub Visit(ByVal a() As IEnumerator)
        For Each pileofstuff As IEnumerator In a
            Console.Write(pileofstuff.Current & " ")
        Next
        Console.WriteLine()
    End Sub

    ''' <summary>
    ''' The first list changes fastest. numLooped counts resets over the whole run, and the walk
    ''' stops once the last list is exhausted. Two lists of two give four visits.
    ''' </summary>
    Public Sub VisitAll(ByVal ParamArray m() As IEnumerable)
        Dim numLooped As Integer

        Dim a() As IEnumerator
        ReDim a(m.Length - 1)

        ' enumerators for each IEnumerable object
        For i As Integer = 0 To m.Length - 1
            a(i) = m(i).GetEnumerator()
        Next

        ' initialize: enumerators pointing to first element 
        ' of each IEnumerable object
        For i As Integer = 0 To m.Length - 1
            a(i).MoveNext()
        Next

        ' n-nested queries
udirok:
        Visit(a)
        ' simulate n-nested loops
        For i As Integer = 0 To m.Length - 1
            If a(i).MoveNext() = True Then
                GoTo udirok
            Else
                If i = m.Length - 1 Then
                    Exit Sub
                Else
                    ' Needs Reset support: arrays and List(Of T) allow it, while iterator
                    ' functions throw NotSupportedException.
                    a(i).Reset()
                    numLooped = numLooped + 1
                End If
                a(i).MoveNext()
            End If
        Next
    End Sub
End Class
