''' <summary>
''' Number formats for reading saved XML: the invariant format it is written in, and the current
''' culture's format older files may have been written in.
''' </summary>
Public Module Globals

    Public Function FormatterForXMLLoad(ByVal entity As Object) As IFormatProvider
        Return Globalization.CultureInfo.InvariantCulture.NumberFormat
    End Function

    Public Function FormatterForCompatibility() As IFormatProvider
        Return Globalization.CultureInfo.CurrentCulture.NumberFormat
    End Function

End Module
