''' <summary>
''' The choices of the barcode labels window (label type, counts, layout, fields shown).
''' </summary>
Friend Class BarCodeLabelOptions
    Implements IParamBarCodeLabels

    ''' <summary>
    ''' All of these options start at the type's default (Nothing, 0 or the first enum member) until
    ''' the window sets them.
    ''' </summary>
    Public Property LabelType As eLabelType Implements IParamBarCodeLabels.LabelType
    Public Property NoOfLabels As Integer Implements IParamBarCodeLabels.NoOfLabels
    Public Property Rows As Integer Implements IParamBarCodeLabels.Rows
    Public Property Columns As Integer Implements IParamBarCodeLabels.Columns
    Public Property LabelFormat As String Implements IParamBarCodeLabels.LabelFormat
    Public Property NoOfLabelsPerItem As eNoOfLabelsPerItem Implements IParamBarCodeLabels.NoOfLabelsPerItem
    ''' <summary>
    ''' The fields each label shows, as table-qualified names joined by semicolons; by default the
    ''' item's part number and name.
    ''' </summary>
    Public Property DisplayFields As String = "ITEM.Part_No;ITEM.Name" Implements IParamBarCodeLabels.DisplayFields
    ''' <summary>
    ''' The field the label is made from defaults to the part number, the first of the default
    ''' display fields.
    ''' </summary>
    Public Property LabelField As String = "ITEM.Part_No" Implements IParamBarCodeLabels.LabelField
    ''' <summary>
    ''' These three start as empty strings, so reading them never gives Nothing until a caller
    ''' assigns it.
    ''' </summary>
    Public Property LabelCaption As String = "" Implements IParamBarCodeLabels.LabelCaption
    Public Property Attributes As String = "" Implements IParamBarCodeLabels.Attributes
    Public Property ReportLayout As String = "" Implements IParamBarCodeLabels.ReportLayout
End Class
