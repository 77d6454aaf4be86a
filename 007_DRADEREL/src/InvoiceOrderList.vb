' Holds a purchase order number and an order date for one voucher. GetXML writes them as
' attributes of one self-closing element, whose tag is fixed at construction, and LoadXML reads
' them back. InternalSave stores them in InvoiceOrderList by VouchersID and creates the row first
' when needed. GetSQL supplies the column list used when loading.
Imports System.Text
Imports System.Xml.XPath
Imports System.Xml
Imports BELMEVEL
Imports TPPIAPI

<System.Serializable()> _
Public Class InvoiceOrderList
    Inherits BaseChildEntity
    Implements BELMEVEL.IInvoiceOrderList
    Private sTagName As String
    Private mOrderDate As Date
    Private mPurchaseOrderNo As String
    Public Sub New()
        ' With no argument the tag is "ordls".
        Me.New("ordls")
    End Sub
    Public Sub New(ByVal tagName As String)
        sTagName = tagName
    End Sub
    Public Property OrderDate() As Date Implements BELMEVEL.IInvoiceOrderList.OrderDate
        Get
            Return mOrderDate
        End Get
        Set(ByVal Value As Date)
            mOrderDate = Value
        End Set
    End Property
    Public Property PurchaseOrderNo() As String Implements BELMEVEL.IInvoiceOrderList.PurchaseOrderNo
        Get
            Return mPurchaseOrderNo
        End Get
        Set(ByVal Value As String)
            mPurchaseOrderNo = Value
        End Set
    End Property

#Region " Serialization "
    Public Overloads Overrides Function GetXML() As String
        Dim s As New StringBuilder
        s.Append("<")
        s.Append(sTagName)
        ' OrderDate is written with the same year-month-day and 24-hour time pattern as the other
        ' invoice child classes.
        s.Append(" OrderDate=" & Me.Quote(Me.Encode(mOrderDate.ToString("yyyy-MM-dd HH:mm:ss"))))
        s.Append(" PurchaseOrderNo=" & Me.Quote(Me.Encode(mPurchaseOrderNo)))
        s.Append(" />")
        Return s.ToString
    End Function
    Public Overloads Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        ' The current mOrderDate is passed as GetAttribute's third argument, unlike the delivery
        ' note, which passes Now.
        mOrderDate = GetAttribute(nav, "OrderDate", mOrderDate)
        mPurchaseOrderNo = GetAttribute(nav, "PurchaseOrderNo")
        Return True
    End Function
#End Region

#Region " Save "
    ''' <summary>
    ''' The UPDATE is tried first. If that call returns False, a bare row holding only VouchersID is
    ''' inserted and the UPDATE runs again to fill it in. Example: for voucher 42 with a False first
    ''' update, the INSERT adds (42) and the second UPDATE sets PurchaseOrderNo and OrderDate on it.
    ''' </summary>
    Friend Sub InternalSave(ByVal VouchersID As Integer)
        If Me.IsValid = False Then Return
        If Me.SaveToInvoiceOrderList(VouchersID) = False Then
            Me.ExecQuery("INSERT INTO InvoiceOrderList (VouchersID) VALUES (" & VouchersID & ")")
            Me.SaveToInvoiceOrderList(VouchersID)
        End If
    End Sub
    ''' <summary>
    ''' VouchersID is an Integer, so its concatenation into the WHERE clause can only add digits and
    ''' a sign. Both string values go through sqlEncode.
    ''' </summary>
    Private Function SaveToInvoiceOrderList(ByVal VouchersID As Integer) As Boolean
        Dim s As New StringBuilder
        s.Append("UPDATE InvoiceOrderList SET ")
        s.Append(sqlEncode("PurchaseOrderNo", Me.PurchaseOrderNo) & ", ")
        s.Append(sqlEncode("OrderDate", Me.OrderDate))
        s.Append(" WHERE VouchersID=" & VouchersID)
        Return Me.ExecQuery(s.ToString)
    End Function
#End Region

#Region " Loading "
    ''' <summary>
    ''' There is no WHERE clause, so as returned it selects every InvoiceOrderList row.
    ''' </summary>
    Friend Function GetSQL() As String
        Dim sb As New System.Text.StringBuilder
        sb.Append("SELECT	PurchaseOrderNo,	 ")
        sb.Append("			OrderDate	 ")
        sb.Append("FROM		InvoiceOrderList	 ")
        Return sb.ToString
    End Function

#End Region
End Class
