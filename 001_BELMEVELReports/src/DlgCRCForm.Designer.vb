Partial Class DlgCRCForm
    Inherits BaseDlgReportCustomize

    'Description :- This Method is IDispose interface implementation
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (dtLedger Is Nothing) Then
                dtLedger.Dispose()
            End If

            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Control declarations
    Friend WithEvents TabControlAdv1 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageAdv1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkClearTrans As Landevel.UI.XpCheckBox
    Friend WithEvents rbIssueable As Landevel.UI.XpRadioButton
    Friend WithEvents rbCollectable As Landevel.UI.XpRadioButton
    Friend WithEvents cmbLedger As BELMEVEL.UI.Controls.AutoCompleteCombo

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        'DO NOT MODIFY THIS CODE WITH CODE EDITOR 
        'RESORT DESIGNER SCREEN,TO MODIFY THIS CODE   
    End Sub

End Class
