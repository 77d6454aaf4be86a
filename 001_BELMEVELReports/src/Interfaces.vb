' Declares shared report contracts: IBaseReport loads, exports to a file in an ExportFormat and
' returns XML; IGetBELMEVELInstance takes an ITPPInstance; disposable ILetter generates an
' XmlDocument.
Option Strict Off
Option Explicit On


Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Xml

''' <summary>
''' Starts at 1, so a zero ExportFormat matches no member.
''' </summary>
Public Enum ExportFormat
    Excel = 1
    Html = 2
    Text = 3
End Enum

#Region " ReportWriter "


Public Interface IBaseReport

    Sub LoadReport()
    Function Export(ByVal filename As String, ByVal format As ExportFormat) As String
    Function GetXML() As String

End Interface

#End Region

#Region "Instance of BELMEVEL class"
Public Interface IGetBELMEVELInstance

    Sub Instance(ByVal instance As ITPPInstance)

End Interface
#End Region

#Region " Letter "
Public Interface ILetter
    Inherits IDisposable

    Sub Generate()
    ReadOnly Property Document() As XmlDocument

End Interface
#End Region
