' Define the four record shapes used for ETDS files: a file header, a batch header, challan detail
' rows and deductee detail rows, each Serializable. Every class offers a parameterless constructor
' and one that takes a raw record string. Each declares ToString with Shadows, so it replaces
' Object.ToString only when called through the record's own type; through an Object reference the
' inherited version runs.
#Region "File Header Record"
<Serializable()> _
Public Class FileHeaderRecord
    ''' <summary>
    ''' Only FileHeaderRecord and ChallanDetailRecord hide their line number behind a property; the
    ''' other two expose it as a public Decimal field.
    ''' </summary>
    Private mLineNumber As Integer

    Public RecordType As String
    Public FileType As String
    Public UploadType As Enums.eUploadTypes
    Public FileCreationDate As Date
    Public FileSequenceNumber As String
    Public TANOfDeductor As String
    Public NumberOfBatches As Integer

    Public Property LineNumber() As Integer
        Get
            Return mLineNumber
        End Get
        Set(ByVal Value As Integer)
            mLineNumber = Value
        End Set
    End Property

    Public Sub New()
    End Sub
    Public Sub New(ByVal record As String)
    End Sub
    ''' <summary>
    ''' Shadows rather than Overrides: String.Format, string concatenation and debugger displays
    ''' that go through Object reach the base ToString, not this one.
    ''' </summary>
    Public Shadows Function ToString() As String
        Return Nothing
    End Function
End Class

#End Region


#Region "Batch header record"
<Serializable()> _
Public Class BatchHeaderRecord
    ''' <summary>
    ''' Line, batch and count fields are Decimal, whereas the years, the state code and the two
    ''' trailing numbers are Integer.
    ''' </summary>
    Public LineNumber As Decimal
    Public RecordType As String
    Public BatchNumber As Decimal
    Public CountofChallan_transfervoucherRecords As Decimal
    Public CountofDeducteeRecords As Decimal
    Public FormNumber As String
    Public Filler1 As String
    Public TANofDeductor As String
    Public PANofDeductor As String
    Public AssessmentYear As Integer
    Public FinancialYear As Integer
    Public NameofDeductor As String
    Public DeductorsAddress1 As String
    Public DeductorsAddress2 As String
    Public DeductorsAddress3 As String
    Public DeductorsAddress4 As String
    Public DeductorsAddress5 As String
    ''' <summary>
    ''' The state is held as an Integer code rather than as a name.
    ''' </summary>
    Public DeductorsState As Integer
    Public DeductorsPincode As String
    Public ChangeofAddressofDeductorsincelastReturn As Boolean
    Public StatusofDeductor As String
    Public ReturnPeriodicity As String
    Public NameofthePersonresponsiblefordeduction As String
    Public DesignationofthePersonResponsibleforDeduction As String
    Public TotalAmountoftaxdepositedasperChallanAnnexure As Decimal
    Public TotalAmountoftaxdeductedasperDeducteeAnnex As Decimal
    Public Filler2 As Integer
    Public Filler3 As String
    Public AcknowledgmentNumberofTANApplication As Integer
    Public ProvisionalReceiptNumberoftheoriginalreturn As Integer

    Public Sub New()
    End Sub
    Public Sub New(ByVal record As String)
    End Sub
    Public Shadows Function ToString() As String
        Return Nothing
    End Function

End Class
#End Region

#Region "Challan Detail Record"
<Serializable()> _
Public Class ChallanDetailRecord
    ''' <summary>
    ''' The backing field is Decimal but the property is Integer. The getter's implicit
    ''' Decimal-to-Integer narrowing needs Option Strict Off, and since the only writer shown is the
    ''' Integer setter, the value read back is always whole.
    ''' </summary>
    Private mLineNumber As Decimal
    Public RecordType As String
    Public BatchNumber As Decimal
    Public Challan_DetailRecordNumber As Decimal
    Public Section As String
    Public AmountofTDS As Decimal
    Public AmountofSurcharge As Decimal
    Public AmountofEducationCess As Decimal
    Public AmountofInterest As Decimal
    Public Amount_Others As Decimal
    Public TotalTaxDeposited As Decimal
    Public Cheque_DDno As String
    Public BSRCode As String
    ''' <summary>
    ''' The deposit date is an Integer here, while DeducteeDetailRecord keeps its dates as strings,
    ''' so date handling differs between the two record kinds.
    ''' </summary>
    Public Dateonwhichtaxdeposited As Integer
    Public TransferVoucher_ChallanserialNogivenbybank As String
    ''' <summary>
    ''' A Boolean flag, whereas DeducteeDetailRecord carries its book-entry information as a String.
    ''' </summary>
    Public WhetherTDSdepositedbybookentry As Boolean
    Public Filler4 As String
    Public AmountOfAddlEducationCess As Decimal

    Public Property LineNumber() As Integer
        Get
            Return mLineNumber
        End Get
        Set(ByVal Value As Integer)
            mLineNumber = Value
        End Set
    End Property

    Public Sub New()
    End Sub
    Public Sub New(ByVal record As String)
    End Sub

    Public Shadows Function ToString() As String
        Return Nothing
    End Function
End Class
#End Region

#Region "DeducteeDetailRecord"
<Serializable()> _
Public Class DeducteeDetailRecord
    ''' <summary>
    ''' A public Decimal field, unlike the Integer LineNumber property of FileHeaderRecord.
    ''' </summary>
    Public LineNumber As Decimal
    Public RecordType As String
    Public BatchNumber As Decimal
    Public Deductee_DetailRecordNumber As Decimal
    Public Section As String
    Public DeducteeCode As String
    Public PermanentAccountNumberofdeductee As String
    Public NameofDeductee As String
    Public DeducteesAddress1 As String
    Public DeducteesAddress2 As String
    Public DeducteesAddress3 As String
    Public DeducteesAddress4 As String
    Public DeducteesAddress5 As String
    Public DeducteesState As Integer
    Public DeducteesPIN As String
    Public Filler5 As Decimal
    Public AmountofPayment As Decimal
    Public DateonwhichAmountpaid_credited As String
    Public Paidbybookentryorotherwise As String
    ''' <summary>
    ''' Rate is Decimal, so fractional rates are kept exactly, without binary floating-point
    ''' rounding.
    ''' </summary>
    Public Rateatwhichtaxdeducted As Decimal
    Public Filler6 As String
    Public Amountoftaxdeducted As Decimal
    Public Dateonwhichtaxdeducted As String
    Public Bank_BranchCode As String
    Public DateonwhichtaxpaidtothecreditofCentralGovt As String
    Public BankChallanNo_TransferVoucherNo As String
    Public DateoffurnishingTaxDeductionCertificate As String
    Public ReasonforNon_deduction_LowerDeductionifany As String
    Public Filler7 As Decimal

    Public Sub New()
    End Sub
    Public Sub New(ByVal record As String)
    End Sub
    Public Shadows Function ToString() As String
        Return Nothing
    End Function
End Class
#End Region
