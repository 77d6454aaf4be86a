''' <summary>
''' Holds one shared list of UnitRatio rows (symbol, ID, base-unit flag, conversion); Reset and
''' Create do nothing.
''' </summary>
Friend Module UnitDataModule
    Public unitsDataCol As UnitDataCollection

    Sub Reset()
    End Sub
    Sub Create(ItemID As Integer)
    End Sub
End Module
Class UnitDataCollection
    Inherits List(Of UnitRatio)
End Class
Class UnitRatio
    Public Symbol As String
    Public ID As Integer
    Public IsBaseUnit As Boolean
    Public Conversion As Decimal
End Class
