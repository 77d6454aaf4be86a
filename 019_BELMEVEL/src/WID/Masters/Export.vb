' Holds six fixed text keys as Const members, read without an instance; callers take the values in
' at compile time, so a change needs them rebuilt.
Namespace WID.Masters
Public Class Export
    Public Const CHA As String = "{B981EF09-C4BF-4f81-B4CA-E20DBFDB7DB3}"
    Public Const EPC As String = "{497EBE61-4506-4d52-AC6E-0066E78BE402}"
    Public Const LetterOfCredit As String = "{97CB81A9-E4B9-44fb-A3B6-4CA57F02AF43}"
    Public Const ImportProduct As String = "{5DD83FA2-8C63-4b24-B785-065E56732942}"
    Public Const ExportProduct As String = "{AC6837BF-324A-4a08-83BD-59537425ADB4}"
    Public Const Bond As String = "{7CB311FC-15C3-4a42-844A-56CD9D895955}"
End Class
End Namespace
