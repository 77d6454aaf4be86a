Imports BELMEVEL
Imports System.Text
Imports System.Xml
Imports System.Xml.XPath
Imports System.Globalization

''' <summary>
''' This class is used to primarily handle the TaxBillAllocations Entity, which among other properties, Contains the details of a Type of Duty for tax vouchers.
''' This class implements the ITaxBillAllocation interface.
''' </summary>
<Serializable()> Public Class TaxBillAllocation
    Inherits BaseChildEntity
    Implements ITaxBillAllocation

    ' Bill-wise service tax (frmServiceTaxBillwiseDetails): the bill the tax is set against.
    Public Property BillRefID As Integer
    Public Property Number As Integer
    Public Property DebitAmount As Decimal
    Public Property CreditAmount As Decimal
    Public Property BillReference As String
    ''' <summary>New Ref, Agst Ref, On Account (RefType) or Transaction.</summary>
    Public Property TransactionType As String

#Region " Member Variables "

    ''' <summary>
    ''' Element name used by GetXML; set by the tag constructor or taken from the element in
    ''' LoadXML.
    ''' </summary>
    Private sTagName As String

    Private mAddlSurchargeAmount As Decimal
    Private mAmount As Decimal
    Private mBillType As eBillType
    Private mIsInputAvail As Boolean
    Private mName As String
    Private mSurchargeAmount As Decimal
    Private mTDSAddlSurcharge As Decimal
    Private mTDSSurcharge As Decimal
    Private mTDSTaxRate As Decimal
    Private mGrossAmount As Decimal
    Private mStPartyBill As String
    Private mStPartyLedger As String
    Private mStPartyLedgerID As Integer
    Private mExpenseAmount As Decimal
    Private mAssessableAmount As Decimal
    Private mBillDate As Date
    Private mCreditPeriodString As String
    Private mCreditPeriod As Date
    Private mTDSLedger As String
    Private Const hundred As Decimal = 100D
    Private Const oneHundred As Decimal = 100D

    ''' <summary>
    ''' The date tax rates are looked up for: the voucher's date, else today.
    ''' </summary>
    Private ReadOnly Property currentDate() As Date
        Get
            If ParentVoucher IsNot Nothing Then Return ParentVoucher.VoucherDate
            Return Date.Today
        End Get
    End Property
    Private mIncomeTax As Decimal
    Private mServiceTaxPartyAccount As ILedger
    Private mAddlEduSurchargeAmount As Decimal
    Private mTDSAddlEduSurcharge As Decimal

#End Region

