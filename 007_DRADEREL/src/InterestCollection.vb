' Holds the interest terms of one interest line (dates, rate, style, balance type, rounding) and
' its name and amount as plain auto-properties, with no checks or calculations, and exposes all
' but two of them through IInterestCollection.
Imports BELMEVEL

''' <summary>
''' Interest worked out on a bill or ledger of a voucher line: the interest terms and the amount.
''' </summary>
<Serializable()> Public Class InterestCollection
    Inherits BaseChildEntity
    Implements IInterestCollection

    Public Property InterestApplFrom As Integer Implements IInterestCollection.InterestApplFrom
    Public Property InterestApplOn As eApplOn Implements IInterestCollection.InterestApplOn
    Public Property InterestBalanceType As eBalanceType Implements IInterestCollection.InterestBalanceType
    Public Property InterestFromDate As Date Implements IInterestCollection.InterestFromDate
    Public Property InterestFromType As eFromType Implements IInterestCollection.InterestFromType
    Public Property InterestRate As Decimal Implements IInterestCollection.InterestRate
    Public Property InterestStyle As eStyle Implements IInterestCollection.InterestStyle
    Public Property InterestToDate As Date Implements IInterestCollection.InterestToDate
    Public Property RoundLimit As Decimal Implements IInterestCollection.RoundLimit
    Public Property RoundType As eRoundingMethods Implements IInterestCollection.RoundType
    Public Property Name As String Implements IInterestCollection.Name
    Public Property Amount As Decimal Implements IInterestCollection.Amount
    ''' <summary>
    ''' LedgerID and Billtype are the only members outside IInterestCollection, so code that holds
    ''' the object through that interface cannot read or set them; the InterestCollections insert
    ''' also has LedgerID and BillType columns.
    ''' </summary>
    Public Property LedgerID As Integer
    Public Property Billtype As eBillType

End Class
