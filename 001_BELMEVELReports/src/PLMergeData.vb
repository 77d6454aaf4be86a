Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports BELMEVEL.Reports.Collection.BalanceSheet

<Serializable()> Public Class PLMergeData
    Inherits BaseMergeData

#Region " Private member variable "
    ''' <summary>
    ''' One ParamProfitLoss per report column. ResetDisplayOptions rebuilds this array from
    ''' DisplayOptions.
    ''' </summary>
    Private options() As ParamProfitLoss
    Private mDisplayOptions As ParamProfitLoss
#End Region

#Region "NEW"
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

    Public Property DisplayOptions() As ParamProfitLoss
        Get
            Return mDisplayOptions
        End Get
        Set(ByVal Value As ParamProfitLoss)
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
            For Each opt As ParamProfitLoss In options
                options(i) = opt.RemoveColumn(columnid)
                i = i + 1
            Next
        End If
    End Sub
#End Region

#Region " Returns the options"
    Public Function GetDisplayOptions() As ParamProfitLoss()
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
    Private Function DeepCopy() As ParamProfitLoss
        Dim st As Stream
        Dim bf As BinaryFormatter = New BinaryFormatter()
        Dim objDeepCopy As ParamProfitLoss

        st = New MemoryStream()
        bf.Serialize(st, DisplayOptions.GetClone)

        st.Seek(0, SeekOrigin.Begin)
        objDeepCopy = CType(bf.Deserialize(st), ParamProfitLoss)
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

#Region "Regenerates the whole thing again"
    Public Sub DoDisplay()
        GenarateMergeData()
    End Sub
#End Region

#Region "DoWork"
    Public Function DoWork() As Collection.BalanceSheet.Data
        Dim data As New Collection.BalanceSheet.Data

        ' options must not be Nothing, since For Each over Nothing raises NullReferenceException.
        For Each param As ParamProfitLoss In options
            ''Merge data of individual Paramoption with the function specified below.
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
        For Each param As ParamProfitLoss In options
            Dim newOption As New ParamProfitLoss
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
    Private Function Display() As ParamProfitLoss()
        'Returns an object with options for Columns defined from date(s) entered by the user
        Dim ParamCount As Integer = 0
        Dim Paramopts(), Objcopy As ParamProfitLoss

        Objcopy = Me.DeepCopy() 'creates a deep copy
        ReDim Preserve Paramopts(ParamCount)
        Paramopts(ParamCount) = Objcopy

        Return Paramopts
    End Function
#End Region

#Region "WeekAllocation"
    Public Sub WeekDate(ByVal options() As ParamProfitLoss)
        If options Is Nothing Then Exit Sub
        Dim opt As ParamProfitLoss

    End Sub
#End Region

#Region " Gets result for every single option in the array"
    ''' <summary>
    ''' Calls the shared DisplayPL, so no instance state of this class is read.
    ''' </summary>
    Private Function DataGenerate(ByVal options As ParamProfitLoss) As Collection.BalanceSheet.Data
        Dim p As BELMEVEL.Reports.ParamProfitLoss
        p = options

        ''' Function for generating the DataSet for ProfitLoss is called here and on completion the DataSet is retured back to the initiator Function "GenarateMergeData()" 
        ''' for merging the DataSets returned from the different Options. Then the Final Merged DataSet is returned to the user  
        Return ParamProfitLoss.DisplayPL(options)

    End Function
#End Region

#Region "GrandTotal"
    Public Function GetTotal() As Decimal()
    End Function

#End Region

End Class
