' Declares a serializable report-data class that implements IReportData and holds a data object, a
' table, a SQL string, display options and nine Decimal totals; GetData, Options and FillDataSet
' have empty bodies, so under Visual Basic rules each getter or function returns Nothing and the
' Options setter stores nothing.
Imports System.Data.SqlClient
Imports System.text
Imports System.Data.SqlTypes
Imports System.Threading.Thread
Imports BELMEVEL.DAL.Reports
Imports BELMEVEL.DAL.Admin
Imports BELMEVEL.DAL.Transaction
Imports System.Data.OleDb
Imports BELMEVEL.Reports.Collection.ExciseMfg.PersonalLedgerAccount
Imports BELMEVEL.Reports.PersonalLedgerAccountReport.FormDefault


<Serializable()> _
Public Class PersonalLedgerAccountData
    Implements IReportData
    Private data As Data
    Private dt As DataTable
    Private sSql As String
    Private DisplayOptions As ParamRG23_A_PartII
    ''' <summary>
    ''' These nine Decimal totals start at 0, and no shown code changes them.
    ''' </summary>
    Private TotOpBasicExcise As Decimal
    Private TotOpCess As Decimal
    Private TotOpMisc As Decimal

    Private TotCrAmtBasicExcise As Decimal
    Private TotCrAmtCess As Decimal
    Private TotCrAmtMisc As Decimal

    Private TotDrAmtBasicExcise As Decimal
    Private TotDrAmtCess As Decimal
    Private TotDrAmtMisc As Decimal

    Public Function GetData() As Object Implements IReportData.GetData

    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
        End Get
        Set(ByVal Value As Object)

        End Set
    End Property

    Public Function FillDataSet() As Collection.ExciseMfg.PersonalLedgerAccount.Data
    End Function
End Class
