''' <summary>
''' The list of states an address can be in: the states the company records already name.
''' </summary>
Public Class StatesList

    ''' <summary>
    ''' Fills the combo with the state names, replacing what it held.
    ''' </summary>
    Public Sub FillXpCombo(ByVal cbo As ComboBox)
        cbo.Items.Clear()
        For Each row As DataRow In New DBMisc().GetDataTableSQL("SELECT DISTINCT State FROM CompanyFeatures WHERE State IS NOT NULL").Rows
            cbo.Items.Add(CStr(row("State")))
        Next
    End Sub
End Class
