''' <summary>
''' Keys with their texts, in the order added, for a report dialog's list (FillCombo).
''' </summary>
Public Class KeyedList
    Inherits List(Of DictionaryEntry)

    Public Overloads Sub Add(ByVal key As Object, ByVal text As Object)
        MyBase.Add(New DictionaryEntry(key, text))
    End Sub
End Class
