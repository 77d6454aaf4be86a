' Holds a ParamTDSComputation object and a window ID for a report customisation dialog built on
' BaseDlgReportCustomize. The object given to the constructor is what GetObjectToSerialize
' returns. UpdateControls casts its argument but does not store it or touch any control, and
' UpdateReportParameters does nothing. As a result, DisplayOptions only ever holds the
' constructor's object, unless code outside this class assigns the public field.
#Region "Imports"

Imports DevExpress.XtraReports.UI
Imports System.Windows.Forms
Imports BELMEVEL.UI.UtilFunctions
Imports BELMEVEL.Transaction
Imports log4net
Imports BELMEVEL.Utility
Imports BELMEVEL.UI.Utility
Imports BELMEVEL.Utility.XmlDOMUtils
Imports BELMEVEL.UI.Controls

#End Region

<Serializable()> _
Partial Public Class DlgCRTDSComputation
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize
    Implements IReportCustomizeDialog

    Public DisplayOptions As ParamTDSComputation
    Private sWindowID As String

    Public Sub New(ByVal prop As ParamTDSComputation, ByVal strWindowID As String, _
                   Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, _
                   Optional ByVal bDateTab As Boolean = True, _
                   Optional ByVal eTab As eTabIndex = eTabIndex.Auto, _
                   Optional ByVal iUserTabIndex As Integer = 0, _
                   Optional ByVal selectControl As Object = Nothing)

        ' The tab flags go to the base class, and the parameters are stored before the designer
        ' controls are built.
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        Me.DisplayOptions = prop
        Me.sWindowID = strWindowID
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Controls and Events"


    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim populate As IPopulateInfo
        populate = New PopulateInfoUI
    End Sub
    Public Function GetObjectToSerialize() As Object
        Return DisplayOptions
    End Function

    Public Function GetReportWindowID() As String
        Return sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        Try
            ' The cast result is local only. An argument of the wrong type throws, and the empty
            ' Catch swallows it.
            Dim tdscomputaion_params As ParamTDSComputation = CType(prop, ParamTDSComputation)

        Catch
        End Try

    End Sub

    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
        Try
        Catch

        End Try
    End Sub

#End Region

End Class
