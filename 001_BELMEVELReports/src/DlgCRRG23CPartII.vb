''' <summary>
''' Dialog for the RG23-C Part II report that has no controls of its own to fill. The tab settings
''' go to the base constructor. DisplayOptions is then set to the passed ParamRG23_C_PartII and
''' replaced by its clone through UpdateControls. GetObjectToSerialize and GetReportWindowID give
''' those options and a fixed window ID to the report framework.
''' </summary>
Public Class DlgCRRG23CPartII
    Implements BELMEVEL.IReportCustomizeDialog

    Public Sub New(ByVal prop As Reports.ParamRG23_C_PartII, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, _
                          Optional ByVal eTab As eTabIndex = eTabIndex.FONT, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        ' The flags, starting tab, user tab index and selected control go straight to the base
        ' constructor before any local setup.
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        Me.DisplayOptions = prop
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        UpdateControls(prop.Clone)
    End Sub

    Public DisplayOptions As Reports.ParamRG23_C_PartII

    Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        Return DisplayOptions.Clone
    End Function

    Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return "frmCRRG23C_PartII"
    End Function

    Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
        DisplayOptions = CType(prop, Reports.ParamRG23_C_PartII)

        With DisplayOptions
        End With

    End Sub

    Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
    End Sub

End Class
