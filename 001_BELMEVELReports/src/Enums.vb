' Declares the report enumerations, plus a helper that turns an eFormName value into its short
' form code text.
Imports System.Reflection

Public Module Enums

#Region "Enumerations"

    Public Enum eReportSection
        Sales
        Purchase
        C
        D
    End Enum

    Public Enum eFormName
        ''' <summary>
        ''' Numbering starts at 1, so the default value 0 matches no member.
        ''' </summary>
        Form26 = 1
        Form26Q
        Form27
        Form27Q
    End Enum

    ''' <summary>
    ''' Maps each eFormName to its code text; for example, Form26Q (value 2) gives "26Q". Any value
    ''' outside the four members, such as 0 or a cast integer, returns an empty string instead.
    ''' </summary>
    Public Function strFormName(ByVal frmName As eFormName) As String
        Dim strName As String
        Select Case frmName
            Case eFormName.Form26
                strName = "26"
            Case eFormName.Form26Q
                strName = "26Q"
            Case eFormName.Form27
                strName = "27"
            Case eFormName.Form27Q
                strName = "27Q"
            Case Else
                Return ""
        End Select
        Return strName

    End Function
    Public Enum eUploadTypes
        Corrected_Returns = 1
        Regular
    End Enum

#End Region

End Module
