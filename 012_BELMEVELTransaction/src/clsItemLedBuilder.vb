''' <summary>
''' Reads a tax ledger's associated ledgers from its unit value basis text. Guess at the text's
''' form: entries "ledgerID:subLedgerID=rate" separated by ";" (several sub-ledgers per ledger).
''' </summary>
Public Class clsItemLedBuilder
    Public ReadOnly Property AssociatedLedger As New Dictionary(Of Integer, clsAssociatedLedger)

    Public Sub New(ByVal text As String)
        If String.IsNullOrEmpty(text) Then Exit Sub
        For Each entry As String In text.Split(";"c)
            Dim parts() As String = entry.Split(":"c, "="c)
            If parts.Length < 3 OrElse Not IsNumeric(parts(0)) Then Continue For
            Dim id As Integer = CInt(parts(0))
            If Not AssociatedLedger.ContainsKey(id) Then AssociatedLedger(id) = New clsAssociatedLedger With {.LedgerID = id}
            AssociatedLedger(id).Items.Add(New clsLedgerItem With {.LedgerID = CInt(Val(parts(1))), .ClosingBalance = CDec(Val(parts(2)))})
        Next
    End Sub
End Class
