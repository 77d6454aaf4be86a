''' <summary>
''' Event data raised when a master record is saved, identifying the window and the save mode.
''' </summary>
Public Class MasterSaveEventArgs
    Inherits EventArgs

    Public WindowID As String
    Public Mode As eSaveModeType
    Public ID As Integer
    ''' <summary>The master saved, the list it is shown under, the value that list had, and the new name.</summary>
    Public MasterName As String
    Public UnderView As String
    Public ChangeAgent As String
    Public NewValue As String
    ''' <summary>Set when the save was cancelled; the after-save steps then do nothing.</summary>
    Public Cancel As Boolean
    ''' <summary>The kind of row the save made (a new master or a changed one).</summary>
    Public TransactionType As eSaveModeType
    ''' <summary>A saved voucher: its ID, date, cheque, narration and total, and the accounting
    ''' allocation written for it; Success tells the save went through.</summary>
    Public VouchersID As Integer
    Public VoucherDate As Date
    Public ChqNo As String
    Public ChqDate As Date
    Public Narration As String
    Public Amount As Decimal
    Public AccountingAllocationID As Integer
    Public Success As Boolean
    ''' <summary>A saved voucher as the voucher screens read it: its document ID, transaction ID and
    ''' number, and the IDs of all vouchers the save wrote.</summary>
    Public DocID As Integer
    Public TransactionID As Integer
    Public VoucherNumber As String
    Public SavedIDs As New List(Of Integer)
    ''' <summary>Whether the screen's state was saved, and whether the save was the server's.</summary>
    Public SaveState As Boolean
    Public IsServerSave As Boolean
    ''' <summary>Set when the saved master is a stock item (then StockItem is it).</summary>
    Public IsItemMaster As Boolean
    Public StockItem As Object
    ''' <summary>The business rule the saved object broke, NO_ERROR when none.</summary>
    Public FunctionalException As ENUM_FUNCTIONAL_EXCEPTIONS

    Public Sub New()
    End Sub

    Public Sub New(ByVal sWindowID As String, ByVal eMode As eSaveModeType)
        WindowID = sWindowID
        Mode = eMode
    End Sub

    ''' <summary>A voucher that was saved.</summary>
    Public Sub New(ByVal iVouchersID As Integer, ByVal sChqNo As String, ByVal dChqDate As Date, ByVal dVoucherDate As Date, ByVal sNarration As String, ByVal dAmount As Decimal)
        VouchersID = iVouchersID
        ChqNo = sChqNo
        ChqDate = dChqDate
        VoucherDate = dVoucherDate
        Narration = sNarration
        Amount = dAmount
        Success = True
    End Sub

    Public Sub New(ByVal sWindowID As String, ByVal eMode As eSaveModeType, ByVal iID As Integer)
        ' Chains to the two-argument constructor, so WindowID and Mode are set the same way in
        ' both overloads.
        MyClass.New(sWindowID, eMode)
        ID = iID
    End Sub

End Class
