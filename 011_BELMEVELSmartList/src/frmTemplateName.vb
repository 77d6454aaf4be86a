' Dialog that asks for a name and saves the current grid or pivot layout under it. The caller sets
' UniqueIdentifier and GridView or PivotGrid before showing the form. Save hands these to
' SharedSmartListFunctions and calls SaveLayout; the form then hides with DialogResult OK, and the
' caller reads TemplateName. Cancel disposes the form instead.
Option Explicit On
Imports DevExpress.XtraPivotGrid
Imports WCLcs
Imports System.ComponentModel

Public Class frmTemplateName
    Public UniqueIdentifier As String
    Public GridView As DevExpress.XtraGrid.Views.Base.BaseView
    Public PivotGrid As DevExpress.XtraPivotGrid.PivotGridControl
    Public TemplateName As String
    Dim viewKind As SmartListViews
    Private Sub frmTemplateName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is activated before the focus is set, so typing goes straight into the name
        ' box.
        Me.Activate()
        Me.TextEdit1.Focus()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Dispose()
    End Sub

    Private Sub TextEdit1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextEdit1.Validating
        ' The test is exact and case-sensitive under the default binary compare. Only "Default" is
        ' refused, and only while viewKind equals SmartListViews.Default.
        If viewKind = SmartListViews.Default And TextEdit1.EditValue = "Default" Then
            WarningBox("[Default] is a reserved name. You cannot use it as the name for a new template")
            e.Cancel = True
        End If
        ' TemplateName follows the box on every validation, including the one where the name is
        ' refused.
        Me.TemplateName = sender.EditValue
    End Sub

    Private Function Save() As Boolean

        If Me.UniqueIdentifier Is Nothing Then
            Console.WriteLine("Not indentified")
            Return False
        ElseIf Me.TextEdit1.EditValue Is Nothing Then
            WarningBox("Please enter a name for the template")
            Return False
        Else
            ' DialogResult is set before the layout is saved.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.TemplateName = Me.TextEdit1.EditValue.ToString
            ' When GridView is set, the grid branch runs and passes both GridView and PivotGrid
            ' along. When GridView is Nothing, only PivotGrid is handed over, and
            ' SharedSmartListFunctions.BaseView keeps whatever value it already held.
            If Me.GridView IsNot Nothing Then
                viewKind = SmartListViews.Grid
                SharedSmartListFunctions.BaseView = Me.GridView
                SharedSmartListFunctions.PivotGrid = PivotGrid
                SharedSmartListFunctions.SaveLayout(True, Me.UniqueIdentifier, Me.TemplateName)
                Return True
            Else
                viewKind = SmartListViews.Chart
                SharedSmartListFunctions.PivotGrid = Me.PivotGrid
                SharedSmartListFunctions.SaveLayout(True, Me.UniqueIdentifier, Me.TemplateName)
                Return True
            End If
        End If
    End Function

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        If Me.Save Then
            Me.Hide()
        End If
    End Sub

End Class
