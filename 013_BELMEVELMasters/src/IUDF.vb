''' <summary>
''' Describes a user-defined field added to a table, with its display text, size and ADOX column
''' type, plus default, value-list and validation settings. The key, field name and type text are
''' read-only to callers.
''' </summary>
Public Interface IUDF
    Property TableName() As String
    ReadOnly Property PrimaryKey() As Integer
    ReadOnly Property FieldName() As String
    Property Caption() As String
    Property Description() As String
    Property FieldSize() As Integer
    Property FieldDataType() As ADOX.DataTypeEnum
    ReadOnly Property FieldDataTypeString() As String
    Property DefaultValue() As String
    Property ValueList() As String
    Property ValidationString() As String
End Interface
