' Keeps the display settings for the monthly ledger summary. It holds one edited
' ParamLedgerMonthlySummary (DisplayOptions) and an array of per-column options derived from it.
' UpdateDisplayOptions rebuilds the array through DisplayOptions.UpdateList, RemoveColumn replaces
' each entry in place, and GetData hands a report whatever DoWork builds. DisplayOptions must be
' set before UpdateDisplayOptions or DeepCopy runs, because both dereference it.
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

<Serializable()> Public Class LedgerMonthlySummaryData
    Inherits BaseMonthlySummaryMerge

    ''' <summary>
    ''' Stays Nothing until UpdateDisplayOptions assigns it. Until then RemoveColumn skips its loop
    ''' and GetDisplayOptions returns Nothing.
    ''' </summary>
    Private options() As ParamLedgerMonthlySummary
    Private mDisplayOptions As ParamLedgerMonthlySummary

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property DisplayOptions() As ParamLedgerMonthlySummary
        Get
            Return mDisplayOptions
        End Get
        Set(ByVal Value As ParamLedgerMonthlySummary)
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
        ' i moves in step with the For Each, so each slot receives what its own option's
        ' RemoveColumn returns. The array keeps its length.
        Dim i As Integer = 0
        If Not options Is Nothing Then
            For Each opt As ParamLedgerMonthlySummary In options
                options(i) = opt.RemoveColumn(columnid)
                i = i + 1
            Next
        End If
    End Sub
#End Region

#Region " Returns the options"
    Public Function GetDisplayOptions() As ParamLedgerMonthlySummary()
        Return options
    End Function
#End Region

#Region " Update the ParamOptions "
    Public Sub UpdateDisplayOptions()
        ' The current array goes into UpdateList, and the array it returns replaces this one
        ' outright rather than being merged into it.
        options = DisplayOptions.UpdateList(options)
    End Sub
#End Region

#Region " Add a column to the current options"
    Public Overrides Sub AddColumn()

    End Sub
#End Region

    Public Sub DoDisplay()

    End Sub

    ''' <summary>The merged monthly rows (DoWork), for a report that is handed this as its data builder.</summary>
    Public Function GetData() As Object
        ' Each call runs DoWork again, so nothing is cached between calls.
        Return DoWork()
    End Function

#Region "DoWork"
    Public Function DoWork() As Collection.MonthlySummary.MainRow

    End Function
#End Region

#Region " Generartes data from all the accounts "
    Public Sub GenarateMergeData()

    End Sub
#End Region

#Region " Deep copies arraylist "
    Private Function DeepCopy() As ParamLedgerMonthlySummary
        Dim st As Stream
        Dim bf As BinaryFormatter = New BinaryFormatter()
        Dim objDeepCopy As ParamLedgerMonthlySummary

        ' The clone is serialized into a memory stream and read back, which gives a copy that
        ' shares no objects with DisplayOptions.
        st = New MemoryStream()
        bf.Serialize(st, DisplayOptions.GetClone)

        ' Deserialize reads from the current position, which is the end of the stream after
        ' Serialize, so the stream must be rewound first.
        st.Seek(0, SeekOrigin.Begin)
        objDeepCopy = CType(bf.Deserialize(st), ParamLedgerMonthlySummary)
        st.Close()

        Return objDeepCopy
    End Function
#End Region

#Region " Display() - Makes the deep copies of the options "
    Private Function Display() As ParamLedgerMonthlySummary()

    End Function
#End Region

#Region "Week Allocation"
    Private Sub WeekDate(ByVal options() As ParamLedgerMonthlySummary)
        If options Is Nothing Then Exit Sub
        Dim opt As ParamLedgerMonthlySummary

    End Sub
#End Region

#Region " Gets result for every single option in the array"
    Private Function DataGenerate(ByVal options As ParamLedgerMonthlySummary) As Collection.MonthlySummary.MainRow


    End Function
#End Region

#Region " Merge Table "
    Protected Overrides Sub Merge(ByVal data As Global.BELMEVEL.Reports.Collection.MonthlySummary.MainRow)

    End Sub

#End Region
End Class
