' Base form for master dialogs: it holds a save mode and offers empty overridable hooks for
' closing, after a save and after a close, so derived forms override only the hooks they need.
Imports System.ComponentModel

Public Class BaseMasterDialogs
    Inherits DevExpress.XtraEditors.XtraForm
    Public ModeCA As eSaveModeType

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Each base hook here is empty, so overrides need not call MyBase.
    ''' </summary>
    Protected Overridable Sub FormIsClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Protected Overridable Sub AfterMasterSave(ByVal bSaveFromVoucher As Boolean)
    End Sub

    Protected Overridable Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
    End Sub

    Protected Overridable Sub AfterMasterClose(ByVal e As MasterSaveEventArgs)
    End Sub

    Private Sub BaseMasterDialogs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BaseMasterDialogs_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

End Class
