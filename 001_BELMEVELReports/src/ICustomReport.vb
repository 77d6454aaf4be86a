' Declares the contracts for a report plug-in: ICustomReport supplies its category, display name,
' description, unique ID and window, and IData pairs settable options with a data fetch.
Imports System
Imports System.Xml

Imports BELMEVEL.Reports.Data
Imports BELMEVEL.Reports.Framework

Public Interface ICustomReport
    Function ReportSection() As enReportCategory
    Function GetReportDisplayName() As String
    Function GetReportDescription() As String
    Function SetOptionsBeforeDisplay() As Boolean
    Function GetReportWindow() As Form
    Function UniqueID() As String
    Sub ShowCutomizeWindow()

End Interface
Public Interface IData
    Property Options() As Object
    Function GetData() As Object
End Interface
