' Disposable database updater holding source and target connection strings and a version number,
' with EstablishConnection and Update methods.
Imports System.Data.OleDb
Public Interface IUpdateDatabase
    Inherits IDisposable

#Region "Methods"
    Sub EstablishConnection()
    Sub Update(ByVal sDataLocation As String)
#End Region

#Region "Properties"
    Property SourceConnectionString() As String
    Property TargetConnectionString() As String

    Property VersionNo() As String
#End Region
End Interface
