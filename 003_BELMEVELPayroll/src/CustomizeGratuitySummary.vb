Imports System.Windows.Forms
Imports Landevel.UI


''' <summary>
''' Options panel for the gratuity summary. It moves the four flags between displayOptions and the
''' checkboxes.
''' </summary>
Class CustomizeGratuitySummary
    Inherits BaseCustomizeControl
    Implements IReportCustomizeDialog

#Region " Windows Form Designer generated code "

    Public displayOptions As ParamGratuitySummary

    Public Sub New(ByVal prop As ParamGratuitySummary)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' set the display property
        Me.displayOptions = prop
    End Sub


#End Region
#Region "Public Methods"

    ''' <summary>
    ''' Pushes the checkbox states into displayOptions before returning it, so the saved options
    ''' match the screen.
    ''' </summary>
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Me.UpdateReportParameters()
        Return Me.displayOptions
    End Function

    ''' <summary>
    ''' Fixed ID, unlike the expat panel, which takes its ID from the constructor.
    ''' </summary>
    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return "RptGratuitySummary"
    End Function

    ' has the current values of report from the Setup
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls

        ' The prop argument is ignored; values come from the displayOptions set in the
        ' constructor.
        chkEmpNo.Checked = Me.displayOptions.bEmpNo
        chkDateOfBirth.Checked = displayOptions.bDateOfBirth
        chkNewJoinees.Checked = displayOptions.bNewJoinee
        chkDeactivatedEmps.Checked = displayOptions.bDeactivatedEmployee
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        displayOptions.bEmpNo = chkEmpNo.Checked
        displayOptions.bDateOfBirth = chkDateOfBirth.Checked
        displayOptions.bNewJoinee = chkNewJoinees.Checked
        displayOptions.bDeactivatedEmployee = chkDeactivatedEmps.Checked

    End Sub
#End Region

#Region "Private Methods"

    Private Sub chkNewJoinees_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

End Class
