' Exposes an ILCMaster through the public LC field; none of its methods contain statements.
Imports System.ComponentModel

Public Class frmLCCostingDetails

    Public LC As ILCMaster

    Public Sub SetData()
    End Sub
    '-----------------------------------------------------------------------------------
    Public Sub GetData()
    End Sub
    ''' <summary>
    ''' Leaves e.Cancel unset, so this handler never cancels validation.
    ''' </summary>
    Private Sub TextBox_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
    End Sub

End Class
