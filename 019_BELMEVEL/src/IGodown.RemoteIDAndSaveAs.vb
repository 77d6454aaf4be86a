' A godown master with a read-only remote ID and view, and SaveAs, which takes a new name.
Imports System
Public Interface IGodown
    Inherits IBaseMasterEntity

    ReadOnly Property RemoteID() As String
    Sub SaveAs(ByVal newName As String)
    ReadOnly Property View() As IGodownView
End Interface
