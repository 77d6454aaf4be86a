' Keeps a FileSystemObject, a text stream, a data string and a string array as fields. Each method
' has an empty body or returns a default, so no call opens a file or fills these fields.
Imports BELMEVEL.Bridge.modMain
Imports BELMEVEL.Bridge.MapperModule
Imports ADODB
Imports Scripting
Imports BELMEVEL.Bridge.Module1
Imports BELMEVEL.Core
Imports System

Friend Class Master_Dos
    Private Fs As FileSystemObject
    Private tsTallyFile As TextStream
    Private sDataString As String
    Private sStringArray() As String

    ''' <summary>
    ''' Returns Nothing whatever field info is passed.
    ''' </summary>
    Private Function CreateMemoryRecordset(ByRef diFieldInfo As Scripting.Dictionary) As Recordset
        Return Nothing
    End Function
    Public Sub ImpMasterDos(ByRef sType As String)
    End Sub
    Private Sub ModifyFile(ByRef txtFileName As String)
    End Sub
    Private Sub SetLedgerData(ByRef diFields As Scripting.Dictionary)
    End Sub
    Private Sub SetCostData(ByRef diFields As Scripting.Dictionary)
    End Sub
    ''' <summary>
    ''' Gives 0 for any parent name.
    ''' </summary>
    Private Function GetPositionID(ByVal sParentName As String) As Integer
        Return 0
    End Function

    Public Sub SetChildField(ByRef sTableName As String, ByRef sParentField As String)
    End Sub
End Class
