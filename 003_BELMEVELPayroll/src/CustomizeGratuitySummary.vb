' A customizing panel for the gratuity summary report that maps four Boolean options of a
' ParamGratuitySummary to check boxes. UpdateControls loads the boxes from displayOptions, and
' GetObjectToSerialize writes them back through UpdateReportParameters before returning that same
' object.
Imports System.Windows.Forms
Imports Landevel.UI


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

    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        ' The check boxes are copied into displayOptions before it is returned, so the caller gets
        ' the current choices.
        Me.UpdateReportParameters()
        Return Me.displayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        ' A fixed string rather than a constructor argument, so every instance reports the same
        ' window ID.
        Return "RptGratuitySummary"
    End Function

    ' has the current values of report from the Setup
    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls

        chkEmpNo.Checked = Me.displayOptions.ShowEmployeeNumber
        chkDateOfBirth.Checked = displayOptions.ShowDateOfBirth
        chkNewJoinees.Checked = displayOptions.ShowNewJoineesOnly
        chkDeactivatedEmps.Checked = displayOptions.ShowDeactivatedEmployees
    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
        displayOptions.ShowEmployeeNumber = chkEmpNo.Checked
        displayOptions.ShowDateOfBirth = chkDateOfBirth.Checked
        displayOptions.ShowNewJoineesOnly = chkNewJoinees.Checked
        displayOptions.ShowDeactivatedEmployees = chkDeactivatedEmps.Checked

    End Sub
#End Region

#Region "Private Methods"

    Private Sub chkNewJoinees_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

End Class
