' Implements the IReportData contract for a CENVAT Rule 7 report through GetData and an untyped
' Options property. As written, GetData and the Options getter each return Nothing, and the setter
' keeps no value.
Imports BELMEVEL.Reports.Collection.ExciseMfg.CenvatRule7
Imports BELMEVEL.Transaction
Imports BELMEVEL.Reports.Data
Imports IReportData
Imports System.Data
Imports System.Data.SqlClient
Imports BELMEVEL.Reports.SmartList.ComboData

Public Class CenvatRule7Data
    Implements IReportData
    Private DisplayOptions As ParamCENVATRule7
    Private Function GetDataSetForInput() As DataSet
        Return Nothing
    End Function

    Private Function GetDataSetForCapital() As DataSet
        Return Nothing
    End Function

    Private Function GetDataForInput() As BELMEVEL.Reports.Collection.ExciseMfg.CenvatRule7.Data
        Return Nothing
    End Function

    Private Function GetDataForCapital() As BELMEVEL.Reports.Collection.ExciseMfg.CenvatRule7.Data
        Return Nothing
    End Function

    ''' <summary>
    ''' Callers must handle a Nothing result, because no data set or collection is built here.
    ''' </summary>
    Public Function GetData() As Object Implements IReportData.GetData
        Return Nothing
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Object)

        End Set
    End Property
End Class
