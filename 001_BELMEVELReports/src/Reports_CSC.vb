Imports System.Data.SqlClient
Imports BELMEVEL.Reports.Inventory

#Region "COLLECTION"

#Region "Working Paper"

''' <summary>
''' Home Page grid classed for Reports section
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class HomePageDataProvider

#Region "Constructor"


#End Region ' "Constructor"

#Region "Properties"


#End Region ' "Properties"

#Region "Functions"

    ''' <summary>
    ''' Due memorized documents
    ''' </summary>
    ''' <param name="IsNextWeekReminders"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function DueMemorizedDocuments(ByVal IsNextWeekReminders As Boolean, _
                                    ByVal currentDate As Date) As DataTable
        Dim Table As DataTable

        Return Table
    End Function

    ''' <summary>
    ''' Reciveables/Payables which are considered to be due today
    ''' </summary>
    ''' <param name="IsBillsReceivables"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function DueReceivablesOrPayablesToday(ByVal IsBillsReceivables As Boolean, _
                                            ByVal currentDate As Date) As DataTable
        Dim Table As DataTable

        Return Table
    End Function

    ''' <summary>
    ''' All due bills receivables/payables
    ''' </summary>
    ''' <param name="IsBillsReceivables"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function AllDueReceivablesOrPayables(ByVal IsBillsReceivables As Boolean) As DataTable
        Dim Table As DataTable

        Return Table
    End Function

    ''' <summary>
    ''' Purchase/Sales order whose due date is today
    ''' </summary>
    ''' <param name="IsSalesOrder"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function DuePurchaseSalesOrderToday(ByVal IsSalesOrder As Boolean, _
                                        ByVal currentDate As Date) As DataTable
        Dim Table As DataTable

        Return Table
    End Function

    ''' <summary>
    ''' Items which have ROL &lt; Quantity
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function ReOrderStatus() As DataTable
        Dim Table As DataTable

        Return Table
    End Function

#End Region ' "Functions"

End Class


#End Region ' "Working Paper"

#Region "Letters"

''' <summary>
''' MS Word base generative class.
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class BaseWordExport
    Implements ILetter
    ''' <summary>
    ''' Protected, so derived letters read and change the markup text directly rather than
    ''' through a property.
    ''' </summary>
    Protected WML As String

    'Namespace manager and XMLDocument helpers
    Public NamespaceManager As System.Xml.XmlNamespaceManager
    ''' <summary>
    ''' Prefixed XPath queries against WMLDoc need NamespaceManager; SelectNodes and
    ''' SelectSingleNode throw when a prefix is used without it.
    ''' </summary>
    Public WMLDoc As System.Xml.XmlDocument

#Region "Fields"

    Private mGenerateFile As Boolean
    Private mGeneratedFileName As String
    Private mOpenFileAfterGeneration As Boolean
    ''' <summary>
    ''' Typed as Object, so each letter must cast it back to the type it stored; a wrong type
    ''' fails only at run time.
    ''' </summary>
    Private mOptions As Object

#End Region ' Fields

#Region "Constructor"

    ''' <summary>
    ''' This is the only constructor, so every derived class must call MyBase.New with an
    ''' argument explicitly.
    ''' </summary>
    Sub New(ByVal fileName As String)
        If Not String.IsNullOrEmpty(fileName) AndAlso IO.File.Exists(fileName) Then WML = IO.File.ReadAllText(fileName)
    End Sub

    ''' <summary>The WordprocessingML namespace of the letters' markup.</summary>
    Protected Const WordNamespace As String = "http://schemas.microsoft.com/office/word/2003/wordml"
    ''' <summary>The body tags («Name» in the text) and what replaces them.</summary>
    Protected ReadOnly Fields As New Dictionary(Of String, String)
    ''' <summary>The repeating rows: per row, its tags («Row.Name») and values; the table row holding them is copied once per row.</summary>
    Protected ReadOnly Rows As New List(Of Dictionary(Of String, String))

#End Region ' "Constructor"

#Region "Properties"

    ''' <summary>
    ''' Overridable, so a call through a BaseWordExport reference reaches the derived letter's
    ''' version.
    ''' </summary>
    Public Overridable ReadOnly Property HasData() As Boolean
        Get
            Return Rows.Count > 0
        End Get
    End Property


    ''' <summary>
    ''' Gets or sets value indicating whether the letter(s) has/have generated
    ''' </summary>
    ''' <remarks></remarks>
    Public Property GenerateFile() As Boolean
        Get
            Return mGenerateFile
        End Get
        Set(ByVal Value As Boolean)
            mGenerateFile = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets value specifying name of the generated file
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Property GeneratedFileName() As String
        Get
            Return mGeneratedFileName
        End Get
        Set(ByVal Value As String)
            mGeneratedFileName = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets value indicating whether the generated file is to be opened after its generation
    ''' </summary>
    ''' <remarks></remarks>
    Public Property OpenFileAfterGeneration() As Boolean
        Get
            Return mOpenFileAfterGeneration
        End Get
        Set(ByVal Value As Boolean)
            mOpenFileAfterGeneration = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the options for generation of the file
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Options() As Object
        Get
            Return mOptions
        End Get
        Set(ByVal Value As Object)
            mOptions = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only, so callers going through ILetter can read the document but not replace it.
    ''' </summary>
    Public ReadOnly Property Document() As System.Xml.XmlDocument Implements ILetter.Document
        Get
            Return WMLDoc
        End Get
    End Property


