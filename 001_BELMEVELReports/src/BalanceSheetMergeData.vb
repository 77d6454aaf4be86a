Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports BELMEVEL.Reports.DoubleEntry


''' <summary>
''' Balance sheet merge, holding one ParamBalanceSheet per merged column in options.
''' </summary>
<Serializable()> Public Class BalanceSheetMergeData
    Inherits BaseMergeData

    Private options As ParamBalanceSheet()
    Private mDisplayOptions As ParamBalanceSheet


    Public Property DisplayOptions() As ParamBalanceSheet
        Get
            Return mDisplayOptions
        End Get
        Set(ByVal Value As ParamBalanceSheet)
            mDisplayOptions = Value
        End Set
    End Property


    Public Sub RemoveColumn(ByVal columnid As String)
    End Sub

    ''' <summary>
    ''' Returns the same array that is reset next, so the caller gets elements already passed
    ''' through Reset.
    ''' </summary>
    Public Function GetDisplayOptions() As ParamBalanceSheet()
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

    Private Function DeepCopy() As ParamBalanceSheet

    End Function


    Public Sub UpdateDisplayOptions()

        Dim i As Integer

        DisplayOptions = New ParamBalanceSheet

        'Add the Columns
        ReDim Preserve options(0)

        ' ReDim Preserve above trims the array to one slot, so only the first column's options
        ' remain.
        options(0) = DeepCopy()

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


    Private Function Display() As ParamBalanceSheet()

    End Function

    'Sets all the dates in the Display Options array
    Public Sub WeekDate(ByVal options As ParamBalanceSheet())

    End Sub

    Private Function DataGenerate(ByVal options As ParamBalanceSheet) As Data

    End Function

    Protected Overloads Overrides Sub Merge(ByVal data As Data)
    End Sub

End Class
