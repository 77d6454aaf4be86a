Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports tr = BELMEVEL.Reports.Data.JobWorkAnalysisTableAdapters

<Serializable()> Public Class JobWorkAnalysisMergeData
    Inherits BaseMergeData

#Region " Private member variable "
    ''' <summary>
    ''' One ParamJobWorkAnalysis per report column. ResetDisplayOptions rebuilds this array from
    ''' DisplayOptions.
    ''' </summary>
    Private options() As ParamJobWorkAnalysis
    Private mDisplayOptions As ParamJobWorkAnalysis
#End Region

#Region "Public Constructor "
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

    Public Property DisplayOptions() As ParamJobWorkAnalysis
        Get
            Return mDisplayOptions
        End Get
        Set(ByVal Value As ParamJobWorkAnalysis)
            mDisplayOptions = Value
        End Set
    End Property

#Region "RemoveColumn"
    ''' <summary>
    ''' Invokes mothods to remove the column from DisplayOptions
    ''' </summary>
    ''' <returns>void</returns>
    Public Sub RemoveColumn(ByVal columnid As String)
        ' For Each gives no index, so i tracks the slot to replace. When options is Nothing,
        ' nothing happens.
        Dim i As Integer = 0
        If Not options Is Nothing Then
            For Each opt As ParamJobWorkAnalysis In options
                options(i) = opt.RemoveColumn(columnid)
                i = i + 1
            Next
        End If
    End Sub
#End Region

#Region " Returns the options"
    Public Function GetDisplayOptions() As ParamJobWorkAnalysis()
        ' Returns the internal array itself, so changes by the caller affect this object.
        Return options
    End Function
#End Region

#Region "Reset the DisplayOptions"
    Public Sub ResetDisplayOptions()
        ' Replaces all columns with a single deep copy of DisplayOptions.
        options = Display()
    End Sub
#End Region

#Region " Deep copies arraylist "
    ''' <summary>
    ''' The BinaryFormatter round trip gives a copy that shares no objects with DisplayOptions, so
    ''' every referenced type must be serializable. Rewinding to 0 is needed before Deserialize.
    ''' </summary>
    Private Function DeepCopy() As ParamJobWorkAnalysis
        Dim st As Stream
        Dim bf As BinaryFormatter = New BinaryFormatter()
        Dim objDeepCopy As ParamJobWorkAnalysis

        st = New MemoryStream()
        bf.Serialize(st, DisplayOptions.GetClone)

        st.Seek(0, SeekOrigin.Begin)
        objDeepCopy = CType(bf.Deserialize(st), ParamJobWorkAnalysis)
        st.Close()

        Return objDeepCopy
    End Function
#End Region

#Region "Update the ParamOptions "
    Public Sub UpdateDisplayOptions()
        options = DisplayOptions.UpdateList(options)
    End Sub
#End Region

#Region " Add a column to the current options"
    Public Overrides Sub AddColumn(ByVal startDate As Date, ByVal endDate As Date, ByVal companyKey As Integer)
        ' The column is added to DisplayOptions and the options array rebuilt from its columns
        ' before DoDisplay regenerates from it.
        DisplayOptions.AddColumn(startDate, endDate, companyKey)
        UpdateDisplayOptions()
        DoDisplay()
    End Sub
#End Region

#Region "Regenearate Data"
    Public Sub DoDisplay()
        GenarateMergeData()
    End Sub
#End Region

    ''' <summary>
    ''' Drops what the previous run merged (rows, totals), so a reused merge object starts empty.
    ''' </summary>
    Public Sub Clear()
        mergedData = Nothing
        arrTotal = Nothing
        s = Nothing
    End Sub

#Region "DoWork"
    Public Function DoWork() As Collection.BalanceSheet.Data
        Dim data As New Collection.BalanceSheet.Data

        ' options must not be Nothing, since For Each over Nothing raises NullReferenceException.
        For Each param As ParamJobWorkAnalysis In options
            Merge(data)
        Next

        Return data
    End Function
#End Region

#Region " Merge Table "
    Protected Overrides Sub Merge(ByVal data As Global.BELMEVEL.Reports.Collection.BalanceSheet.Data)
    End Sub
#End Region

#Region " Generartes data from all the accounts "
    Public Sub GenarateMergeData()
        For Each param As ParamJobWorkAnalysis In options
            Dim newOption As New ParamJobWorkAnalysis
            Dim dt As DataTable

            ' Each param gets its serial number before its data is generated and merged.
            param.GenerateSerialNumber()

            Merge(DataGenerate(param))
        Next
    End Sub
#End Region

#Region " GetTotal() Gets the total of every individual columns"
    Public Function GetTotal() As Decimal()
        Return Nothing
    End Function
#End Region

#Region " Display() - Makes the deep copies of the options "
    ''' <summary>
    ''' Always returns a one-element array. ReDim Preserve on an unallocated array just creates it.
    ''' </summary>
    Private Function Display() As ParamJobWorkAnalysis()
        'Returns an object with options for Columns defined from date(s) entered by the user
        Dim ParamCount As Integer = 0
        Dim Paramopts(), Objcopy As ParamJobWorkAnalysis

        Objcopy = Me.DeepCopy() 'creates a deep copy
        ReDim Preserve Paramopts(ParamCount)
        Paramopts(ParamCount) = Objcopy

        Return Paramopts
    End Function
#End Region

#Region "WeekAllocation"
    Public Sub WeekDate(ByVal options() As ParamJobWorkAnalysis)
        If options Is Nothing Then Exit Sub
        Dim opt As ParamJobWorkAnalysis

    End Sub
#End Region

#Region " Gets result for every single option in the array"
    ''' <summary>
    ''' Calls the shared DisplayJWA, so no instance state of this class is read.
    ''' </summary>
    Private Function DataGenerate(ByVal options As ParamJobWorkAnalysis) As Collection.BalanceSheet.Data
        Dim p As BELMEVEL.Reports.ParamJobWorkAnalysis
        p = options
        ''' Function for generating the DataSet for ProfitLoss is called here and on completion the DataSet is retured back to the initiator Function "GenarateMergeData()" 
        ''' for merging the DataSets returned from the different Options. Then the Final Merged DataSet is returned to the user  
        Return ParamJobWorkAnalysis.DisplayJWA(options)

    End Function
#End Region

End Class
