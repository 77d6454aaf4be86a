Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports BELMEVEL.Reports.DoubleEntry


''' <summary>
''' Cash flow merge, holding one ParamCashFlow per merged column in options.
''' </summary>
<Serializable()> Public Class CashFlowMergeData
    Inherits BaseMergeData

    Private options As ParamCashFlow()
    Private mDisplayOptions As ParamCashFlow


    Public Property DisplayOptions() As ParamCashFlow

        Get
            Return mDisplayOptions
        End Get
        Set(ByVal Value As ParamCashFlow)
            mDisplayOptions = Value
        End Set
    End Property


    Public Sub RemoveColumn(ByVal columnid As String)
    End Sub


    ''' <summary>
    ''' Returns the same array that is reset next, so the caller gets elements already passed
    ''' through Reset.
    ''' </summary>
    Public Function GetDisplayOptions() As ParamCashFlow()
        GetDisplayOptions = options
        ResetDisplayOptions()
    End Function

    Public Sub ResetDisplayOptions()
        Dim i As Integer

        ' A Nothing options array throws NullReferenceException here.
        For i = 0 To options.Length - 1
            options(i).Reset()
        Next i

    End Sub

    Public Sub UpdateDisplayOptions()

    End Sub

    Public Overrides Sub AddColumn(ByVal startDate As Date, ByVal endDate As Date, ByVal companyKey As Integer)


    End Sub

    Public Sub DoDisplay()

        options = Display()

    End Sub

    Public Function DoWork() As Data

    End Function

    Public Sub GenarateMergeData()

    End Sub

    Public Function GetNettFlow() As Decimal()

    End Function

    Private Function DeepCopy() As ParamCashFlow

    End Function


    Private Function Display() As ParamCashFlow()

    End Function

    Private Sub WeekDate()

    End Sub


    Private Function DataGenerate(ByVal options As ParamCashFlow) As Data

    End Function

    Protected Overrides Sub Merge(ByVal data As Data)
    End Sub

End Class
