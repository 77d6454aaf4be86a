' Customization dialog for a report. It copies a ParamCst's saved options into the form's
' controls, and UpdateReportParameters copies the controls back into DisplayOptions. On load,
' UpdateControls runs first, and only then is the form-type combo filled with the fixed
' FormtoIssue entries. Boolean options are held as text in the parameter object, and an empty
' string is read as unchecked. GetObjectToSerialize and GetReportWindowID hand the final object
' and the window ID given at construction to callers of IReportCustomizeDialog.
Option Explicit On 
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.Transaction
Imports BELMEVEL.DesktopSmartListFactory
Imports ListItem = BELMEVEL.DesktopSmartList
Imports SmartListFactory = BELMEVEL.DesktopSmartListFactory

<Serializable()> Public Class DlgCRCST
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize
    Implements BELMEVEL.IReportCustomizeDialog

    Public DisplayOptions As ParamCst

    Private sWindowID As String

    ''' <summary>
    ''' Holds the fixed texts offered in cboFormType; the private constructor keeps it from being
    ''' instantiated, so only its constants are used.
    ''' </summary>
    Private Class FormtoIssue
        Public Const CForm As String = "C Form"
        Public Const DForm As String = "D Form"
        Public Const E1Form As String = "E1 Form"
        Public Const E2Form As String = "E2 Form"
        Public Const FForm As String = "F Form"
        Public Const HForm As String = "H Form"
        Public Const IForm As String = "I Form"

        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' The parameter object and window ID stored here are what Load, UpdateReportParameters and
    ''' GetReportWindowID later read.
    ''' </summary>
    Sub New(ByVal prop As ParamCst, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = CType(3, eTabIndex), Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing)
        MyBase.New(bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        DisplayOptions = prop
        Me.sWindowID = strWindowID
        EnableDisableTabs()
    End Sub

    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateControls(DisplayOptions)
        FillFormType()
    End Sub

    Public Function GetObjectToSerialize() As Object Implements BELMEVEL.IReportCustomizeDialog.GetObjectToSerialize
        Return GetFinalObject()
    End Function
    'function to return wondowID
    Public Function GetReportWindowID() As String Implements BELMEVEL.IReportCustomizeDialog.GetReportWindowID
        Return sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
        UpdateDialogBoxControls(prop)
        If TypeOf prop Is ParamCst Then
            Dim cp As ParamCst = CType(prop, ParamCst)


            ' An empty stored value is shown unchecked; any other text goes through CBool, so
            ' "True" or "1" checks the box and text that is not Boolean or numeric raises an
            ' exception.
            If cp.chkAll = "" Then
                chkAll.Checked = False
            Else
                chkAll.Checked = CBool(cp.chkAll)
            End If


            Me.cboFormType.Text = cp.cboFormType

        End If

    End Sub
    Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
        If TypeOf DisplayOptions Is ParamCst Then
            UpdateCommonReportProperties(DisplayOptions)
            Dim cp As ParamCst = DisplayOptions


            ' Assigning the Boolean stores its text form, which CBool in UpdateControls reads
            ' back.
            cp.chkAll = chkAll.Checked


            cp.cboFormType = Me.cboFormType.Text

            DisplayOptions = cp


        End If
    End Sub

    ''' <summary>
    ''' Items are appended rather than replaced, so each call adds another set of seven entries;
    ''' Load calls it once.
    ''' </summary>
    Private Sub FillFormType()

        Me.cboFormType.Items.Add(FormtoIssue.CForm)
        Me.cboFormType.Items.Add(FormtoIssue.DForm)
        Me.cboFormType.Items.Add(FormtoIssue.E1Form)
        Me.cboFormType.Items.Add(FormtoIssue.E2Form)
        Me.cboFormType.Items.Add(FormtoIssue.FForm)
        Me.cboFormType.Items.Add(FormtoIssue.HForm)
        Me.cboFormType.Items.Add(FormtoIssue.IForm)

    End Sub
End Class
