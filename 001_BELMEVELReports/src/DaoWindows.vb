''' <summary>
''' Helpers for the data-entry windows.
''' </summary>
Public Module DaoWindows
    ''' <summary>Readies the window for a new entry: empties its text boxes.</summary>
    Public Sub ADOAddNew(ByVal frm As Form)
        For Each c As Control In frm.Controls
            If TypeOf c Is TextBox Then c.Text = ""
        Next
    End Sub
End Module
