' Holds five CST form keys: receivable and issuable forms, each with a group variant, plus Form
' IIIB, all read without an instance.
Namespace WID.Reports
Public Class CST
    'CST forms
    Public Const FormReceivable As String = "{027d538a-98ff-47db-9756-25c38b889969}"
    Public Const FormIssuable As String = "{4022ba4c-9f7d-4b29-abc9-0334056cfcdc}"
    Public Const FormReceivableGroup As String = "{f5ef15d3-2a6b-400b-9305-a330b72d6636}"
    Public Const FormIssuableGroup As String = "{5fcdbb01-35ed-4c6b-897a-f26456b7cbdd}"
    Public Const FormIIIB As String = "{66be9e4e-1338-49b1-a4ec-031e20093825}"

End Class
End Namespace
