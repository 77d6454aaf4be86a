' Holds two TCS report entry points. Each takes a report parameter object and hands back the
' class-level ds DataSet, which no code in this class fills.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Reports
Imports BELMEVEL.Reports.Enums

#Region "TCS Computed Reports"
<Serializable()> Public Class DataComputforTCS
    Dim ds As DataSet

    Public Sub New()
    End Sub

    Public Function DataComputeforForm27D(ByVal DisplayOptions As ParamTCS27D) As DataSet
        Return ds
    End Function

    Public Function DataComputeforTCSChallan(ByVal DisplayOptions As ParamTCSChallan) As DataSet
        Return ds
    End Function

End Class
#End Region
