Imports BELMEVEL.Reports.Data

<Serializable()> _
Partial Public Class DlgCRBalanceSheet
    Inherits BaseDlgReportCustomize
    Implements IReportCustomizeDialog
    '**********
    '<PURPOSE>   This dialog class is used to customize for balance sheet report.
    '**********
#Region "Declaration"
        ''' <summary>
        ''' Assigned only in UpdateControls; UpdateReportParameters and the Load handler read it, so
        ''' UpdateControls must run before either.
        ''' </summary>
        Public DisplayOptions As ParamBalanceSheet
        Private sWindowID As String
#End Region

    Public Sub New(ByVal prop As ParamBalanceSheet, ByVal strWindowID As String, Optional ByVal bFontTab As Boolean = True, Optional ByVal bChartTab As Boolean = True, Optional ByVal bDateTab As Boolean = True, Optional ByVal eTab As eTabIndex = 3, Optional ByVal iUserTabIndex As Integer = 0, Optional ByVal selectControl As Object = Nothing, Optional ByVal bShowAppearanceOfName As Boolean = False)
        MyBase.New(prop, strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl, bShowAppearanceOfName)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        sWindowID = strWindowID
    End Sub

#Region "Component designer generated codes"

#End Region

#Region " Events / Methods "

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return Me.DisplayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return Me.sWindowID
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        DisplayOptions = CType(prop, ParamBalanceSheet)
        'Code to update modal properties
        ' Assigning chkVertical can raise CheckedChanged, which copies its state into chkPercent,
        ' so chkPercent is set after it.
        chkVertical.Checked = DisplayOptions.ShowVertical
        chkPercent.Checked = DisplayOptions.ShowPercent
        chkDetailed.Checked = DisplayOptions.Detailed
        chkAsLiability.Checked = DisplayOptions.ShowAsLiability
        ' Fills the valuation list before its index is set below; when the Load event fires the
        ' same routine runs again and leaves the filled list and its index as they are.
        Call frmCustomize_Load(Nothing, Nothing)
        Me.cboValuation.SelectedIndex = DisplayOptions.iValType
        ' LeftAlign maps to rdoLA; every other alignment shows as rdoAL and is saved back as
        ' RightAlign.
        If DisplayOptions.Alignment = ParamBase.eAlignment.LeftAlign Then
            Me.rdoLA.Checked = True
        Else
            Me.rdoAL.Checked = True
        End If
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        DisplayOptions.Detailed = chkDetailed.Checked
        DisplayOptions.ShowPercent = chkPercent.Checked
        DisplayOptions.ShowVertical = chkVertical.Checked
        DisplayOptions.ShowAsLiability = chkAsLiability.Checked
        ' Index 0 is "Current" and 1 is "Closing", the order used by FillValuationType.
        DisplayOptions.iValType = cboValuation.SelectedIndex

        If rdoLA.Checked Then
            DisplayOptions.Alignment = ParamBase.eAlignment.LeftAlign
        Else
            DisplayOptions.Alignment = ParamBase.eAlignment.RightAlign
        End If

    End Sub
#End Region

    '**********
    '<OUTPUT>    None
    '<INPUT>     None 
    '<PURPOSE>   Method to fill the valuation combo
    '**********
    Private Sub FillValuationType()
        If cboValuation.Properties.Items.Count > 0 Then Exit Sub
        Dim sValType() As String = New String() {}

        ReDim sValType(1)
        sValType(0) = "Current"
        sValType(1) = "Closing"
        Dim iCnt As Integer
        For iCnt = 0 To 1
            cboValuation.Properties.Items.Add(sValType(iCnt))
        Next
        cboValuation.SelectedIndex = 0
    End Sub

#Region "Form Events"

    '**********
    '<PURPOSE>   Add the controls to collection
    '**********
    Private Sub frmCustomize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddControlsToCollection()
        If cboValuation.Properties.Items.Count = 0 Then Call FillValuationType()
        ' Called from UpdateControls the form is not yet visible, so this disables chkPercent;
        ' only ticking chkVertical enables it again.
        If Me.DisplayOptions.ShowVertical = False Or Visible = False Then
            chkPercent.Enabled = False
        Else
            chkPercent.Enabled = True
        End If
    End Sub

    '**********
    '<PURPOSE>   Making enhancement for checking this one
    '**********
    Private Sub chkVertical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVertical.CheckedChanged
        chkPercent.Enabled = chkVertical.Checked
        chkPercent.Checked = chkVertical.Checked
    End Sub

    '**********
    '<PURPOSE>   To select the default value in combo if invalid value is selected from combo
    '**********
    Private Sub cboValuation_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboValuation.Validated
        ' No selection (-1) falls back to index 0, "Current", so validation never leaves the combo
        ' unselected while it has items.
        If cboValuation.SelectedIndex = -1 Then
            If cboValuation.Items.Count > 0 Then
                cboValuation.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub cboValuation_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboValuation.Validating
        If cboValuation.SelectedIndex = -1 Then
            If cboValuation.Items.Count > 0 Then
                cboValuation.SelectedIndex = 0
            End If
        End If
    End Sub
#End Region

End Class
