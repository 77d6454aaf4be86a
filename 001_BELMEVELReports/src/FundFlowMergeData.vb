Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports tr = BELMEVEL.Reports.Data.FundFlowTableAdapters

<Serializable()> Public Class FundFlowMergeData
    Inherits BaseMergeData

#Region " Private member variable "
    ''' <summary>
    ''' One ParamFundFlow per report column. ResetDisplayOptions rebuilds this array from
    ''' DisplayOptions.
    ''' </summary>
    Private options() As ParamFundFlow
    Private mDisplayOptions As ParamFundFlow
#End Region


#Region "public constructor"
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

    Public Property DisplayOptions() As ParamFundFlow
        Get
            Return mDisplayOptions
        End Get
        Set(ByVal Value As ParamFundFlow)
            mDisplayOptions = Value
        End Set
    End Property
#Region "Remove column"
    ''' <summary>
    ''' Invokes mothods to remove the column from DisplayOptions
    ''' </summary>
    ''' <returns>void</returns>
    ''' <remarks></remarks>
    Public Sub RemoveColumn(ByVal columnid As String)
        ' For Each gives no index, so i tracks the slot to replace. When options is Nothing,
        ' nothing happens.
        Dim i As Integer = 0
        If Not options Is Nothing Then
            For Each opt As ParamFundFlow In options
                options(i) = opt.RemoveColumn(columnid)
                i = i + 1
            Next
        End If
    End Sub
#End Region
#Region " Returns the options"
    Public Function GetDisplayOptions() As ParamFundFlow()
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

#Region " Deep copies ParamFundFlow object from ParamFundFlow"
    ''' <summary>
    ''' The BinaryFormatter round trip gives a copy that shares no objects with DisplayOptions, so
    ''' every referenced type must be serializable. Rewinding to 0 is needed before Deserialize.
    ''' </summary>
    Private Function DeepCopy() As ParamFundFlow
        Dim st As Stream
        Dim bf As BinaryFormatter = New BinaryFormatter()
        Dim objDeepCopy As ParamFundFlow

        st = New MemoryStream()
        bf.Serialize(st, DisplayOptions.GetClone)

        st.Seek(0, SeekOrigin.Begin)
        objDeepCopy = CType(bf.Deserialize(st), ParamFundFlow)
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
#Region "DoDisplay()"
    Public Sub DoDisplay()
        GenarateMergeData()
    End Sub
#End Region
#Region "DoWork()"
    Public Function DoWork() As Collection.BalanceSheet.Data
        Dim data As New Collection.BalanceSheet.Data

        ' options must not be Nothing, since For Each over Nothing raises NullReferenceException.
        For Each param As ParamFundFlow In options
            ''Merge data of individual Paramoption with the function specified below.
            Merge(data)
        Next

        Return data
    End Function
#End Region

#Region " Merge individual row "
    Protected Overrides Sub Merge(ByVal data As BELMEVEL.Reports.Collection.BalanceSheet.Data)
    End Sub
#End Region

#Region " Generartes data from all the accounts "
    Public Sub GenarateMergeData()
        For Each param As ParamFundFlow In options
            Dim newOption As New ParamFundFlow
            Dim dt As DataTable
            ' Each param gets its serial number before its data is generated and merged.
            param.GenerateSerialNumber()

            Merge(DataGenerate(param))
        Next
    End Sub
#End Region

#Region " Display() - Makes the deep copies of the options "
    ''' <summary>
    ''' Always returns a one-element array. ReDim Preserve on an unallocated array just creates it.
    ''' </summary>
    Private Function Display() As ParamFundFlow()
        'Returns an object with options for Columns defined from date(s) entered by the user
        Dim ParamCount As Integer = 0
        Dim Paramopts(), Objcopy As ParamFundFlow

        Objcopy = Me.DeepCopy() 'creates a deep copy
        ReDim Preserve Paramopts(ParamCount)
        Paramopts(ParamCount) = Objcopy

        Return Paramopts
    End Function
#End Region

#Region "WeekAllocation"
    Private Sub WeekDate(ByVal options() As ParamFundFlow)
        If options Is Nothing Then Exit Sub
        Dim opt As ParamFundFlow

    End Sub
#End Region

#Region "DataGenerate(),gets result for every single"
    ''''''''''' Generates the Datset for whole of the Report and returns it back
    Private Function DataGenerate(ByVal options As ParamFundFlow) As Collection.BalanceSheet.Data
        ''' Function for generating the DataSet for FundFlow is called here and on completion the DataSet is retured back to the initiator Function "GenarateMergeData()" 
        ''' for merging the DataSets returned from the different Options. Then the Final Merged DataSet is returned to the user
        Return options.GetData
    End Function

#End Region

End Class
