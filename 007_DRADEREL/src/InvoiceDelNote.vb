' Holds a delivery note number and a shipping date for one voucher. GetXML writes both as
' attributes of one self-closing element, whose tag is fixed when the object is built, and LoadXML
' reads the same two attributes back. InternalSave writes the pair into the voucher's
' InvoiceDelNotes row, keyed by VouchersID. GetSQL supplies the column list used when loading.
Imports System.Text
Imports System.Xml.XPath
Imports System.Xml
Imports BELMEVEL
Imports TPPIAPI

<System.Serializable()> _
Public Class InvoiceDelNote
    Inherits BaseChildEntity
    Implements BELMEVEL.IInvoiceDelNote
    Private sTagName As String
    Private mShipDeliveryNote As String
    Private mShippingDate As Date
    ''' <summary>
    ''' With no argument the tag is "dnote", so GetXML output starts with &lt;dnote.
    ''' </summary>
    Public Sub New()
        Me.New("dnote")
    End Sub
    Public Sub New(ByVal tagName As String)
        sTagName = tagName
    End Sub
    Public Property ShipDeliveryNote() As String Implements BELMEVEL.IInvoiceDelNote.ShipDeliveryNote
        Get
            Return mShipDeliveryNote
        End Get
        Set(ByVal Value As String)
            mShipDeliveryNote = Value
        End Set
    End Property
    Public Property ShippingDate() As Date Implements BELMEVEL.IInvoiceDelNote.ShippingDate
        Get
            Return mShippingDate
        End Get
        Set(ByVal Value As Date)
            mShippingDate = Value
        End Set
    End Property

#Region " Serialization "
    Public Overloads Overrides Function GetXML() As String
        Dim s As New StringBuilder
        s.Append("<")
        s.Append(sTagName)
        s.Append(" ShipDeliveryNote=" & Me.Quote(Me.Encode(mShipDeliveryNote)))
        ' The date is written with the fixed pattern year-month-day, then a 24-hour
        ' hour:minute:second. The order and quotation list classes use the same pattern.
        s.Append(" ShippingDate=" & Me.Quote(Me.Encode(mShippingDate.ToString("yyyy-MM-dd HH:mm:ss"))))
        s.Append(" />")
        Return s.ToString
    End Function
    Public Overloads Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        mShipDeliveryNote = GetAttribute(nav, "ShipDeliveryNote")
        ' The delivery note passes Now as GetAttribute's third argument, while the order and
        ' quotation lists pass the field's current value.
        mShippingDate = GetAttribute(nav, "ShippingDate", Now)
        Return True
    End Function
#End Region

#Region " Save "
    ''' <summary>
    ''' Nothing is written when IsValid is False. If the UPDATE call returns False, the same UPDATE
    ''' is issued once more. No INSERT is made here, so the voucher's InvoiceDelNotes row must
    ''' already exist for the values to land.
    ''' </summary>
    Friend Sub InternalSave(ByVal VouchersID As Integer)
        If Me.IsValid = False Then Return
        If Me.SaveToInvoiceDelNotes(VouchersID) = False Then
            Me.SaveToInvoiceDelNotes(VouchersID)
        End If
    End Sub
    Private Function SaveToInvoiceDelNotes(ByVal VouchersID As Integer) As Boolean
        Dim s As New StringBuilder
        s.Append("UPDATE InvoiceDelNotes SET ")
        s.Append(sqlEncode("ShipDeliveryNote", Me.ShipDeliveryNote) & ", ")
        s.Append(sqlEncode("ShippingDate", Me.ShippingDate))
        s.Append(" WHERE VouchersID=" & VouchersID)
        Return Me.ExecQuery(s.ToString)
    End Function
#End Region

#Region " Loading "
    ''' <summary>
    ''' Only the SELECT and FROM parts are returned, with no WHERE clause, so as returned it reads
    ''' every InvoiceDelNotes row.
    ''' </summary>
    Friend Function GetSQL() As String
        Dim sb As New System.Text.StringBuilder
        sb.Append("SELECT	ShipDeliveryNote,	 ")
        sb.Append("			ShippingDate	 ")
        sb.Append("FROM		InvoiceDelNotes	 ")
        Return sb.ToString
    End Function

#End Region
End Class
