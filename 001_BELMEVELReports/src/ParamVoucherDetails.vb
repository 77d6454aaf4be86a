''' <summary>
''' Options for the depreciation voucher-details report: the ledger, the window ID and a Type byte.
''' GetData passes this instance to a new DepreciationVoucherData, which reads only LedgerID, and
''' casts the result to a DataTable.
''' </summary>
<Serializable()> _
Public Class ParamVoucherDetails
    Inherits ReportOptionsBase
    Implements IParamVoucherDetails

    Private mWindowID As String

    ''' <summary>
    ''' Int32 here, while ParamDepreciation keeps LedgerID as a String. frmDepreciation's drill-down
    ''' assigns a grid row's Tag to this property, so the conversion happens on assignment.
    ''' </summary>
    Private mLedgerID As Int32
    Private mType As Byte

    Public Property WindowID() As String Implements IParamVoucherDetails.WindowID
        Get
            Return mWindowID
        End Get
        Set(ByVal Value As String)
            mWindowID = Value
        End Set
    End Property

    Public Property LedgerID() As Int32 Implements IParamVoucherDetails.LedgerID
        Get
            Return mLedgerID
        End Get
        Set(ByVal Value As Int32)
            mLedgerID = Value
        End Set
    End Property

    Public Property Type() As Byte Implements IParamVoucherDetails.Type
        Get
            Return mType
        End Get
        Set(ByVal Value As Byte)
            mType = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

    End Sub

    Public Overrides Sub Reset()
        MyBase.Reset()
    End Sub

    ''' <summary>
    ''' The vouchers of LedgerID with their depreciation: LedgerID, VoucherDate, Amount, TotalDays,
    ''' Rate and Depreciation, as the voucher-details screen reads them, built by
    ''' DepreciationVoucherData.
    ''' </summary>
    Public Function GetData() As DataTable
        Dim data As New DepreciationVoucherData
        data.DisplayOptions = Me
        ' CType throws InvalidCastException if the data object returns anything other than a
        ' DataTable or Nothing.
        Return CType(data.GetData(), DataTable)
    End Function


End Class
