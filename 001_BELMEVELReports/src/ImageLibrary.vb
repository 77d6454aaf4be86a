''' <summary>
''' The pictures the report dialogs show. No art ships: each is a blank placeholder.
''' </summary>
Public Module ImageLibrary
    ''' <summary>The "get data source" picture of the order reports' options dialog.</summary>
    Public ReadOnly Property getdatasource As Image = New Bitmap(32, 32)
End Module
