' Holds the options for a manufacturing order detail report and exposes them to the report
' framework through IReportCustomizeDialog. The constructor stores the options object and the
' window ID it is given. GetObjectToSerialize returns that same options object, and
' GetReportWindowID returns the ID. ParamMfgProcessOrderDetails keeps the order number and WID in
' backing fields, with auto-properties for the formatters, report type and total quantity
' produced.
Imports TPPDBProxy

<Serializable()> _
Partial Public Class DlgCRMfgOrderDetail
    Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog

    Public Sub New(ByVal prop As ParamMfgProcessOrderDetails, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.etiDate, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.sWindowID = strWindowID
        'Add any initialization after the InitializeComponent() call

        DisplayOptions = prop


    End Sub

    ''' <summary>
    ''' Assigned by reference, so the caller's options object and the one returned for serialization
    ''' are the same instance.
    ''' </summary>
    Public DisplayOptions As ParamMfgProcessOrderDetails
    Private sWindowID As String
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        Dim objProp As ParamMfgProcessOrderDetails
        ' CType raises InvalidCastException if prop is some other type, while Nothing passes
        ' through as Nothing.
        objProp = CType(prop, ParamMfgProcessOrderDetails)

    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters

    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class

Public Class ParamMfgProcessOrderDetails
    Inherits ReportOptionsBase
    Implements IParamMfgProcessOrderDetails

    Private mOrderNo As String
    Private mWid As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Reset()

    End Sub

    Public Property OrderNo() As String Implements IParamMfgProcessOrderDetails.OrderNo
        Get
            Return mOrderNo
        End Get
        Set(ByVal Value As String)
            mOrderNo = Value
        End Set
    End Property
    Public Property WID() As String Implements IParamMfgProcessOrderDetails.WID
        Get
            Return mWid
        End Get
        Set(ByVal Value As String)
            mWid = Value
        End Set
    End Property
    ''' <summary>
    ''' Typed as Object, so any formatter can be assigned here and callers must cast it back before
    ''' use.
    ''' </summary>
    Public Property DispCurrencyFormatter As Object
    Public Property DispNumericFormatter As Object
    Public Property ReportType As eModule.eMfgOrderDetails
    ''' <summary>
    ''' Stored as text, so nothing here checks that the value is numeric.
    ''' </summary>
    Public Property TotalQuantityProduced As String
End Class
