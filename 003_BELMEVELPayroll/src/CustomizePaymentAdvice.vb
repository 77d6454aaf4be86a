' Customization panel for the payment advice report: it wraps a ParamPaymentAdvice object, hands
' it out for serialization and ties it to a fixed report window identifier. The constructor builds
' the controls, fills the combos, then passes the parameter object to UpdateControls.
' UpdateControls casts it, stores it as displayOptions and pairs its PrintFrom value with the
' print-from text box through Infra.IfValue. GetObjectToSerialize returns that same stored object.
Imports Infra = BELMEVEL.Infrastructure
Imports System.Xml.Serialization
Imports BELMEVEL.Infrastructure
Imports System.ComponentModel

Friend Class CustomizePaymentAdvice

    Inherits BaseCustomizeControl
    Implements IReportCustomizeDialog

    Dim empClass As EmpTemp
    Public displayOptions As ParamPaymentAdvice

    Public Sub New(ByVal prop As ParamPaymentAdvice)
        Me.InitializeComponent()
        displayOptions = prop
        Me.FillAllCombos()

        ' UpdateControls reads txtPrintFrom, so it has to run after InitializeComponent has
        ' created the controls.
        Me.UpdateControls(prop)
    End Sub
    Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
        Return displayOptions
    End Function

    Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
        Return "PMSRV0223"
    End Function


    Public Sub UpdateControls(ByVal prop As Object) Implements IReportCustomizeDialog.UpdateControls
        ' CType throws InvalidCastException for an object of another type, while a Nothing
        ' argument gets past the cast and then fails when .PrintFrom is read.
        Me.displayOptions = CType(prop, ParamPaymentAdvice)

        With displayOptions
            Infra.IfValue(.PrintFrom, Me.txtPrintFrom.Text)

        End With


    End Sub

    Public Sub UpdateReportParameters() Implements IReportCustomizeDialog.UpdateReportParameters

    End Sub

    Private Sub FillAllCombos()
        
    End Sub

   
    Private Sub txtFrom_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        
    End Sub

    Private Sub txtTo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        
    End Sub

    Private Sub txtPrintFrom_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        
    End Sub

    Private Sub txtPrintTo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        
    End Sub

    Private Sub cmbEmpClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub

End Class
