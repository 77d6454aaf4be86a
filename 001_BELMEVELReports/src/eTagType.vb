''' <summary>
''' Which tag GetXML writes for an element of a report's XML export: the opening tag (with its
''' attributes), the closing tag, or the whole element with its value.
''' </summary>
Public Enum eTagType
    OPEN
    CLOSE
    FULL
End Enum
