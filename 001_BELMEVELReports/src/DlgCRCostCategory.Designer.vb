Partial Class DlgCRCostCategory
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

#Region "Controls "

    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents chkExpandToAllLevel As Landevel.UI.XpCheckBox
    Public WithEvents chkNettTrans As Landevel.UI.XpCheckBox
    Public WithEvents chkCloseBal As Landevel.UI.XpCheckBox
    Public WithEvents chkPercent As Landevel.UI.XpCheckBox
    Public WithEvents chkOpenBal As Landevel.UI.XpCheckBox
    Public WithEvents chkTrans As Landevel.UI.XpCheckBox
    Public WithEvents chkDetailed As Landevel.UI.XpCheckBox
    Friend WithEvents CboLedgerName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label

#End Region

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        'DO NOT MODIFY THIS CODE WITH CODE EDITOR 
        'RESORT DESIGNER SCREEN,TO MODIFY THIS CODE   
    End Sub

End Class
