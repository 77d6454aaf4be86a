Imports System.Text

''' <summary>
''' XML of the voucher's child collections.
''' </summary>
Friend Module XMLInterface

    ''' <summary>
    ''' The XML of every item in list order, each item writing its own element through IXML.GetXML;
    ''' an empty collection gives "". An item that is not IXML throws InvalidCastException.
    ''' </summary>
    Public Function Serialize(ByVal list As IEnumerable) As String

        Dim retVal As New StringBuilder

        For Each item As IXML In list
            retVal.Append(item.GetXML())
        Next

        Return retVal.ToString()

    End Function

End Module
