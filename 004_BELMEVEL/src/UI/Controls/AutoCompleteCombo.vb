Namespace UI.Controls
Public Class AutoCompleteCombo
    Inherits Landevel.UI.XpComboBox

#Region " Events "
    Public Event ItemNotFound As EventHandler
#End Region

#Region " Declaration "
    Dim dtTemp As DataTable
    Dim IsDropDown As Boolean
    Dim sTypedText As String
    Dim sFoundText As String

#End Region

#Region " Constructor "
    ''' <summary>
    ''' Handlers are attached here, so every instance gets them, including designer-created ones.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        AddHandler Me.DropDown, AddressOf AutoCompleteCombo_DropDown
        AddHandler Me.DropDownClosed, AddressOf AutoCompleteCombo_DropDownClosed
        AddHandler Me.TextChanged, AddressOf AutoCompleteCombo_TextChanged

    End Sub

#End Region

#Region " Methods "
    ''' <summary>
    ''' Base Validating handlers run first. Empty text skips matching and leaves IsDropDown as it
    ''' was. ItemNotFound is raised with Nothing as its event data, so handlers must not read e.
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnValidating(e)
        If Me.Text = "" Then Exit Sub
        If DoAutoComplete() = False Then
            RaiseEvent ItemNotFound(Me, Nothing)
        End If
        IsDropDown = False
    End Sub

    Private Sub AutoCompleteCombo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        IsDropDown = True
    End Sub

    Private Sub AutoCompleteCombo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AutoCompleteCombo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub AutoCompleteCombo_ProcessTabKey(ByVal forward As Boolean)
    End Sub

    Private Sub FillTempDatatable()
    
    End Sub

    Private Function DoAutoComplete() As Boolean

    End Function
#End Region



End Class
End Namespace
