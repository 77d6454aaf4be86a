''' <summary>
''' The business rule a saved object broke (MasterSaveEventArgs.FunctionalException); NO_ERROR
''' when it broke none.
''' </summary>
Public Enum ENUM_FUNCTIONAL_EXCEPTIONS
    NO_ERROR = 0
End Enum
