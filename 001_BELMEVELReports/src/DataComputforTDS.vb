' Follows the TCS class for TDS reports. Both methods take the TCS parameter types and return the
' shared ds field, which nothing in this class assigns.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Reports
Imports Common

#Region "TDS Computed Reports"

<Serializable()> Public Class DataComputforTDS
    Dim ds As DataSet

    Public Sub New()
    End Sub

    Public Function DataComputeforForm16A(ByVal DisplayOptions As ParamTCS27D) As DataSet
        Return ds
    End Function

    Public Function DataComputeforTDSChallan(ByVal DisplayOptions As ParamTCSChallan) As DataSet
        Return ds
    End Function

End Class
#End Region
