Namespace Global.DRADEREL
    ''' <summary>Names the stock journal screen uses with the DRADEREL voucher model.</summary>
    Public Module StockJournalNames
        ''' <summary>The batch name of the default batch line of a batch-less item.</summary>
        Public Const CConst_DefaultPrimaryBatchname As String = "Primary Batch"

        ''' <summary>What a row of the godown/batch list is. Guess: only IsBatch is read.</summary>
        Public Enum eParticulars
            IsGodown = 1
            IsBatch = 2
        End Enum
    End Module
End Namespace
