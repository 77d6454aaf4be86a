#Region "Imports"

Imports System.ComponentModel
Imports Syncfusion.Windows.Forms
Imports BELMEVEL.UI.Controls
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.Reports.Parameters
Imports BELMEVEL.Common
Imports Landevel.UI
Imports Syncfusion.Windows.Forms.Tools

#End Region

''' <summary>
''' Summary description for DlgForm.
''' </summary>
<Serializable()> Public Class DlgCRColumnerRegister
    Implements IReportCustomizeDialog

    ''' <summary>
    ''' Set from prop in the constructor; GetReportWindowID and the inherit type both read its
    ''' WindowID.
    ''' </summary>
    Public DisplayOptions As ParamColumnarRegister
    Private sWindowID As String

#Region " Constructor "

    ''' <summary>
    ''' prop must not be Nothing, or reading its WindowID below throws. The optional tab flags
    ''' default to True and, with selectControl, go straight to the base dialog.
    ''' </summary>
    Public Sub New(ByVal prop As ParamColumnarRegister, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = eTabIndex.Customized, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.DisplayOptions = prop
        ' Only stored here; the window ID the engine receives is taken from DisplayOptions.
        Me.sWindowID = strWindowID
        Me.lblHeader.Text = MyBase.sAppName
        Me.ObjCustomized = Me
        ''set the object to be serialized for saving as xml
        Me.ObjReportObjectToSerialize = Me.DisplayOptions

        ' Depends on DisplayOptions being assigned first, since the inherit type is looked up
        ' from its WindowID.
        InheritType = ClsReportCustomize.GetInheritType(Me.DisplayOptions.WindowID)

    End Sub

#End Region

#Region "IDlgCustomize Interface Implementation"

    'Description :- Updates all controls from the specified options
    'Accepts     :- Self reference to the source
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
    End Sub

    'Description :- Updates the specified options from all controls
    'Return      :- parameters instance in which data has to be returned 
    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ''Report Customization form   
    End Sub

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.ObjReportObjectToSerialize
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        ' Answers with the parameters' WindowID rather than strWindowID from the constructor,
        ' so the two can differ if a caller passes different values.
        Return DisplayOptions.WindowID
    End Function

#End Region

    Private Sub ChkColumnarRegister_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkColumnarRegister.CheckStateChanged
        If ChkColumnarRegister.Checked = True Then

        End If
    End Sub

    Private Sub ChkExtract_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkExtract.CheckStateChanged
        If ChkExtract.Checked = True Then

        End If
    End Sub

End Class
