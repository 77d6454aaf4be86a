''' <summary>
''' The data of the barcode labels window: View1 holds the items that can be labelled (with
''' their IsSelected flag), View2 the label rows printed. Their columns come from the query
''' that builds each view.
''' </summary>
Public Class dsBarcodeLabels
    Inherits DataSet

    Public ReadOnly Property View1 As View1DataTable
    Public ReadOnly Property View2 As View2DataTable

    Public Sub New()
        View1 = New View1DataTable
        View2 = New View2DataTable
        DataSetName = "dsBarcodeLabels"
        Tables.Add(View1)
        Tables.Add(View2)
    End Sub

    Public Class View1DataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("View1")
        End Sub
        Protected Overrides Function GetRowType() As Type
            Return GetType(View1Row)
        End Function
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New View1Row(builder)
        End Function
    End Class

    Public Class View1Row
        Inherits DataRow
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class View2DataTable
        Inherits DataTable
        Public Sub New()
            MyBase.New("View2")
        End Sub
    End Class
End Class
