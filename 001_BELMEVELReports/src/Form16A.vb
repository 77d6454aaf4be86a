' Carries ParamCertificates display options in a public field next to a parameterless FillData
' routine.
#Region "Import Namespace"

Imports System

#End Region

#Region "Form No.27 Report"
<Serializable()> _
Public Class Form16A


#Region "Public Variables"

  Public Displayoptions As ParamCertificates


#End Region

#Region "Public Method"

  Public Sub FillData()

  End Sub


#End Region

End Class
#End Region