#Region " Constructor(s) "

    ''' <summary>
    ''' sTagName stays Nothing until LoadXML sets it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal tagName As String)
        MyBase.New()
        sTagName = tagName
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Contains the latest TDSLedger for the TaxBillAllocations Object
    ''' </summary>
    ''' <value>TDSLedger is a string contains the name of the TDSLedger Account</value>
    ''' <returns>String</returns>
    Public Property TDSLedger() As String Implements ITaxBillAllocation.TDSLedger
        Get
            Return mTDSLedger
        End Get
        Set(ByVal value As String)
            If Not mTDSLedger = value AndAlso value IsNot Nothing Then
                ' Capped at 160 characters and ignores Nothing. This property is neither
                ' written by GetXML nor read by LoadXML.
                mTDSLedger = value.Substring(0, Math.Min(160, value.Length)) : MarkDirty()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest AddlSurchargeAmount for the TaxBillAllocations object
    ''' </summary>
    ''' <value>AddlSurchargeAmount is a Decimal for the AddlSurchargeAmount received for the TaxBillAllocations object</value>
    ''' <returns>Decimal</returns>
    Public Property AddlSurchargeAmount() As Decimal Implements ITaxBillAllocation.AddlSurchargeAmount
        Get
            Return mAddlSurchargeAmount
        End Get
        Set(ByVal value As Decimal)
            ' Like the other setters, this marks the object dirty only when the value actually
            ' changes.
            If mAddlSurchargeAmount <> value Then mAddlSurchargeAmount = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest AddlEduSurchargeAmount for the TaxBillAllocations object
    ''' </summary>
    ''' <value>AddlEduSurchargeAmount is a Decimal for the AddlEduSurchargeAmount received for the TaxBillAllocations object</value>
    ''' <returns>Decimal</returns>
    Public Property AddlEduSurchargeAmount() As Decimal Implements ITaxBillAllocation.AddlEduSurchargeAmount
        Get
            Return mAddlEduSurchargeAmount
        End Get
        Set(ByVal value As Decimal)
            If mAddlEduSurchargeAmount <> value Then mAddlEduSurchargeAmount = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest Amount for the taxBillAllocation object
    ''' </summary>
    ''' <value>Amount is a decimal Value for the taxBillAllocations object</value>
    ''' <returns>Decimal</returns>
    Public Property Amount() As Decimal Implements ITaxBillAllocation.Amount
        Get
            Return mAmount
        End Get
        Set(ByVal value As Decimal)
            If mAmount <> value Then mAmount = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest taxbillallocation BillType for the taxBillAllocation object
    ''' </summary>
    ''' <value>BillType is an eBillType Value for the taxBillAllocations object</value>
    ''' <returns>eBillType</returns>
    Public Property BillType() As eBillType Implements ITaxBillAllocation.BillType
        Get
            Return mBillType
        End Get
        Set(ByVal value As eBillType)
            If mBillType <> value Then mBillType = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest taxbillallocation Name for the taxBillAllocation object
    ''' </summary>
    ''' <value>Name is a String Value for the taxBillAllocations object</value>
    ''' <returns>String</returns>
    Public Property Name() As String Implements ITaxBillAllocation.Name
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            ' Unlike the other string setters, Name accepts Nothing and has no length cap.
            If mName <> value Then
                mName = value
                MarkDirty()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest SurchargeAmount for the taxBillallocations object
    ''' </summary>
    ''' <value>Amount is a Decimal Value for the taxBillAllocations object</value>
    ''' <returns>Decimal</returns>
    Public Property SurchargeAmount() As Decimal Implements ITaxBillAllocation.SurchargeAmount
        Get
            Return mSurchargeAmount
        End Get
        Set(ByVal value As Decimal)
            If mSurchargeAmount <> value Then mSurchargeAmount = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest TDSAddlSurcharge for the taxBillAllocations object
    ''' </summary>
    ''' <value>TDSAddlSurcharge is a decimal Value for the TDSAddlSurcharge</value>
    ''' <returns>Decimal</returns>
    Public Property TDSAddlSurcharge() As Decimal Implements ITaxBillAllocation.TDSAddlSurcharge
        Get
            Return mTDSAddlSurcharge
        End Get
        Set(ByVal value As Decimal)
            If mTDSAddlSurcharge <> value Then mTDSAddlSurcharge = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest TDSAddlEduSurcharge for the taxBillAllocations object
    ''' </summary>
    ''' <value>TDSAddlEduSurcharge is a decimal Value for the TDSAddlEduSurcharge</value>
    ''' <returns>Decimal</returns>
    Public Property TDSAddlEduSurcharge() As Decimal Implements ITaxBillAllocation.TDSAddlEduSurcharge
        Get
            Return mTDSAddlEduSurcharge
        End Get
        Set(ByVal value As Decimal)
            If mTDSAddlEduSurcharge <> value Then mTDSAddlEduSurcharge = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest TDSSurcharge for the taxBillAllocations object
    ''' </summary>
    ''' <value>TDSSurcharge is a decimal Value for the TDSSurcharge</value>
    ''' <returns>Decimal</returns>
    Public Property TDSSurcharge() As Decimal Implements ITaxBillAllocation.TDSSurcharge
        Get
            Return mTDSSurcharge
        End Get
        Set(ByVal value As Decimal)
            If mTDSSurcharge <> value Then mTDSSurcharge = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest TDSTaxRate for the taxBillAllocations object
    ''' </summary>
    ''' <value>TDSTaxRate is a decimal Value for the TDSTaxRate</value>
    ''' <returns>Decimal</returns>
    Public Property TDSTaxRate() As Decimal Implements ITaxBillAllocation.TDSTaxRate
        Get
            Return mTDSTaxRate
        End Get
        Set(ByVal value As Decimal)
            If mTDSTaxRate <> value Then mTDSTaxRate = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest ExpenseAmount for the taxBillAllocations object
    ''' </summary>
    ''' <value>ExpenseAmount is a decimal Value for the ExpenseAmount</value>
    ''' <returns>Decimal</returns>
    Public Property ExpenseAmount() As Decimal Implements ITaxBillAllocation.ExpenseAmount
        Get
            Return mExpenseAmount
        End Get
        Set(ByVal value As Decimal)
            If mExpenseAmount <> value Then mExpenseAmount = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest AssessableAmount for the taxBillAllocations object
    ''' </summary>
    ''' <value>Assessable Amount is a decimal Value for the AssessableAmount on which tax is to be calculated</value>
    ''' <returns>Decimal</returns>
    Public Property AssessableAmount() As Decimal Implements ITaxBillAllocation.AssessableAmount
        Get
            Return mAssessableAmount
        End Get
        Set(ByVal value As Decimal)
            If mAssessableAmount <> value Then mAssessableAmount = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the Latest Value for the GrossAmount applicable for the taxBillAllocation object
    ''' </summary>
    ''' <value>Gross Amount fro the taxBillAllocation object</value>
    ''' <returns>Decimal</returns>
    Public Property GrossAmount() As Decimal Implements ITaxBillAllocation.GrossAmount
        Get
            Return mGrossAmount
        End Get
        Set(ByVal value As Decimal)
            If mGrossAmount <> value Then mGrossAmount = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the Latest Value for the IncomeTax Allocated to the taxBillAllocation object
    ''' </summary>
    ''' <value>IncomeTax for the taxBillAllocation object</value>
    ''' <returns>Decimal</returns>
    Public Property IncomeTax() As Decimal Implements ITaxBillAllocation.IncomeTax
        Get
            Return mIncomeTax
        End Get
        Set(ByVal value As Decimal)
            ' IncomeTax is not part of the XML; only calculations in this class read it.
            If mIncomeTax <> value Then mIncomeTax = value : MarkDirty()
        End Set

    End Property

    ''' <summary>
    ''' Contains the Latest Value for the Service Tax Party Account
    ''' </summary>
    ''' <value>Ledger of the Service Tax Party</value>
    ''' <returns>ILedger</returns>
    Public Property ServiceTaxPartyAccount() As ILedger Implements ITaxBillAllocation.ServiceTaxPartyAccount
        Get
            Return mServiceTaxPartyAccount
        End Get
        Set(ByVal value As ILedger)
            ' Compared with Is, so a different ledger object for the same account still counts
            ' as a change. This reference is not written to the XML.
            If Not mServiceTaxPartyAccount Is value Then mServiceTaxPartyAccount = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the Latest Value for the Service Tax Party Bill for the taxBillAllocation object
    ''' </summary>
    ''' <value>the value that represents the Service tax Party Bill</value>
    ''' <returns>String</returns>
    Public Property StPartyBill() As String Implements ITaxBillAllocation.StPartyBill
        Get
            Return mStPartyBill
        End Get
        Set(ByVal value As String)
            ' Nothing is ignored, so once set this cannot return to Nothing; an empty string
            ' is allowed and GetXML then skips it.
            If Not mStPartyBill = value AndAlso value IsNot Nothing Then mStPartyBill = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the Latest Value for the Service Tax Party Ledger for the taxBillAllocation object
    ''' </summary>
    ''' <value>the value that represents the Service tax Party Account</value>
    ''' <returns>String</returns>
    Public Property StPartyLedger() As String Implements ITaxBillAllocation.StPartyLedger
        Get
            Return mStPartyLedger
        End Get
        Set(ByVal value As String)
            If Not mStPartyLedger = value AndAlso value IsNot Nothing Then mStPartyLedger = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the Latest StPartyLedgerID for the TaxbillAllocation object
    ''' </summary>
    ''' <value>StPartyLedgerID as the Integer Value of the StPartyLedger ID</value>
    ''' <returns>Integer</returns>
    Public Property StPartyLedgerID() As Integer Implements ITaxBillAllocation.StPartyLedgerID
        Get
            Return mStPartyLedgerID
        End Get
        Set(ByVal value As Integer)
            ' GetXML writes the id only when it is positive.
            If Not mStPartyLedgerID = value Then mStPartyLedgerID = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest BillDate for the TaxbillAllocation object
    ''' </summary>
    ''' <value>BillDate as the Date Value of the BillDate </value>
    ''' <returns>Date</returns>
    Public Property BillDate() As Date Implements ITaxBillAllocation.BillDate
        Get
            Return mBillDate
        End Get
        Set(ByVal value As Date)
            ' BillDate is not written by GetXML or read by LoadXML.
            If Not mBillDate = value Then mBillDate = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest CreditPeriod for the TaxbillAllocation object
    ''' </summary>
    ''' <value>CreditPeriod as the Date Value of the CreditPeriod </value>
    ''' <returns>Date</returns>
    Public Property CreditPeriod() As Date Implements ITaxBillAllocation.CreditPeriod
        Get
            Return mCreditPeriod
        End Get
        Set(ByVal value As Date)
            ' This Date is not serialized; the XML carries only CreditPeriodString, as C_PT.
            If Not mCreditPeriod = value Then mCreditPeriod = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' Contains the latest CreditPeriodString for the TaxbillAllocation object
    ''' </summary>
    ''' <value>CreditPeriodString as the String Value of the CreditPeriodString</value>
    ''' <returns>String</returns>
    Public Property CreditPeriodString() As String Implements ITaxBillAllocation.CreditPeriodString
        Get
            Return mCreditPeriodString
        End Get
        Set(ByVal value As String)
            ' C_PT is written when present, but it is not part of the all-empty test in
            ' GetXML, so an allocation holding only this string produces no XML.
            If Not mCreditPeriodString = value AndAlso value IsNot Nothing Then mCreditPeriodString = value : MarkDirty()
        End Set
    End Property

    ''' <summary>
    ''' This property is used to set or get the value for the IsInputAvail property. 
    ''' </summary>
    ''' <value> IsInputAvail is a variable of a Boolean type. A value of TRUE indicates the user has entered the tax amount, a
    ''' value of FALSE indicates the amount is to be calculated ( auto populated ).</value>
    ''' <returns> the IsInputAvail </returns>
    Public Property IsInputAvail() As Boolean Implements ITaxBillAllocation.IsInputAvail
        Get
            Return mIsInputAvail
        End Get
        Set(ByVal value As Boolean)
            If mIsInputAvail <> value Then mIsInputAvail = value : MarkDirty()
        End Set
    End Property

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Returns "" and sets ValidationErrorEventText when every tested field is at its default;
    ''' otherwise writes only non-default fields as children of sTagName.
    ''' </summary>
    Public Overrides Function GetXML() As String

        Dim sb As New StringBuilder

        If Amount = Decimal.Zero _
        AndAlso String.IsNullOrEmpty(Name) _
        AndAlso ExpenseAmount = Decimal.Zero _
        AndAlso AddlSurchargeAmount = Decimal.Zero _
        AndAlso AddlEduSurchargeAmount = Decimal.Zero _
        AndAlso AssessableAmount = Decimal.Zero _
        AndAlso BillType = Nothing _
        AndAlso GrossAmount = Decimal.Zero _
        AndAlso IsInputAvail = Nothing _
        AndAlso StPartyBill = Nothing _
        AndAlso StPartyLedger = Nothing _
        AndAlso StPartyLedgerID <= 0 _
        AndAlso SurchargeAmount = Decimal.Zero _
        AndAlso TDSAddlEduSurcharge = Decimal.Zero _
        AndAlso TDSAddlSurcharge = Decimal.Zero _
        AndAlso TDSSurcharge = Decimal.Zero _
        AndAlso TDSTaxRate = Decimal.Zero Then
            MyBase.ValidationErrorEventText = "TaxBilAllocation is InValid"
            Return ""
        Else
            sb.Append("<" & sTagName & ">" & vbNewLine)
            ' LoadXML matches children by name, so the order written here is not needed for
            ' reading them back.
            If (Not String.IsNullOrEmpty(CreditPeriodString)) Then sb.Append(FormatXMLValue("C_PT", CreditPeriodString, 0))
            If Amount <> 0 Then sb.Append(FormatXMLValue("C_T", Amount, 2))
            If Not String.IsNullOrEmpty(Name) Then sb.Append(FormatXMLValue("N_T", Name, 0))
            If ExpenseAmount <> 0 Then sb.Append(FormatXMLValue("E_A_T", ExpenseAmount))
            If AddlSurchargeAmount <> 0 Then sb.Append(FormatXMLValue("T_T_SA", AddlSurchargeAmount))
            If AddlEduSurchargeAmount <> 0 Then sb.Append(FormatXMLValue("T_T_ESA", AddlEduSurchargeAmount))
            If AssessableAmount <> 0 Then sb.Append(FormatXMLValue("A_A_T", AssessableAmount))
            ' CStr of an enum gives its number, for example "2", not its name; Enum.Parse in
            ' LoadXML accepts either form.
            If BillType <> Nothing Then sb.Append(FormatXMLValue("B_T_T", CStr(BillType)))
            If GrossAmount <> 0 Then sb.Append(FormatXMLValue("T_G_A_T", GrossAmount))
            If Not IsInputAvail = Nothing Then sb.Append(FormatXMLValue("I_I_AT", IsInputAvail))
            If StPartyBill IsNot Nothing AndAlso StPartyBill.Length > 0 Then sb.Append(FormatXMLValue("S_P_B_A_T", StPartyBill))
            If StPartyLedger IsNot Nothing AndAlso StPartyLedger.Length > 0 Then sb.Append(FormatXMLValue("S_P_L_R", StPartyLedger))
            ' Zero and negative ids are left out, matching the <= 0 test above.
            If StPartyLedgerID > 0 Then sb.Append(FormatXMLValue("S_P_L_I_R", CStr(StPartyLedgerID)))
            If SurchargeAmount <> 0 Then sb.Append(FormatXMLValue("T_T_SU", SurchargeAmount))
            If TDSAddlEduSurcharge <> 0 Then sb.Append(FormatXMLValue("TDS_T_ESA", TDSAddlEduSurcharge))
            If TDSAddlSurcharge <> 0 Then sb.Append(FormatXMLValue("TDS_T_SA", TDSAddlSurcharge))
            If TDSSurcharge <> 0 Then sb.Append(FormatXMLValue("TDS_SU", TDSSurcharge))
            If TDSTaxRate <> 0 Then sb.Append(FormatXMLValue("TDS_TR", TDSTaxRate))
            sb.Append("</" & sTagName & ">")

            Return sb.ToString
        End If

    End Function

    Public Overrides Function LoadXML(ByVal nav As XPathNavigator, ByVal nsmgr As XmlNamespaceManager) As Boolean
        Dim itr As XPathNodeIterator
        ' Keeps the incoming element name, so a later GetXML writes the same tag.
        sTagName = nav.Name

        ' Each number is tried first with this object's formatter, then with the compatibility
        ' formatter, so text in either format loads.
        Dim formatter As IFormatProvider = Globals.FormatterForXMLLoad(Me)
        Dim formatterForCompatibility As IFormatProvider = Globals.FormatterForCompatibility()

        ' Children with names not listed below, and unnamed nodes such as text or comments,
        ' fall through the Select and are ignored.
        itr = nav.SelectChildren(XPathNodeType.All)
        While itr.MoveNext()
            Select Case itr.Current.Name
                Case "N_T"
                    Name = itr.Current.Value
                Case "C_PT"
                    CreditPeriodString = itr.Current.Value
                Case "C_T"
                    Dim val As Decimal
                    ' NumberStyles.Any also allows currency symbols, group separators,
                    ' exponents and parenthesised negatives, as far as the provider defines
                    ' them.
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        Amount = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid amount value"
                        ' The load stops at the first bad number. Fields read before it keep
                        ' their new values and stay dirty, because the reset and the base
                        ' LoadXML below are skipped.
                        Return False
                    End If
                Case "P_A_D"
                    'IGNORE - Present only to retain the backward compatiblity
                Case "B_T_T"
                    ' Case-insensitive, and takes a name or a number; unknown text throws
                    ' ArgumentException instead of returning False.
                    BillType = CType([Enum].Parse(GetType(eBillType), itr.Current.Value, True), eBillType)
                Case "T_T_SU"
                    Dim val As Decimal
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        SurchargeAmount = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid surcharge amount value"
                        Return False
                    End If
                Case "T_T_SA"
                    Dim val As Decimal
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        AddlSurchargeAmount = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid additional surcharge amount value"
                        Return False
                    End If
                Case "T_T_ESA"
                    Dim val As Decimal
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        AddlEduSurchargeAmount = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid additional edu surcharge amount value"
                        Return False
                    End If
                Case "TDS_SU"
                    Dim val As Decimal
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        TDSSurcharge = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid TDS surcharge amount value"
                        Return False
                    End If
                Case "TDS_T_SA"
                    Dim val As Decimal
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        TDSAddlSurcharge = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid TDS additional surcharge amount value"
                        Return False
                    End If
                Case "TDS_T_ESA"
                    Dim val As Decimal
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        TDSAddlEduSurcharge = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid TDS edu surcharge amount value"
                        Return False
                    End If
                Case "TDS_TR"
                    Dim val As Decimal
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        TDSTaxRate = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid TDS amount value"
                        Return False
                    End If
                Case "T_G_A_T"
                    Dim val As Decimal
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        GrossAmount = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid true gross amount value "
                        Return False
                    End If
                Case "A_A_T"
                    Dim val As Decimal
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        AssessableAmount = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid true assessable amount"
                        Return False
                    End If
                Case "I_I_AT"
                    ' CBool accepts True or False in any case and numeric text (non-zero is
                    ' True); other text throws InvalidCastException.
                    IsInputAvail = CBool(itr.Current.Value)
                Case "E_A_T"
                    Dim val As Decimal
                    If Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Decimal.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        ExpenseAmount = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid true expense amount"
                        Return False
                    End If
                Case "P_B_G_T_G"
                    'IGNORE - Present only to retain the backward compatiblity
                Case "S_P_B_A_T"
                    ' Goes through the setter, so a Nothing value leaves the previous party
                    ' bill in place.
                    StPartyBill = itr.Current.Value
                Case "S_P_L_R"
                    StPartyLedger = itr.Current.Value
                Case "S_P_L_I_R"
                    Dim val As Integer
                    ' With NumberStyles.Any, "12.0" parses to 12, but "12.5" fails because
                    ' Integer parsing allows only zero fraction digits.
                    If Integer.TryParse(itr.Current.Value, NumberStyles.Any, formatter, val) = True OrElse Integer.TryParse(itr.Current.Value, NumberStyles.Any, formatterForCompatibility, val) = True Then
                        StPartyLedgerID = val
                    Else
                        MyBase.ValidationErrorEventText = "Invalid service tax party ledger GUID value"
                        Return False
                    End If
            End Select
        End While
        ' The setters above mark the object dirty; clearing it here makes a freshly loaded
        ' allocation count as unchanged. This must stay after the loop.
        mDirtyFlag = False
        Return MyBase.LoadXML(nav, nsmgr)
    End Function

