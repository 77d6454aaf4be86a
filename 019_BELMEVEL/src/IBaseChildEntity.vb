''' <summary>
''' Base contract for child rows: they serialize through IXML, carry a delete flag, validate
''' themselves and take an integer ID when saved.
''' </summary>
Public Interface IBaseChildEntity
    Inherits IXML
    Property IsDelete() As Boolean

    Function IsValid() As Boolean
    Overloads Sub Save(ByVal ID As Integer)
    Overloads Sub Delete()


End Interface
