''' <summary>
''' This is Friend because its properties use the Friend enums, and a Public interface cannot
''' expose them.
''' </summary>
Friend Interface IParamBarCodeLabels

    Property LabelType() As eLabelType
    Property NoOfLabels() As Integer
    Property Rows() As Integer
    Property Columns() As Integer
    Property LabelFormat() As String
    Property NoOfLabelsPerItem() As eNoOfLabelsPerItem

End Interface
