' Holds the manufacturing order header for one voucher, converts it to and from a single XML
' element, and writes it back to the database. GetXML writes each property as an attribute, and
' LoadXML reads the same attribute names back, so both must change together when a field is added
' or renamed. GetSQL selects the same nine fields that GetXML writes.
' SaveToManufacturingOrderDetails first checks IsValid and then passes the UPDATE text built by
' SaveToManufacturingOrderDetailsInSQL to ExecQuery.
Imports System.Text
Imports System.Xml.XPath
Imports System.Xml
Imports BELMEVEL
Imports TPPIAPI


''' <summary>
''' Manufacturing order header for one voucher. It is carried as attributes of a single
''' ManufacturingOrderDetails element and saved as an update of the matching
''' ManufacturingOrderDetails row.
''' </summary>
<System.Serializable()> _
Public Class ManufacturingOrderDetails
    Inherits BaseChildEntity
    Implements BELMEVEL.IManufacturingOrderDetails

#Region " Properties "
    ''' <summary>
    ''' Backing fields for the properties below. LoadXML sets mStatus directly, while every other
    ''' field is set through its property.
    ''' </summary>
    Private mBatchName As String
    Private mDescription As String
    ''' <summary>
    ''' Kept as a string, so it is written and read back as text with no numeric check.
    ''' </summary>
    Private mExpiryDays As String
    Private mOrderNumber As String
    Private mProjectID As Integer
    Private mQuantity As Decimal
    Private mRoutingID As Integer
    Private mStockItemID As Integer
    Private mStatus As eStatus

    Public Property BatchName() As String Implements BELMEVEL.IManufacturingOrderDetails.BatchName
        Get
            Return mBatchName
        End Get
        Set(ByVal Value As String)
            mBatchName = Value
        End Set
    End Property
    Public Property Description() As String Implements BELMEVEL.IManufacturingOrderDetails.Description
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property
    Public Property ExpiryDays() As String Implements BELMEVEL.IManufacturingOrderDetails.ExpiryDays
        Get
            Return mExpiryDays
        End Get
        Set(ByVal Value As String)
            mExpiryDays = Value
        End Set
    End Property
    Public Property OrderNumber() As String Implements BELMEVEL.IManufacturingOrderDetails.OrderNumber
        Get
            Return mOrderNumber
        End Get
        Set(ByVal Value As String)
            mOrderNumber = Value
        End Set
    End Property
    Public Property ProjectID() As Integer Implements BELMEVEL.IManufacturingOrderDetails.ProjectID
        Get
            Return mProjectID
        End Get
        Set(ByVal Value As Integer)
            mProjectID = Value
        End Set
    End Property
    Public Property Quantity() As Decimal Implements BELMEVEL.IManufacturingOrderDetails.Quantity
        Get
            Return mQuantity
        End Get
        Set(ByVal Value As Decimal)
            mQuantity = Value
        End Set
    End Property
    Public Property RoutingID() As Integer Implements BELMEVEL.IManufacturingOrderDetails.RoutingID
        Get
            Return mRoutingID
        End Get
        Set(ByVal Value As Integer)
            mRoutingID = Value
        End Set
    End Property
    Public Property StockItemID() As Integer Implements BELMEVEL.IManufacturingOrderDetails.StockItemID
        Get
            Return mStockItemID
        End Get
        Set(ByVal Value As Integer)
            mStockItemID = Value
        End Set
    End Property
    Public Property Status() As eStatus Implements BELMEVEL.IManufacturingOrderDetails.Status
        Get
            Return mStatus
        End Get
        Set(ByVal Value As eStatus)
            mStatus = Value
        End Set
    End Property
#End Region

