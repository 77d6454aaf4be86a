' Gives IBaseEntity a remote ID, a settable name, its master interface and IComparable ordering.
Imports System
Imports System.Data.OleDb

Partial Public Interface IBaseEntity
    Inherits IComparable
    ReadOnly Property RemoteID() As String
    ReadOnly Property MasterInterface() As IBaseMasterEntity
    Property Name() As String
End Interface