#End Region ' "Properties"

#Region "Methods"

    ''' <summary>
    ''' Main function to look for key phrases and merge it with required data
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Generate() Implements ILetter.Generate
        WMLDoc = New System.Xml.XmlDocument
        WMLDoc.LoadXml(WML)
        NamespaceManager = New System.Xml.XmlNamespaceManager(WMLDoc.NameTable)
        NamespaceManager.AddNamespace("w", WordNamespace)
        ProcessRepeatingRows()
        ReplaceBodyTags()
        RemoveFieldTags()
        If GenerateFile Then
            WMLDoc.Save(GeneratedFileName)
            If OpenFileAfterGeneration Then Process.Start(GeneratedFileName)
        End If
    End Sub

    ''' <summary>
    ''' Replaces body tags with corresponding data
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub ReplaceBodyTags()
        Fields("CompanyName") = gCompanyName
        Fields("Date") = Date.Today.ToString("d MMMM yyyy")
        For Each t As System.Xml.XmlNode In WMLDoc.SelectNodes("//w:t", NamespaceManager)
            For Each f As KeyValuePair(Of String, String) In Fields
                t.InnerText = t.InnerText.Replace("«" & f.Key & "»", f.Value)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Processes the repeating rows
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub ProcessRepeatingRows()
        Dim first As System.Xml.XmlNode = WMLDoc.SelectSingleNode("//w:t[contains(., '«Row.')]", NamespaceManager)
        If first Is Nothing Then Return
        Dim template As System.Xml.XmlNode = GetTRNode(first)
        For Each row As Dictionary(Of String, String) In Rows
            Dim copy As System.Xml.XmlNode = template.CloneNode(True)
            For Each t As System.Xml.XmlNode In copy.SelectNodes(".//w:t", NamespaceManager)
                For Each f As KeyValuePair(Of String, String) In row
                    t.InnerText = t.InnerText.Replace("«Row." & f.Key & "»", f.Value)
                Next
            Next
            template.ParentNode.InsertBefore(copy, template)
        Next
        template.ParentNode.RemoveChild(template)
    End Sub

    ''' <summary>
    ''' Gets the TR node
    ''' </summary>
    ''' <remarks></remarks>
    Protected Function GetTRNode(ByVal node As System.Xml.XmlNode) As System.Xml.XmlNode
        While node IsNot Nothing AndAlso Not (node.LocalName = "tr" AndAlso node.NamespaceURI = WordNamespace)
            node = node.ParentNode
        End While
        Return node
    End Function

    ''' <summary>
    ''' Replace value in XML document
    ''' </summary>
    ''' <remarks></remarks>
    Public Function GetXml(ByVal text As String) As String
        Return System.Security.SecurityElement.Escape(If(text, ""))
    End Function

    ''' <summary>
    ''' Gets rid of the field tags in the document
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemoveFieldTags()
        For Each t As System.Xml.XmlNode In WMLDoc.SelectNodes("//w:t", NamespaceManager)
            t.InnerText = System.Text.RegularExpressions.Regex.Replace(t.InnerText, "«[^»]*»", "")
        Next
    End Sub

