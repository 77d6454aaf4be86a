''' <summary>
''' How times are shown (time_class): Short_Time_Class True shows the short time without the
''' login bias.
''' </summary>
Public Class TimeClass
    Public Short_Time_Class As Boolean = True
End Class
