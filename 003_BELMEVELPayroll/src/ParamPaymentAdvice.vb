' Carries the selection for a payment advice: an employee class, an employee, a bank ledger, a
' StartDate–EndDate period and a separate PrintFrom–PrintTo range. Each value sits in its own
' private field and is returned exactly as assigned. Unlike the other option classes, it does not
' inherit ReportOptions. It implements the IReportOptions members ReportCaption and
' SetDisplayFormat itself, which it must do because IParamPaymentAdvice brings that interface with
' it. Nothing here checks that a start date precedes its end date.
Imports VS = DRADEREL.VSCenter
''' -----------------------------------------------------------------------------
''' Project	 : BELMEVEL.Payroll
''' Class	 : ParamPaymentAdvice
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' Options class to store the code for the PaymentAdvice Report.
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------

Public Class ParamPaymentAdvice : Implements IParamPaymentAdvice

#Region "Private Variables..."
    ''' <summary>
    ''' Backing fields. Until they are assigned, the Integer IDs are 0 and the Date fields are
    ''' Date.MinValue, and callers receive those values unchanged.
    ''' </summary>
    Private mEmployeeClassID As Integer
    Private mEmployeeID As Integer
    Private mEndDate As Date
    Private mPrintFrom As Date
    Private mPrintTo As Date
    Private mStartDate As Date
    Private mBankLedgerID As Integer
#End Region

#Region "Funcations and variables related to IParamPaymentadvice"
    Public Property EmployeeClassID() As Integer Implements IParamPaymentAdvice.EmployeeClassID
        Get
            Return mEmployeeClassID
        End Get
        Set(ByVal value As Integer)
            mEmployeeClassID = value
        End Set
    End Property
    Public Property EmployeeID() As Integer Implements IParamPaymentAdvice.EmployeeID
        Get
            Return mEmployeeID
        End Get
        Set(ByVal value As Integer)
            mEmployeeID = value
        End Set
    End Property
    Public Property EndDate() As Date Implements IParamPaymentAdvice.EndDate
        Get
            Return mEndDate
        End Get
        Set(ByVal value As Date)
            mEndDate = value
        End Set
    End Property
    Public Property PrintFrom() As Date Implements IParamPaymentAdvice.PrintFrom
        Get
            Return mPrintFrom
        End Get
        Set(ByVal value As Date)
            mPrintFrom = value
        End Set
    End Property
    Public Property PrintTo() As Date Implements IParamPaymentAdvice.PrintTo
        Get
            Return mPrintTo
        End Get
        Set(ByVal value As Date)
            mPrintTo = value
        End Set
    End Property
    Public Property StartDate() As Date Implements IParamPaymentAdvice.StartDate
        Get
            Return mStartDate
        End Get
        Set(ByVal value As Date)
            mStartDate = value
        End Set
    End Property
    Public Property BankLedgerID() As Integer Implements IParamPaymentAdvice.BankLedgerID
        Get
            Return mBankLedgerID
        End Get
        Set(ByVal value As Integer)
            mBankLedgerID = value
        End Set
    End Property
#End Region

#Region "Public Methods..."
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Because this implementation is Private, it can be called only through an IParamPaymentAdvice
    ''' reference, not on a ParamPaymentAdvice variable.
    ''' </summary>
    Private Sub IParamPaymentAdvice_Reset() Implements IParamPaymentAdvice.Reset


    End Sub

#End Region


    ''' <summary>
    ''' This is an auto-implemented property with a hidden backing field, so the caption is Nothing
    ''' until a caller sets it.
    ''' </summary>
    Public Property ReportCaption() As String Implements IReportOptions.ReportCaption

    ''' <summary>
    ''' The column is switched to numeric formatting, so the grid applies format as a .NET numeric
    ''' format string. For example, "n2" shows 1234.5 as 1,234.50 under a culture that uses comma
    ''' grouping.
    ''' </summary>
    Public Sub SetDisplayFormat(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal format As String, ByVal currencySymbol As String) Implements IReportOptions.SetDisplayFormat
        column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        column.DisplayFormat.FormatString = format
    End Sub
End Class
