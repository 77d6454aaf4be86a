' Customization panel for the paysheet report, holding a ParamPaysheet object that
' GetObjectToSerialize hands back to the caller. The constructor builds the controls and then
' passes the object to UpdateControls. UpdateControls stores it and pairs five of its flags with
' their check boxes through IfValue.
Imports Infra = BELMEVEL.Infrastructure
Imports System.Xml.Serialization
Imports BELMEVEL.Infrastructure

Friend Class CustomizePaysheet
    Inherits BaseCustomizeControl
    Implements IReportCustomizeDialog


    Public displayOptions As ParamPaysheet


    Public Sub New(ByVal prop As ParamPaysheet)
        Me.InitializeComponent()
        displayOptions = prop
        Me.UpdateControls(prop)
    End Sub
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return displayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return "PMSRV0019"
    End Function

    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        Me.displayOptions = CType(prop, ParamPaysheet)
        With displayOptions
            IfValue(.ShowNetAmount, Me.chkNetAmountColumn.Checked)
            IfValue(.RemoveZeroEntries, Me.chkZeroEntries.Checked)
            IfValue(.IncludeEmployeeGroup, Me.chkIncludeGroups.Checked)
            IfValue(.ShowGroupTotal, chkGroupTotal.Checked)
            IfValue(.ShowGrandTotal, chkGrandTotal.Checked)

            ' This check runs after the IfValue calls. The group-total and grand-total boxes are
            ' enabled only when the include-groups box is checked at that point, and both are
            ' greyed out otherwise.
            If Me.chkIncludeGroups.Checked Then
                Me.chkGroupTotal.Enabled = True
                Me.chkGrandTotal.Enabled = True
            Else
                Me.chkGroupTotal.Enabled = False
                Me.chkGrandTotal.Enabled = False
            End If

        End With
    End Sub
    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters
    End Sub
    Private Sub chkIncludeGroups_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


End Class
