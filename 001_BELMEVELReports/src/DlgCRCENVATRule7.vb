Option Explicit On 
Imports BELMEVEL.UI.Controls
''' <summary>
''' Options dialog for the CENVAT Rule 7 report. Unlike the other dialogs it takes no window id.
''' </summary>
Public Class DlgCRCENVATRule7
    Inherits BaseDlgReportCustomize
    Implements BELMEVEL.IReportCustomizeDialog

    Public DisplayOptions As ParamCENVATRule7

#Region "Constructor"

    Public Sub New(ByVal prop As ParamCENVATRule7, Optional ByVal bFontTab As Boolean = True, _
     Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, _
     Optional ByVal eTab As eTabIndex = eTabIndex.eTab_Required, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        'This call is required by the Windows Form Designer.

        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        DisplayOptions = prop
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Return object that need to be serialize by the caller
    ''' </summary>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        ' Returns DisplayOptions as the constructor received it; no control values are copied in
        ' before returning.
        Return Me.DisplayOptions
    End Function

    ''' <summary>
    ''' Return the window id to identify the window that call this dialog
    ''' </summary>
    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
       
    End Function

    ''' <summary>
    ''' Update all the control(s) from object provided
    ''' </summary>
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters

    End Sub

#End Region

End Class
