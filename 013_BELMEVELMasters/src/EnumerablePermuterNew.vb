''' <summary> Reference Classes for use with Enumerable Permuter (for Visual Basic.Net) ''' </summary>
Public Class EnumerablePermuterNew
    Public Permutations As List(Of String)
    Protected Overridable Sub Visit(ByVal a() As IEnumerator)
        For Each pileofstuff As IEnumerator In a
            Console.Write(pileofstuff.Current & " ")
        Next
        Console.WriteLine()
    End Sub
    ''' <summary>
    ''' The last list changes fastest: {1,2} and {a,b} give "1 a", "1 b", "2 a", "2 b". The walk
    ''' ends when the first list wraps, leaving every enumerator on its first item.
    ''' </summary>
    Public Sub VisitAll(ByVal ParamArray m() As IEnumerable)
        Dim a() As IEnumerator
        ReDim a(m.Length - 1)

        ' enumerators for each IEnumerable object
        For j As Integer = 0 To m.Length - 1
            a(j) = m(j).GetEnumerator()
            a(j).MoveNext()
        Next

        ' n-nested queries
        Dim i As Integer

uloop:
        Visit(a)

        ' simulate n-nested loops
        i = a.Length - 1
        While (i >= 0)
            If a(i).MoveNext() Then
                GoTo uloop
            Else
                a(i).Reset()
                a(i).MoveNext()
            End If
            i = i - 1
        End While

    End Sub
End Class
