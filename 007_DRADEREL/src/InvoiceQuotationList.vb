' Holds a quotation number and a quotation date for one voucher. GetXML writes them as attributes
' of one self-closing element, whose tag is set at construction, and LoadXML reads them back.
' InternalSave stores them in InvoiceQuotationList by VouchersID and inserts the row first when
' needed. GetSQL supplies the column list used when loading.
Imports System.Text
Imports System.Xml.XPath
Imports System.Xml
Imports BELMEVEL
Imports TPPIAPI

<System.Serializable()> _
Public Class InvoiceQuotationList
    Inherits BaseChildEntity
    Implements BELMEVEL.IInvoiceQuotationList
    Private sTagName As String
    ''' <summary>
    ''' This field backs the QuotationDueDate property, and it is stored in the QuotationDueDate
    ''' column and attribute.
    ''' </summary>
    Private mQuotationDate As Date
    Private mQuotationNo As String
    Public Sub New()
        ' With no argument the tag is "quotls".
        Me.New("quotls")
    End Sub
    Public Sub New(ByVal tagName As String)
        sTagName = tagName
    End Sub
    Public Property QuotationDueDate() As Date Implements BELMEVEL.IInvoiceQuotationList.QuotationDueDate
        Get
            Return mQuotationDate
        End Get
        Set(ByVal Value As Date)
            mQuotationDate = Value
        End Set
    End Property
    Public Property QuotationNo() As String Implements BELMEVEL.IInvoiceQuotationList.QuotationNo
        Get
            Return mQuotationNo
        End Get
        Set(ByVal Value As String)
            mQuotationNo = Value
        End Set
    End Property

#Region " Serialization "
    Public Overloads Overrides Function GetXML() As String
        Dim s As New StringBuilder
        s.Append("<")
        s.Append(sTagName)
        s.Append(" QuotationNo=" & Me.Quote(Me.Encode(mQuotationNo)))
        ' The date uses the same year-month-day and 24-hour time pattern as the order and delivery
        ' note classes.
        s.Append(" QuotationDueDate=" & Me.Quote(Me.Encode(mQuotationDate.ToString("yyyy-MM-dd HH:mm:ss"))))
        s.Append(" />")
        Return s.ToString
    End Function
    Public Overloads Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        mQuotationNo = GetAttribute(nav, "QuotationNo")
        ' The current mQuotationDate is passed as GetAttribute's third argument, the same as the
        ' order list.
        mQuotationDate = GetAttribute(nav, "QuotationDueDate", mQuotationDate)
        Return True
    End Function
#End Region

#Region " Save "
    ''' <summary>
    ''' The UPDATE runs first. If it returns False, a row holding only VouchersID is inserted and
    ''' the UPDATE is repeated. The helper keeps the name SaveToInvoiceOrderList, but it writes to
    ''' InvoiceQuotationList.
    ''' </summary>
    Friend Sub InternalSave(ByVal VouchersID As Integer)
        If Me.IsValid = False Then Return
        If Me.SaveToInvoiceOrderList(VouchersID) = False Then
            Me.ExecQuery("INSERT INTO InvoiceQuotationList (VouchersID) VALUES (" & VouchersID & ")")
            Me.SaveToInvoiceOrderList(VouchersID)
        End If
    End Sub
    Private Function SaveToInvoiceOrderList(ByVal VouchersID As Integer) As Boolean
        Dim s As New StringBuilder
        s.Append("UPDATE InvoiceQuotationList SET ")
        s.Append(sqlEncode("QuotationNo", Me.QuotationNo) & ", ")
        s.Append(sqlEncode("QuotationDueDate", Me.QuotationDueDate))
        ' VouchersID is an Integer, so only digits and a sign are concatenated into the WHERE
        ' clause. The text values go through sqlEncode.
        s.Append(" WHERE VouchersID=" & VouchersID)
        Return Me.ExecQuery(s.ToString)
    End Function
#End Region

#Region " Loading "
    ''' <summary>
    ''' There is no WHERE clause, so as returned it selects every InvoiceQuotationList row.
    ''' </summary>
    Friend Function GetSQL() As String
        Dim sb As New System.Text.StringBuilder
        sb.Append("SELECT	QuotationNo,	 ")
        sb.Append("			QuotationDueDate	 ")
        sb.Append("FROM		InvoiceQuotationList	 ")
        Return sb.ToString
    End Function

#End Region
End Class