#End Region

#Region " Friend Methods "

    ''' <summary>
    ''' Saves the service tax bill allocation for the given voucher and ledger.
    ''' </summary>
    ''' <param name="VoucherID">Id of the voucher that issues the request to save data.</param>
    ''' <param name="LedgerID">Id of the ledger.</param>
    Friend Sub InternalSave(ByVal VoucherID As Integer, ByVal LedgerID As Integer)
        SaveToServiceTaxBillAllocation(VoucherID, LedgerID)
    End Sub

#End Region

#Region " Instance Methods "

    Public Sub CalculateServiceTaxCess(ByVal Amount As Decimal, ByVal ServiceTax As Decimal, ByVal Cess As Decimal, ByVal DrCr As String)
        Dim amountExcludingTax As Decimal = Amount / (Decimal.One + ServiceTax / oneHundred + Cess / oneHundred)

        Me.Amount = Math.Round(amountExcludingTax, 2, MidpointRounding.AwayFromZero)
    End Sub

    ''' <summary>
    ''' This is used for getting the calculated ServiceTax and Cess Amounts for GrossAmount and Abatement
    ''' </summary>
    Public Sub CalculateServiceTaxAmount()

    End Sub

    ''' <summary>
    ''' Returns total servicetax amount calculated for total voucher amount.
    ''' </summary>
    Public Function CalculateTotalServiceTaxAmount() As Decimal

        Dim tsAmt As Decimal
        Dim TaxAmount As Decimal

        Dim startDate As Date
        Dim endDate As Date

        If startDate <> Nothing Then
            If startDate <= currentDate Then
                If endDate = Nothing OrElse endDate >= currentDate Then

                    TaxAmount = CalculateAbatementTotal(tsAmt)
                    If TaxAmount <> 0 Then
                        tsAmt = tsAmt - TaxAmount
                    End If
                    Return tsAmt
                End If
            End If
        End If

        Return tsAmt
    End Function

    ''' <summary>
    ''' Returns total servicetax abatement total amount calculated from total servicetax amount.
    ''' </summary>
    Public Function CalculateAbatementTotal(ByVal ServiceAmount As Decimal) As Decimal

        Return ServiceAmount
    End Function

    ''' <summary>
    ''' Returns calculated ServiceTax or SBC amount for an Amount.
    ''' </summary>
    Public Function CalculateTaxAmount(ByVal AmountToCalculate As Decimal) As Decimal
        Return 0.0
    End Function


    Private Function SaveToServiceTaxBillAllocation(ByVal VoucherID As Integer, ByVal LedgerID As Integer) As Boolean

    End Function

    ''' <summary>
    ''' Calculates assessable amount which is collected for each billallocation of alllocation.
    ''' </summary>
    Private Function CalculateAssessableAmount(ByVal AA As AccountingAllocation, ByVal AmountToCalculate As Decimal) As Decimal

        Dim totalAmount As Decimal

        If totalAmount > 0 Then
            Return totalAmount
        Else
            Return AmountToCalculate
        End If

    End Function

    ''' <summary>
    ''' Calculates and returns income tax.
    ''' </summary>
    Private Function CalculateIncomeTax() As Decimal
        ' Non-zero only when at least one TDS surcharge field is set. Reads the stored
        ' GrossAmount, while CalculateGrossAmount reads the stored IncomeTax, so each sees
        ' whatever the other property last held.
        If Me.TDSAddlSurcharge <> Decimal.Zero OrElse Me.TDSSurcharge <> Decimal.Zero OrElse Me.TDSAddlEduSurcharge <> Decimal.Zero Then
            Return GrossAmount * TDSTaxRate / hundred
        Else
            Return 0.0
        End If

    End Function
    ''' <summary>
    ''' Calculates Gross amount as a sum of Amount + ExpenseAmount + IncomeTax.
    ''' </summary>
    Private Function CalculateGrossAmount() As Decimal
        ' Uses the IncomeTax property, not CalculateIncomeTax. For example, Amount 1000,
        ' ExpenseAmount 50 and IncomeTax 20 give 1070.
        Return Amount + ExpenseAmount + IncomeTax
    End Function

    ''' <summary>
    ''' Calculates surcharge amount.
    ''' </summary>
    Private Function CalculateSurchargeAmount() As Decimal
        Return 0.0
    End Function

    ''' <summary>
    ''' Calculates additional surcharge amount.
    ''' </summary>
    Private Function CalculateAddlSurchargeAmount() As Decimal
        Return 0.0
    End Function

    ''' <summary>
    ''' Calculates additional edu surcharge amount.
    ''' </summary>
    Private Function CalculateAddlEduSurchargeAmount() As Decimal
        Return 0.0
    End Function


#End Region

#Region "Database Retrieval Functions"

    ''' <summary>
    ''' This method is used to get the Query string.
    ''' This method is deprecated and will be removed in next version.
    ''' </summary>
    Friend Function GetSQL() As String

        ' Returns "" only by the same all-empty test as GetXML. An allocation holding any
        ' tested value always throws NotSupportedException.
        If Amount = Decimal.Zero _
        AndAlso String.IsNullOrEmpty(Name) _
        AndAlso ExpenseAmount = Decimal.Zero _
        AndAlso AddlSurchargeAmount = Decimal.Zero _
        AndAlso AddlEduSurchargeAmount = Decimal.Zero _
        AndAlso AssessableAmount = Decimal.Zero _
        AndAlso BillType = Nothing _
        AndAlso GrossAmount = Decimal.Zero _
        AndAlso IsInputAvail = Nothing _
        AndAlso StPartyBill = Nothing _
        AndAlso StPartyLedger = Nothing _
        AndAlso StPartyLedgerID <= Decimal.Zero _
        AndAlso SurchargeAmount = Decimal.Zero _
        AndAlso TDSAddlEduSurcharge = Decimal.Zero _
        AndAlso TDSAddlSurcharge = Decimal.Zero _
        AndAlso TDSSurcharge = Decimal.Zero _
        AndAlso TDSTaxRate = Decimal.Zero Then Return ""

        Throw New NotSupportedException("Method not supported")

    End Function

#End Region

#Region "Equality Operators"


    ''' <summary>
    ''' Same reference, including both Nothing, is equal; exactly one Nothing is unequal;
    ''' otherwise V1.Equals(V2) decides.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As TaxBillAllocation, ByVal V2 As TaxBillAllocation) As Boolean

        ' If both are Nothing or both are same instance, return true.
        If System.Object.ReferenceEquals(V1, V2) Then Return True
        If V1 Is Nothing Then Return False
        If V2 Is Nothing Then Return False

        Return V1.Equals(V2)

    End Operator

    Public Shared Operator <>(ByVal V1 As TaxBillAllocation, ByVal V2 As TaxBillAllocation) As Boolean
        Return Not (V1 = V2)
    End Operator

#End Region

End Class
