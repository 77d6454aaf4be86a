''' <summary>Builder of the shaped (hierarchical) queries of the import.</summary>
Friend Class CShapeQry
End Class
