''' <summary>
''' Finds a sequence: lists the sequences by description. OK closes with the one picked (GetId),
''' New closes asking for a new entry; both mark the search Done.
''' </summary>
Public Class frmSequenceSearch
    Inherits Form

    Private ReadOnly lstSequences As New ListBox()
    Private ReadOnly btnOK As New System.Windows.Forms.Button()
    Private ReadOnly btnNew As New System.Windows.Forms.Button()
    Private ReadOnly btnCancel As New System.Windows.Forms.Button()

    ''' <summary>True once the user picked a sequence or asked for a new one.</summary>
    Public Property Done As Boolean

    Public Sub New()
        Text = "Find Sequence"
        ClientSize = New Size(320, 300)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        lstSequences.SetBounds(8, 8, 304, 248)
        btnOK.Text = "OK" : btnOK.SetBounds(76, 264, 75, 26)
        btnNew.Text = "New" : btnNew.SetBounds(156, 264, 75, 26)
        btnCancel.Text = "Cancel" : btnCancel.SetBounds(236, 264, 75, 26)
        btnCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {lstSequences, btnOK, btnNew, btnCancel})
        AcceptButton = btnOK
        CancelButton = btnCancel
        AddHandler btnOK.Click, AddressOf btnOK_Click
        AddHandler btnNew.Click, AddressOf btnNew_Click
        AddHandler lstSequences.DoubleClick, AddressOf btnOK_Click
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        lstSequences.DisplayMember = "Description"
        lstSequences.ValueMember = "XSequence"
        lstSequences.DataSource = New Sequence().SelectAll(pOrderBy:="Description", pPopulate:=True)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        If lstSequences.SelectedItem Is Nothing Then Return
        Done = True
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs)
        Done = True
        DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>The key of the sequence picked (0 when none).</summary>
    Public Function GetId() As Integer
        Return If(lstSequences.SelectedValue Is Nothing, 0, CInt(lstSequences.SelectedValue))
    End Function

    ''' <summary>The under-view the picked sequence is shown under ("Sequence=description").</summary>
    Public Function GetSelectedUV() As String
        Return "Sequence=" & lstSequences.Text
    End Function
End Class