#Region " Serialization "
    Public Overloads Overrides Function GetXML() As String
        Dim s As New StringBuilder
        ' Each value is passed through Encode and then Quote before it is appended, so every field
        ' becomes one attribute of a self-closing element.
        s.Append("<ManufacturingOrderDetails")
        s.Append(" BatchName=" & Quote(Encode(Me.BatchName)))
        s.Append(" Description=" & Quote(Encode(Me.Description)))
        s.Append(" ExpiryDays=" & Quote(Encode(Me.ExpiryDays)))
        s.Append(" OrderNumber=" & Quote(Encode(Me.OrderNumber)))
        s.Append(" ProjectID=" & Quote(Encode(Me.ProjectID)))
        ' Quantity is formatted with the invariant culture, so the decimal separator is always a
        ' period whatever the machine's locale; for example, 1234.5 is written as "1234.5" and not
        ' "1234,5".
        s.Append(" Quantity=" & Quote(Encode(Me.Quantity.ToString(System.Globalization.CultureInfo.InvariantCulture))))
        s.Append(" RoutingID=" & Quote(Encode(Me.RoutingID)))
        s.Append(" StockItemID=" & Quote(Encode(Me.StockItemID)))
        ' Status goes through Encode like the other values; LoadXML reads it back as an integer.
        s.Append(" Status=" & Quote(Encode(Me.Status)))
        s.Append(" />")
        Return s.ToString
    End Function
    ''' <summary>
    ''' Reads from the element that nav is positioned on. Every path returns True, so a caller
    ''' cannot tell whether any attribute was missing.
    ''' </summary>
    Public Overloads Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        ' The four text fields are read with no default argument, so whatever GetAttribute returns
        ' for an absent attribute is stored as is.
        Me.BatchName = GetAttribute(nav, "BatchName")
        Me.Description = GetAttribute(nav, "Description")
        Me.ExpiryDays = GetAttribute(nav, "ExpiryDays")
        Me.OrderNumber = GetAttribute(nav, "OrderNumber")
        ' Missing numeric attributes load as 0 rather than failing.
        Me.ProjectID = GetAttribute(nav, "ProjectID", 0)
        Me.Quantity = GetAttribute(nav, "Quantity", 0)
        Me.RoutingID = GetAttribute(nav, "RoutingID", 0)
        Me.StockItemID = GetAttribute(nav, "StockItemID", 0)
        ' Status is read as an integer and cast to eStatus. A missing attribute gives the eStatus
        ' member with value 0.
        Me.mStatus = CType(GetAttribute(nav, "Status", 0), eStatus)
        Return True
    End Function
#End Region

#Region " Save "
    Public Overloads Overrides Function IsValid() As Boolean Implements BELMEVEL.IManufacturingOrderDetails.IsValid
        ' InternalIsValid returns True, so as the code stands this check never blocks a save.
        Return Me.InternalIsValid()
    End Function
    ''' <summary>
    ''' Only updates an existing row and never inserts, so a ManufacturingOrderDetails row must
    ''' already exist. mParentID is handed to ExecQuery along with the SQL.
    ''' </summary>
    Friend Sub SaveToManufacturingOrderDetails(ByVal VouchersID As Integer, Optional ByVal mParentID As Integer = 0)
        ' When validation fails, nothing is written, and because this is a Sub the caller gets no
        ' sign that the save was skipped.
        If Me.IsValid = False Then Return
        Me.ExecQuery(Me.SaveToManufacturingOrderDetailsInSQL(), mParentID)
    End Sub
    Private Function InternalIsValid() As Boolean
        Return True
    End Function
#End Region

#Region " Loading "
    Friend Function GetSQL() As String
        Dim sb As New System.Text.StringBuilder
        ' The statement has no WHERE clause, so on its own it selects every row of
        ' ManufacturingOrderDetails. It ends in a space, so any text appended after it stays
        ' separated.
        sb.Append("SELECT	BatchName,	 ")
        sb.Append("			Description,	 ")
        sb.Append("			ExpiryDays,	 ")
        sb.Append("			OrderNumber,	 ")
        sb.Append("			ProjectID,	 ")
        sb.Append("			Quantity,	 ")
        sb.Append("			RoutingID,	 ")
        sb.Append("			StockItemID,	 ")
        sb.Append("			Status	 ")
        sb.Append("FROM		ManufacturingOrderDetails	 ")
        Return sb.ToString
    End Function
    Private Function SaveToManufacturingOrderDetailsInSQL() As String
        ' Builds the SET list from sqlEncode name and value pairs joined by ", ". All nine fields
        ' are written on every save, including ones that have not changed.
        Dim s As String = "UPDATE ManufacturingOrderDetails SET " & Me.sqlEncode("BatchName", Me.BatchName) & ", " & Me.sqlEncode("ExpiryDays", Me.ExpiryDays) & ", " & Me.sqlEncode("OrderNumber", Me.OrderNumber)
        s &= ", " & Me.sqlEncode("Description", Me.Description)
        s &= ", " & Me.sqlEncode("ProjectID", Me.ProjectID) & ", " & Me.sqlEncode("Quantity", Me.Quantity) & ", " & Me.sqlEncode("RoutingID", Me.RoutingID) & ", " & Me.sqlEncode("StockItemID", Me.StockItemID)
        ' The column is qualified with the table name.
        s &= ", " & Me.sqlEncode("ManufacturingOrderDetails.Status", Me.Status)
        ' Only rows whose VouchersID equals the value sqlValue returns for "vouchersid" are
        ' updated. If no row matches, the statement changes nothing.
        s &= " WHERE VouchersID=" & Me.sqlValue("vouchersid")
        Return s
    End Function

#End Region

End Class
