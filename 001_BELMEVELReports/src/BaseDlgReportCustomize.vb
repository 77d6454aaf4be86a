''' <summary>
''' Base of the report options dialogs: a tabbed dialog (title, font and chart tabs, a date tab)
''' with OK / Cancel / Apply buttons. The report's options object comes in through the
''' constructor or UpdateControls; the dialog writes the user's choices back on OK.
''' </summary>
Public Class BaseDlgReportCustomize
    Inherits Form
    Implements IReportCustomizeDialog

    Protected bFontTab As Boolean
    Protected bChartTab As Boolean
    Protected bDateTab As Boolean
    Protected eTab As eTabIndex
    Protected iUserTabIndex As Integer
    Protected selectControl As Object
    Protected strWindowID As String
    Protected bShowAppearanceOfName As Boolean
    Protected prop As Object

    Public Sub New()
    End Sub

    Public Sub New(ByVal bFontTab As Boolean, ByVal bChartTab As Boolean, ByVal bDateTab As Boolean, ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        Me.bFontTab = bFontTab
        Me.bChartTab = bChartTab
        Me.bDateTab = bDateTab
        Me.eTab = eTab
        Me.iUserTabIndex = iUserTabIndex
        Me.selectControl = selectControl
        Me.bShowAppearanceOfName = bShowAppearanceOfName
    End Sub

    Public Sub New(ByVal strWindowID As String, ByVal bFontTab As Boolean, ByVal bChartTab As Boolean, ByVal bDateTab As Boolean, ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        Me.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)
        Me.strWindowID = strWindowID
    End Sub

    Public Sub New(ByVal prop As Object, ByVal bFontTab As Boolean, ByVal bChartTab As Boolean, ByVal bDateTab As Boolean, ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        Me.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)
        Me.prop = prop
    End Sub

    Public Sub New(ByVal prop As Object, ByVal strWindowID As String, ByVal bFontTab As Boolean, ByVal bChartTab As Boolean, ByVal bDateTab As Boolean, ByVal eTab As eTabIndex, ByVal iUserTabIndex As Integer, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        Me.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)
        Me.prop = prop
        Me.strWindowID = strWindowID
    End Sub

    Public Overridable Sub Reset()
    End Sub

#Region "IReportCustomizeDialog"
    ''' <summary>Writes the dialog's choices into the options object; each dialog does its own.</summary>
    Public Overridable Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
    End Sub

    ''' <summary>Takes the options object the dialog edits.</summary>
    Public Overridable Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        Me.prop = prop
    End Sub

    Public Overridable Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return prop
    End Function

    Public Overridable Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return strWindowID
    End Function
#End Region
End Class
