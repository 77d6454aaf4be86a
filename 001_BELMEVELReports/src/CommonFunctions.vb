' Declares a serializable class that keeps a private DataSet and has three methods taking report
' display options, and a second class marked Obsolete whose only state is a public integer ledger
' ID.
Imports BELMEVEL.Reports.Param
Imports BELMEVEL.Reports.Pref
Imports BELMEVEL.DateUtils
Imports BELMEVEL.Transaction
Imports BELMEVEL.BaseForm
Imports BELMEVEL.Reports.VchCommonFuncs
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports BELMEVEL.Reports.CommonFuncs
Imports GridExtensions
Imports System.Math
Imports Syncfusion.Windows.Forms

#Region "DataComputes to Collection Object"

#Region "Retrieve Data from Recordset"

<Serializable()> _
Public Class DataComput
    Private ds As DataSet

    Public Function DataCompute(ByVal DisplayOptions As ParamCst) As DataSet
    End Function

    Public Function DataComputeForGroup(ByVal DisplayOptions As BELMEVEL.Reports.ParamCst) As DataSet
    End Function

    Public Function SetDatainDataTable(ByVal DisplayOptions As BELMEVEL.Reports.ParamCst) As DataTable
    End Function

End Class
#End Region

#End Region

#Region "Display Options Part"
''' <summary>
''' Because it is marked Obsolete, the compiler warns wherever this class is referenced.
''' </summary>
<Obsolete()> _
Public Class ParamComput
    Public ledgerID As Integer
    Public Sub New()
    End Sub
End Class

#End Region