#Region " IDisposable Support "

    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        disposedValue = True
    End Sub


    ''' <summary>
    ''' Overloads is needed because Dispose(Boolean) shares the name; derived letters override
    ''' only that overload.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Runs after Dispose(True), so if cleanup throws, the object is still left for
        ' finalization.
        GC.SuppressFinalize(Me)
    End Sub

#End Region ' IDisposable Support

#End Region ' "Methods"

End Class ' BaseWordExport

''' <summary>
''' Confirmation Letter class for Letters section
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class ConfirmationLetter
    Inherits BaseWordExport

#Region "Fields"

    ''' <summary>
    ''' Dim at class level makes these fields Private to ConfirmationLetter; derived classes
    ''' cannot reach them.
    ''' </summary>
    Dim data As Collection.DayBook.VoucherData
    Dim param As ParamDayBook

    Dim Address As String
    Dim LedgerName As String

    Dim NetDrAmount As Decimal
    Dim NetCrAmount As Decimal

#End Region ' "Fields"

#Region "Constructor"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        ' An explicit base call is required because BaseWordExport has no parameterless
        ' constructor.
        MyBase.New(Nothing)
        WML = LetterMarkup
    End Sub

    ''' <summary>The letter: the company's request that the party confirm its account, the period's entries in a table.</summary>
    Private Const LetterMarkup As String = "<?xml version=""1.0""?><w:wordDocument xmlns:w=""http://schemas.microsoft.com/office/word/2003/wordml""><w:body>" &
        "<w:p><w:r><w:t>«CompanyName»</w:t></w:r></w:p><w:p><w:r><w:t>«Date»</w:t></w:r></w:p><w:p><w:r><w:t>To «LedgerName»</w:t></w:r></w:p>" &
        "<w:p><w:r><w:t>Sub: Confirmation of accounts from «FromDate» to «ToDate»</w:t></w:r></w:p>" &
        "<w:p><w:r><w:t>Your account in our books shows the entries below and a balance of «Balance». Kindly confirm it, or tell us of any difference.</w:t></w:r></w:p>" &
        "<w:tbl><w:tr><w:tc><w:p><w:r><w:t>Date</w:t></w:r></w:p></w:tc><w:tc><w:p><w:r><w:t>Particulars</w:t></w:r></w:p></w:tc><w:tc><w:p><w:r><w:t>Vch No.</w:t></w:r></w:p></w:tc>" &
        "<w:tc><w:p><w:r><w:t>Debit</w:t></w:r></w:p></w:tc><w:tc><w:p><w:r><w:t>Credit</w:t></w:r></w:p></w:tc></w:tr>" &
        "<w:tr><w:tc><w:p><w:r><w:t>«Row.Date»</w:t></w:r></w:p></w:tc><w:tc><w:p><w:r><w:t>«Row.Particulars»</w:t></w:r></w:p></w:tc><w:tc><w:p><w:r><w:t>«Row.VoucherNo»</w:t></w:r></w:p></w:tc>" &
        "<w:tc><w:p><w:r><w:t>«Row.Debit»</w:t></w:r></w:p></w:tc><w:tc><w:p><w:r><w:t>«Row.Credit»</w:t></w:r></w:p></w:tc></w:tr></w:tbl>" &
        "<w:p><w:r><w:t>Yours faithfully, for «CompanyName»</w:t></w:r></w:p></w:body></w:wordDocument>"

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <remarks></remarks>
    Sub New(ByVal fileName As String)
        MyBase.New(Nothing)
    End Sub

#End Region ' "Constructor"

#Region "Properties"

    Public Overrides ReadOnly Property HasData() As Boolean
        Get
            LoadData()
            Return data.VoucherRows.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' Overrides the base property, so callers holding a BaseWordExport reference still get
    ''' this letter's file name.
    ''' </summary>
    Public Overrides Property GeneratedFileName() As String
        Get
            If MyBase.GeneratedFileName = "" Then Return IO.Path.Combine(IO.Path.GetTempPath(), "Confirmation Letter - " & LedgerName & ".xml")
            Return MyBase.GeneratedFileName
        End Get
        Set(ByVal Value As String)
            MyBase.GeneratedFileName = Value
        End Set
    End Property

#End Region ' "Properties"

