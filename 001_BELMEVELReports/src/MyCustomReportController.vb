' Implements a report plug-in that also takes the host instance through IGetBELMEVELInstance. The
' host asks the plug-in for its category, display name, description and unique ID, for its report
' window, and to show a customize window or set options before display.
Imports System
Imports System.Windows.Forms
Imports System.Xml

Imports BELMEVEL.Reports.Data

''' <summary>
''' Accounting report plug-in that also takes the host instance through IGetBELMEVELInstance, so it
''' implements both contracts.
''' </summary>
Public Class MyCustomReportController
    Implements ICustomReport, IGetBELMEVELInstance

    Dim ins As BELMEVEL.ITPPInstance

    Public Function ReportSection() As enReportCategory Implements ICustomReport.ReportSection
        ' The category is a constant, so this report is always listed under the Accounting
        ' section, whatever options or instance the controller holds.
        Return enReportCategory.Accounting
    End Function

    Public Function SetOptionsBeforeDisplay() As Boolean Implements ICustomReport.SetOptionsBeforeDisplay
    End Function

    Public Sub ShowCutomizeWindow() Implements ICustomReport.ShowCutomizeWindow
    End Sub

    Public Function GetReportWindow() As Form Implements ICustomReport.GetReportWindow
    End Function

    Public Function UniqueID() As String Implements ICustomReport.UniqueID
    End Function

    Public Sub Instance(ByVal newInstance As ITPPInstance) Implements IGetBELMEVELInstance.Instance
    End Sub

    Public Function GetReportDescription() As String Implements ICustomReport.GetReportDescription
    End Function

    Public Function GetReportDisplayName() As String Implements ICustomReport.GetReportDisplayName
    End Function
End Class
