Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports BELMEVEL.Reports.Collection.ItemMonthlySummary
Imports BELMEVEL.Reports.DoubleEntry

''' <summary>
''' Replaces row descriptions with aliases once, before balance sheet and profit and loss
''' reports show them.
''' </summary>
<Serializable()> _
Public Class ScaleFactor

    Private dtAliasGroup As DataTable
    Private dtAliasLedger As DataTable


    'Changes the name of the object into the alias.
    'Changes the text/description variable once
    'before the pass through into reports for BS and P&L date.
    Public Sub NameAliasOnly(ByRef data As Data, ByVal Appearance As eAppearanceOfNames)

        ' Rows are rewritten in place; the data reference itself is not replaced.
        UpdateDisplayName(data.Rows, Appearance)

    End Sub


    Private Sub UpdateDisplayName(ByRef rows As BELMEVEL.Reports.Collection.BalanceSheet.RowCollection, ByVal Appearance As eAppearanceOfNames)

        Dim row As Row
        Dim sTmpDesc As String
        Dim sTmpDescAlias As String

    End Sub

    'Changes the name of the object into the alias.
    'Changes the text/description variable once
    'before the pass through into reports for BS and P&L date.
    Public Sub NameAliasOnly(ByRef rows As BELMEVEL.Reports.Collection.ItemMonthlySummary.MonthlyRowCollection, ByVal Appearance As eAppearanceOfNames)

        UpdateDisplayName(rows, Appearance)

    End Sub

    Private Sub UpdateDisplayName(ByRef rows As BELMEVEL.Reports.Collection.ItemMonthlySummary.MonthlyRowCollection, ByVal Appearance As eAppearanceOfNames)

        Dim row As MonthlyRow
        Dim sTmpDesc As String
        Dim sTmpDescAlias As String

        For Each row In rows

            ' AliasOnly and AliasAndOriginal act the same here. The alias replaces the
            ' description only when it is non-empty; Len of Nothing is 0, so a missing alias
            ' keeps the name. Any other appearance leaves the description as it is.
            If Appearance = eAppearanceOfNames.AliasOnly Then
                sTmpDesc = row.Description
                sTmpDescAlias = row.Alias
                If Len(sTmpDescAlias) > 0 Then
                    row.Description = sTmpDescAlias
                End If

            ElseIf Appearance = eAppearanceOfNames.AliasAndOriginal Then
                sTmpDesc = row.Description
                sTmpDescAlias = row.Alias
                If Len(sTmpDescAlias) > 0 Then
                    row.Description = sTmpDescAlias
                    'If we have nothing then do nothing
                End If
            End If

            'Do children
            If row.Rows.Count > 0 Then
                ' Children get the same treatment at every depth.
                UpdateDisplayName(row.Rows, Appearance)
            End If

        Next

    End Sub

End Class
