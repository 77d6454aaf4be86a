''' <summary>
''' Report options saved to and read from a settings file (binary serialization of the ParamX object).
''' </summary>
Public Class ReportOptions
    ''' <summary>Reads the options saved in fileName into options (every public writable property).</summary>
    Public Shared Sub DeSerialize(ByVal options As Object, ByVal fileName As String)
        Dim saved As Object
        Using st As New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            saved = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter().Deserialize(st)
        End Using
        For Each p As Reflection.PropertyInfo In options.GetType().GetProperties()
            If p.CanRead AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0 Then p.SetValue(options, p.GetValue(saved, Nothing), Nothing)
        Next
    End Sub
End Class
