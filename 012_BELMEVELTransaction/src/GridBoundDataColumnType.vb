Namespace Global.DRADEREL.SmartList
    ''' <summary>The voucher field a grid column is bound to. Guess: only BilledQuantity is read.</summary>
    Public Enum GridBoundDataColumnType
        None = 0
        ActualQuantity = 1
        BilledQuantity = 2
        Rate = 3
        Amount = 4
    End Enum
End Namespace
