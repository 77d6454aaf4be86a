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
    ''' <summary>Item fields shown with each label, separated by ";".</summary>
    Property DisplayFields() As String
    ''' <summary>The field printed as the label's barcode, and its caption.</summary>
    Property LabelField() As String
    Property LabelCaption() As String
    ''' <summary>Item attributes shown with each label, separated by ";".</summary>
    Property Attributes() As String
    ''' <summary>The report layout file the labels print with.</summary>
    Property ReportLayout() As String

End Interface
