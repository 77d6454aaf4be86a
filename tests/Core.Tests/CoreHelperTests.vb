Imports System.IO
Imports BELMEVEL.Library

''' <summary>
''' 004's text helpers: a query written over several lines made one line, and an object kept as
''' XML (Library.Serialization) read back.
''' </summary>
Public Class CoreHelperTests
    Public Class SavedNote
        Public Title As String
        Public Pages As Integer
    End Class

    <Fact>
    Public Sub CleanUpQueryKeepsTheWordsOfAdjacentLinesApart()
        Assert.Equal("SELECT Name FROM LEDGER WHERE Balance > 0", CleanUpQuery("SELECT Name" & vbCrLf & "FROM LEDGER" & vbLf & "WHERE Balance > 0"))
    End Sub

    <Fact>
    Public Sub SerializedObjectIsReadBackFromItsFileAndText()
        Dim saved As String = Path.GetTempFileName()
        Dim xml As New Serialization
        Try
            xml.Serialize(New SavedNote With {.Title = "Stock count", .Pages = 3}, saved)
            For Each note As SavedNote In {xml.Deserialize(saved), xml.DeserializeString(xml.Serialize(New SavedNote With {.Title = "Stock count", .Pages = 3}))}
                Assert.Equal("Stock count", note.Title)
                Assert.Equal(3, note.Pages)
            Next
        Finally
            File.Delete(saved)
        End Try
    End Sub
End Class
