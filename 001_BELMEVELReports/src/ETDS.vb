' Supplies ETDS report data through IReportData. Options takes a ParamETDS, and GetData runs
' GenerateData before returning the integer 0, so results are read from the object's own state
' rather than from the return value. FileHeader and BatchHeader wrap mFileHeader and mBatchHeader,
' while challan and deductee detail records are held in public lists.
#Region "Import Namespaces"
Imports BELMEVEL.SmartList
Imports System.Text
#End Region

<Serializable()> _
Public Class ETDS : Implements IReportData

#Region "Member Variables"

    Private DisplayOptions As ParamETDS
    Private mBatchHeader As BatchHeaderRecord
    Private mFileHeader As FileHeaderRecord
    ''' <summary>
    ''' Kept apart from mFileHeader: setting FileHeader does not touch this field, and bHeader does
    ''' not follow BatchHeader either.
    ''' </summary>
    Private fHeader As FileHeaderRecord
    Private bHeader As BatchHeaderRecord
    Private challanRecord As ChallanDetailRecord
    Private deducteeRecord As DeducteeDetailRecord
    Private i As Integer
    Dim sb As StringBuilder
    Private TAN As String
    Private NameOfperson As String
    Private Designation As String
    Private dtChallan As DataTable
    Private dtDeductee As DataTable
    Private dtNew As DataTable
    ''' <summary>
    ''' Declared without New, so both lists are Nothing until assigned.
    ''' </summary>
    Public ChallanDetailRecords As List(Of ChallanDetailRecord)
    Public DeducteeDetailRecords As List(Of DeducteeDetailRecord)
#End Region

#Region "Public Properties"
    Public Property FileHeader() As FileHeaderRecord
        Get
            Return mFileHeader
        End Get
        Set(ByVal Value As FileHeaderRecord)
            mFileHeader = Value
        End Set
    End Property
    Public Property BatchHeader() As BatchHeaderRecord
        Get
            Return mBatchHeader
        End Get
        Set(ByVal Value As BatchHeaderRecord)
            mBatchHeader = Value
        End Set
    End Property
#End Region

#Region "Public Methods"
    Public Function GetData() As Object Implements Global.BELMEVEL.Reports.IReportData.GetData
        GenerateData()
        ' The 0 is boxed as an Integer Object, so callers get no table from it.
        Return 0
    End Function

    Public Property Options() As Object Implements Global.BELMEVEL.Reports.IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As Object)
            ' Throws InvalidCastException unless the value is a ParamETDS or Nothing.
            DisplayOptions = CType(Value, ParamETDS)
        End Set
    End Property
#End Region

#Region "Private"

    Private Sub getDataForFileHeader()

    End Sub

    Private Sub getDataForBatchHeader()

    End Sub
    Private Sub getDataforChallanDetails()

    End Sub

    Private Sub getDataforDeducteeDetails()

    End Sub

    Public Sub GenerateData()

    End Sub
    Private Function FillData() As DataTable
        Return Nothing
    End Function


    Private Sub Query()

    End Sub


#End Region


End Class
