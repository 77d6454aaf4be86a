''' <summary>
''' Meets IReportCustomizeDialog for the RG23D parameters by holding a ParamExciseFormRG23D and
''' handing it back. No control values are read or written, so UpdateControls only swaps the held
''' object, and UpdateReportParameters leaves it as it is.
''' </summary>
Public Class DlgCRFormRG23D
    Implements IReportCustomizeDialog

    Public DisplayOptions As ParamExciseFormRG23D

    Public Sub New(ByVal prop As ParamExciseFormRG23D, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.Date_Tab, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.DisplayOptions = prop
    End Sub

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        ' No window ID is stored, so this always returns Nothing, unlike the dialogs that take one
        ' in their constructor.
        Return Nothing
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        Me.DisplayOptions = CType(prop, ParamExciseFormRG23D)
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
    End Sub

End Class