#Region "Methods"

    ''' <summary>The options' ledger (day book options: LedgerCriteriaID, FromDate to ToDate) and its lines on the period's live vouchers: date, party, number, debit or credit.</summary>
    Private Sub LoadData()
        param = CType(Options, ParamDayBook)
        LedgerName = CStr(New DBMisc().ExecuteQueryReturnField("SELECT Name FROM LEDGER WHERE ID = @p0", param.LedgerCriteriaID) & "")
        data = New Collection.DayBook.VoucherData With {.VoucherRows = New Collection.DayBook.VoucherRowCollection}
        NetDrAmount = 0D
        NetCrAmount = 0D
        For Each r As DataRow In New DBMisc().GetDataTableSQL("SELECT v.VoucherDate, v.VoucherNumber, v.PartyName, a.Amount, a.DeemedPositive FROM AccountingAllocations a INNER JOIN Vouchers v ON v.VouchersID = a.VouchersID " &
                "WHERE a.LedgerID = @p0 AND v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate >= @p1 AND v.VoucherDate <= @p2 ORDER BY v.VoucherDate, v.VouchersID", param.LedgerCriteriaID, CDate(param.FromDate), CDate(param.ToDate)).Rows
            Dim row As New Collection.DayBook.VoucherRow With {.VoucherDate = CDate(r("VoucherDate")), .VoucherNo = r("VoucherNumber").ToString(), .Particulars = r("PartyName").ToString()}
            If CBool(r("DeemedPositive")) Then row.AmountDr = CDec(r("Amount")) Else row.AmountCr = CDec(r("Amount"))
            NetDrAmount += row.AmountDr
            NetCrAmount += row.AmountCr
            data.VoucherRows.Add(row)
        Next
    End Sub

    Protected Overrides Sub ReplaceBodyTags()
        ' The base replacement runs first; tags specific to this letter belong after this
        ' call.
        Fields("LedgerName") = LedgerName
        Fields("FromDate") = CDate(param.FromDate).ToString("d MMMM yyyy")
        Fields("ToDate") = CDate(param.ToDate).ToString("d MMMM yyyy")
        Fields("Balance") = Math.Abs(NetDrAmount - NetCrAmount).ToString("N2") & If(NetDrAmount >= NetCrAmount, " Dr", " Cr")
        MyBase.ReplaceBodyTags()
    End Sub

    Private Function GetITPANNo(ByVal LedgerID As Integer) As String
        GetITPANNo = ("")
    End Function

    Private Sub GetCustomerDetails()
    End Sub

    Protected Overrides Sub ProcessRepeatingRows()
        ' The entries of the period become the letter's rows first.
        LoadData()
        Rows.Clear()
        For Each r As Collection.DayBook.VoucherRow In data.VoucherRows
            Rows.Add(New Dictionary(Of String, String) From {{"Date", r.VoucherDate.ToString("d-MMM-yyyy")}, {"Particulars", r.Particulars}, {"VoucherNo", r.VoucherNo},
                                                             {"Debit", If(r.AmountDr = 0, "", r.AmountDr.ToString("N2"))}, {"Credit", If(r.AmountCr = 0, "", r.AmountCr.ToString("N2"))}})
        Next
        MyBase.ProcessRepeatingRows()
    End Sub

#End Region ' "Methods"

End Class


''' <summary>
''' Outstanding Letter class
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class OutstandingLetter
    Inherits BaseWordExport

#Region "Fields"

    ''' <summary>
    ''' As in ConfirmationLetter, these class-level Dim fields are Private to this class.
    ''' </summary>
    Dim data As Collection.OutStanding.OutStandingRow
    Dim param As ParamBillsReceivables

    Dim Address As String
    Dim LedgerName As String

#End Region ' "Fields"

