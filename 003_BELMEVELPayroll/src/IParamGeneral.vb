''' <summary>
''' General report parameters that offer only a Reset of their values.
''' </summary>
Public Interface IParamGeneral

    Sub Reset()

End Interface
