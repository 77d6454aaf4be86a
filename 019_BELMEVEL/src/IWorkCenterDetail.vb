''' <summary>
''' One machine of a work centre, with its hours, utilization, efficiency and view.
''' </summary>
Public Interface IWorkCenterDetail
    Inherits IBaseChildEntity
    Property Machine() As IMachineDefinition
    Property Hours() As Decimal
    Property Utilization() As Decimal
    Property Efficiency() As Decimal
    ReadOnly Property View() As IWorkCenterDetailView
End Interface