#Region "Constructor"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        ' An explicit base call is required here too, because the base constructor needs an
        ' argument.
        MyBase.New(Nothing)
        WML = LetterMarkup
    End Sub

    ''' <summary>The letter: the company's reminder of the party's bills still pending, listed in a table.</summary>
    Private Const LetterMarkup As String = "<?xml version=""1.0""?><w:wordDocument xmlns:w=""http://schemas.microsoft.com/office/word/2003/wordml""><w:body>" &
        "<w:p><w:r><w:t>«CompanyName»</w:t></w:r></w:p><w:p><w:r><w:t>«Date»</w:t></w:r></w:p><w:p><w:r><w:t>To «LedgerName»</w:t></w:r></w:p>" &
        "<w:p><w:r><w:t>Sub: Bills outstanding</w:t></w:r></w:p>" &
        "<w:p><w:r><w:t>The bills below are still outstanding in our books, «Total» in all. Kindly arrange to settle them.</w:t></w:r></w:p>" &
        "<w:tbl><w:tr><w:tc><w:p><w:r><w:t>Bill</w:t></w:r></w:p></w:tc><w:tc><w:p><w:r><w:t>Date</w:t></w:r></w:p></w:tc><w:tc><w:p><w:r><w:t>Pending</w:t></w:r></w:p></w:tc></w:tr>" &
        "<w:tr><w:tc><w:p><w:r><w:t>«Row.Bill»</w:t></w:r></w:p></w:tc><w:tc><w:p><w:r><w:t>«Row.Date»</w:t></w:r></w:p></w:tc><w:tc><w:p><w:r><w:t>«Row.Pending»</w:t></w:r></w:p></w:tc></w:tr></w:tbl>" &
        "<w:p><w:r><w:t>Yours faithfully, for «CompanyName»</w:t></w:r></w:p></w:body></w:wordDocument>"

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <remarks></remarks>
    Sub New(ByVal fileName As String)
        MyBase.New(Nothing)
    End Sub

#End Region ' "Constructor"

#Region "Properties"

    Public Overrides ReadOnly Property HasData() As Boolean
        Get
            LoadData()
            Return data.VoucherRowDetail.Count > 0
        End Get
    End Property

    Public Overrides Property GeneratedFileName() As String
        Get
            If MyBase.GeneratedFileName = "" Then Return IO.Path.Combine(IO.Path.GetTempPath(), "Outstanding Letter - " & LedgerName & ".xml")
            Return MyBase.GeneratedFileName
        End Get
        Set(ByVal Value As String)
            MyBase.GeneratedFileName = Value
        End Set
    End Property

#End Region ' "Properties"

#Region "Methods"

    ''' <summary>
    ''' The options' ledger (bills receivable options: LedgerID) and its bills still pending: each
    ''' bill reference of its lines on live vouchers (BillAllocations), debits less credits.
    ''' </summary>
    Private Sub LoadData()
        param = CType(Options, ParamBillsReceivables)
        LedgerName = CStr(New DBMisc().ExecuteQueryReturnField("SELECT Name FROM LEDGER WHERE ID = @p0", param.LedgerID) & "")
        data = New Collection.OutStanding.OutStandingRow With {.VoucherRowDetail = New Collection.OutStanding.VoucherRowCollection}
        For Each r As DataRow In New DBMisc().GetDataTableSQL("SELECT b.Name, MIN(ISNULL(b.BillDate, v.VoucherDate)) AS BillDate, " &
                "SUM(CASE WHEN (SELECT MAX(CAST(a.DeemedPositive AS int)) FROM AccountingAllocations a WHERE a.VouchersID = b.VouchersID AND a.LedgerID = b.LedgerID) = 1 THEN b.Amount ELSE -b.Amount END) AS Pending " &
                "FROM BillAllocations b INNER JOIN Vouchers v ON v.VouchersID = b.VouchersID WHERE b.LedgerID = @p0 AND v.IsCancelled = 0 AND v.IsOptional = 0 GROUP BY b.Name ORDER BY MIN(ISNULL(b.BillDate, v.VoucherDate))", param.LedgerID).Rows
            If CDec(r("Pending")) = 0 Then Continue For
            data.VoucherRowDetail.Add(New Collection.OutStanding.VoucherRow With {.RefernceNo = r("Name").ToString(), .BillDate = CDate(r("BillDate")), .Pending = CDec(r("Pending")), .LedgerName = LedgerName})
            data.PendingTotal += CDec(r("Pending"))
        Next
    End Sub

    ''' <summary>Amount with Dr (receivable) or Cr.</summary>
    Private Shared Function DrCr(ByVal amount As Decimal) As String
        Return Math.Abs(amount).ToString("N2") & If(amount >= 0, " Dr", " Cr")
    End Function

    ''' <summary>
    ''' Same order as the other letters: shared replacement first, then this letter's own tags.
    ''' </summary>
    Protected Overrides Sub ReplaceBodyTags()
        Fields("LedgerName") = LedgerName
        Fields("Total") = DrCr(data.PendingTotal)
        MyBase.ReplaceBodyTags()
    End Sub

    Private Sub GetCustomerDetails()
    End Sub

    Protected Overrides Sub ProcessRepeatingRows()
        LoadData()
        Rows.Clear()
        For Each r As Collection.OutStanding.VoucherRow In data.VoucherRowDetail
            Rows.Add(New Dictionary(Of String, String) From {{"Bill", r.RefernceNo}, {"Date", r.BillDate.ToString("d-MMM-yyyy")}, {"Pending", DrCr(r.Pending)}})
        Next
        MyBase.ProcessRepeatingRows()
    End Sub

#End Region ' "Methods"

End Class

''' <summary>
''' Issue Sales Tax Forms Letter class
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class IssueSalesTaxFormsLetter
    Inherits BaseWordExport

#Region "Constructor"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <remarks></remarks>
    Sub New(ByVal fileName As String)
        MyBase.New(Nothing)
    End Sub

#End Region ' "Constructor"

#Region "Properties"

    ''' <summary>
    ''' Virtual dispatch makes this override win even when called through a
    ''' PendingSalesTaxFormsLetter or BaseWordExport reference.
    ''' </summary>
    Public Overrides Property GeneratedFileName() As String
        Get
           
        End Get
        Set(ByVal Value As String)
           
        End Set
    End Property

#End Region ' "Properties"

End Class

#End Region ' "Letters"

#End Region ' "COLLECTION"
