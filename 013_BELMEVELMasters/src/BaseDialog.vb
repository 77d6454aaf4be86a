Namespace Global.BELMEVEL.Transaction
Public Class BaseDialog
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IBaseDialog
    Public QuitUnConditionally As Boolean

    Event CloseUnConditionally(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    ''' <summary>
    ''' ByRef lets a handler set Cancel or replace the args object.
    ''' </summary>
    Event Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>True while the dialog holds changes not yet accepted.</summary>
    Public ReadOnly Property IsDirty() As Boolean

    Public Sub SetDirty(ByVal dirty As Boolean)
        _IsDirty = dirty
    End Sub

    ''' <summary>
    ''' Accepts the dialog: raises Accept; unless a handler cancels it, the dialog's result is OK.
    ''' </summary>
    Public Sub AcceptData()
        Dim e As New System.ComponentModel.CancelEventArgs
        RaiseEvent Accept(Me, e)
        If Not e.Cancel Then DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Every key is reported unhandled and the base is skipped.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean
        Return False
    End Function

    Private Function ShowDialogAsBaseDialog() As DialogResult Implements IBaseDialog.ShowDialog
        Return ShowDialog()
    End Function

    Private Property OwnerAsBaseDialog() As Form Implements IBaseDialog.Owner
        Get
            Return Owner
        End Get
        Set(ByVal value As Form)
            Owner = value
        End Set
    End Property

    Private Property QuitUnConditionallyAsBaseDialog() As Boolean Implements IBaseDialog.QuitUnConditionally
        Get
            Return QuitUnConditionally
        End Get
        Set(ByVal value As Boolean)
            QuitUnConditionally = value
        End Set
    End Property

    ''' <summary>
    ''' Called after a master opened from the dialog is saved; the base hook is empty, so
    ''' overrides need not call MyBase.
    ''' </summary>
    Protected Overridable Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
    End Sub

    Private Sub BaseDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class
End Namespace
