''' <summary>
''' Report options that add no settings beyond inherited ReportOptions.
''' </summary>
Public Class ParamGeneral
    Inherits ReportOptions
    Implements IParamGeneral


    Public Sub New()

    End Sub

    Public Sub Reset() Implements IParamGeneral.Reset


    End Sub

End Class
