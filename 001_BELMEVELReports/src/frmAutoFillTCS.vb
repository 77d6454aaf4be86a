' Declares a TCS auto-fill form whose public fields carry bank challan details; its constructor,
' load, closing and BeforeLoad handlers all have empty bodies.
Imports BELMEVEL.Constant.Enumerations
Imports BELMEVEL.Core.BT.DC.Transaction.TaxComputation


Imports System.ComponentModel
Imports BELMEVEL.UI.Transaction
Imports TPPIAPI
Imports Common

<Serializable()> Partial Public Class frmAutoFillTCS

    ''' <summary>
    ''' Callers read and write these fields directly; until they are set, the strings are Nothing
    ''' and ChallanDate is Date.MinValue.
    ''' </summary>
    Public BankChallanNo As String
    Public ChallanDate As Date
    Public BankName As String
    Public BSRCode As String

    Public Sub New()

    End Sub

    Private Sub frmAutoFillCST_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub frmAutoFillCST_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub


    Public Sub BeforeLoad()


    End Sub
End Class
