''' <summary>
''' Lookup of godown (stock location) names by ID, made once per report build like
''' ItemUnitsLookup.
''' </summary>
<Serializable()> Public Class GodownNameLookup
End Class
