Public Class BaseDialog2
    Inherits DevExpress.XtraEditors.XtraForm
    Public QuitUnConditionally As Boolean

    Event CloseUnConditionally(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    ''' <summary>
    ''' Declared ByRef, so a handler can set Cancel or even replace the args object that the raising
    ''' code then reads.
    ''' </summary>
    Event Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs)

    ''' <summary>
    ''' Set while a grid's Tab and Escape keys are the dialog's own; eventCancel and SuppressEscape
    ''' are set by a dialog that cancels its closing events and keeps Escape from closing it.
    ''' </summary>
    Public TAB As Boolean
    Public eventCancel As Boolean
    Public SuppressEscape As Boolean

    Enum EnterKeyProcessingModes
        [ON]
        OFF
    End Enum

    ''' <summary>
    ''' Whether Enter moves to the next control (stored).
    ''' </summary>
    Public Property EnterKeyProcessingMode As EnterKeyProcessingModes

    Enum NavigationStates
        FullSearch
    End Enum

    ''' <summary>
    ''' How the dialog's lists are searched while typing (stored).
    ''' </summary>
    Public Property NavigationState As NavigationStates

    Enum DialogColorScheme
        Blue
        Yellow
    End Enum

    Private mDialogColorScheme As DialogColorScheme
    <System.ComponentModel.Category("Appearance")> _
    Property ColorScheme() As DialogColorScheme
        Get
            Return DialogColorScheme.Blue
        End Get
        Set(ByVal Value As DialogColorScheme)

        End Set
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub BaseDialog_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        OnAccept()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>Puts OK and Cancel in the dialog's bottom right corner, above its own controls.</summary>
    Private Sub BaseDialog2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ButtonCancel.Location = New Point(ClientSize.Width - ButtonCancel.Width - 8, ClientSize.Height - ButtonCancel.Height - 8)
        ButtonOK.Location = New Point(ButtonCancel.Left - ButtonOK.Width - 8, ButtonCancel.Top)
        ButtonOK.BringToFront()
        ButtonCancel.BringToFront()
    End Sub

    Private Sub BaseDialog_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    ''' <summary>
    ''' Returning False without calling the base reports every key as unhandled, so each one goes on
    ''' to normal dispatch.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyCode As System.Windows.Forms.Keys) As Boolean
        Return False
    End Function

    ''' <summary>Raises Accept; unless a handler cancels it, the dialog closes with OK.</summary>
    Protected Sub OnAccept()
        Dim e As New System.ComponentModel.CancelEventArgs
        RaiseEvent Accept(Me, e)
        If e.Cancel Then Exit Sub
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Protected Sub OnCloseUnConditionally()
    End Sub

    ''' <summary>
    ''' These base hooks are empty, so overrides need not call MyBase. AfterMasterSave2 passes the
    ''' save details in an args object rather than a flag.
    ''' </summary>
    Protected Overridable Sub AfterMasterSave(ByVal bSaveFromVoucher As Boolean)
    End Sub

    Protected Overridable Sub AfterMasterSave2(ByVal e As MasterSaveEventArgs)
    End Sub

    Protected Overridable Sub AfterMasterClose(ByVal e As MasterSaveEventArgs)
    End Sub

    ''' <summary>True while the dialog holds changes not saved yet.</summary>
    Protected Property IsDirty As Boolean

    ''' <summary>Marks the dialog's values as saved (no changes pending).</summary>
    Protected Sub ClearDirty()
        IsDirty = False
    End Sub

End Class
