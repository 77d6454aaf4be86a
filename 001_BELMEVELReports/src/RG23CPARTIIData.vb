' Serves report data and options through IReportData, but both interface members return Nothing
' and none of this code assigns the class's fields.
Option Strict Off
Option Explicit On 
Imports BELMEVEL.Utility
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Data.SqlClient

Public Class RG23CPARTIIData
	Implements IReportData

#Region "Class Level Variables"
	Private ds As DataSet
	Private DisplayOptions As ParamRG23_C_PartII
#End Region

#Region "Class Methods"
       Private Sub FillDataSet()
       End Sub
#End Region

#Region "Interface Implementations"
       ''' <summary>
       ''' Callers always receive Nothing, because nothing calls FillDataSet and ds is never
       ''' assigned.
       ''' </summary>
       Function GetData() As Object Implements IReportData.GetData
           Return Nothing
       End Function
       ''' <summary>
       ''' The setter discards the assigned value and DisplayOptions is never set, so a later Get
       ''' still returns Nothing.
       ''' </summary>
       Property Options() As Object Implements IReportData.Options
           Get
               Return Nothing
           End Get
           Set(ByVal Value As Object)
           End Set
       End Property
#End Region
End Class
