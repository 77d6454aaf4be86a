' Customisation dialog for the FBT computation report. The constructor stores the given ParamFBT
' and window ID, and UpdateControls can later replace the parameters. UpdateReportParameters
' passes a clone of the current parameters to the associated frmFBT. GetReportWindowID reads the
' ID from a clone of the parameter object rather than from the dialog's own field.
#Region " Imports "
Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Object
Imports BELMEVEL.UI.Controls
#End Region

<Serializable()> Public Class DlgCRFBTComputation
    Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog

#Region "Variable Definition"

    Dim dtLedger As DataTable
    Public DisplayOptions As ParamFBT

    Dim sWindowID As String

#End Region


#Region "Constructors/Destructor"

    Public Sub New(ByVal prop As ParamFBT, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.FONT, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        InitializeComponent()
        ' prop is kept as given; GetObjectToSerialize hands out its clone, not this reference.
        DisplayOptions = prop
        sWindowID = strWindowID
    End Sub

#End Region

#Region "Form Load"
    Private Sub DlgCRCForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
#End Region

#Region "Rel 4 Report Registration Code - Start"

#Region " Public Object GetObjectToSerialize"

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize

        ' Fails with a NullReferenceException if DisplayOptions is Nothing.
        Return CType(DisplayOptions.Clone(), ParamFBT)

    End Function

#End Region

#Region " Public Function GetReportWindowID "

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID

        GetReportWindowID = CType(GetObjectToSerialize(), ParamFBT).sWindowID

    End Function

#End Region

#Region " Public Sub UpddateControls"

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls

        ' Only the stored parameter object changes; the dialog's controls are not touched here.
        DisplayOptions = CType(prop, ParamFBT)

    End Sub

#End Region

#Region " Public Sub UpdateReportParameters"

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters

        Dim rpt As frmFBT
        Dim objDisplayOptions As ParamFBT

        ' m_rptAssociatedReport must be a frmFBT, or CType throws InvalidCastException.
        rpt = CType(m_rptAssociatedReport, frmFBT)
        objDisplayOptions = CType(GetObjectToSerialize(), ParamFBT)

        rpt.DisplayOptions = objDisplayOptions

    End Sub

#End Region

#End Region


End Class
