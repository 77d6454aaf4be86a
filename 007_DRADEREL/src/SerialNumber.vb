' Represents one serial number under a batch allocation, identified only by its Name. GetXML and
' LoadXML round-trip Name as the single attribute of a SerialNumber element. InternalSave writes
' through an ExecQuery whose statement depends on the inherited Mode: an UPDATE by ID in alter
' mode, otherwise an INSERT under the parent's ID. GetSQL returns an unfiltered select from
' BatchSerialNumbers.
Imports System.Text
Imports System.Xml.XPath
Imports System.Xml
Imports BELMEVEL
Imports TPPIAPI

<System.Serializable()> _
Public Class SerialNumber
    Inherits BaseChildEntity
    Implements BELMEVEL.ISerialNumber

    Private mName As String

    ''' <summary>
    ''' Leaves Name as Nothing until it is set or loaded.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal name As String)
        mName = name
    End Sub
    Public Property Name() As String Implements BELMEVEL.ISerialNumber.Name
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

#Region " Serialization "
    Public Overloads Overrides Function GetXML() As String
        Dim s As New StringBuilder
        s.Append("<SerialNumber")
        s.Append(" Name=" & Me.Quote(Me.Encode(mName)))
        s.Append(" />")
        Return s.ToString
    End Function
    Public Overloads Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        mName = GetAttribute(nav, "Name")
        Return True
    End Function
#End Region

#Region " Save "
    Friend Sub InternalSave(ByVal BatchID As Integer)
        If Me.IsValid = False Then Return
        Me.SaveToSerialNumber(BatchID)
    End Sub
    Public Overloads Overrides Function IsValid() As Boolean Implements BELMEVEL.ISerialNumber.IsValid
        Return Me.InternalIsValid
    End Function
    ''' <summary>
    ''' Mode is copied onto the reader and also picks the statement: setSQLData (UPDATE by ID) for
    ''' modeAlter, setSQLData1 (INSERT) for any other mode. The function returns what Execute
    ''' reports.
    ''' </summary>
    Private Function SaveToSerialNumber(ByVal BatchID As Integer) As Boolean
        Dim retval As Boolean
        Dim Reader As New ExecQuery
        Reader.NewQuery()
        Reader.MODE = Mode

        If Mode = BaseFunctions.enumMode.modeAlter Then
            Me.setSQLData(Reader)
        Else
            Me.setSQLData1(Reader)
        End If
        retval = Reader.Execute()
        Reader.Close()
        Reader = Nothing
        Return retval
    End Function
    Private Function InternalIsValid() As Boolean

    End Function
#End Region

#Region " Loading "
    ''' <summary>
    ''' There is no WHERE clause, so as returned it selects every BatchSerialNumbers row.
    ''' </summary>
    Friend Function GetSQL() As String
        Dim sb As New System.Text.StringBuilder
        sb.Append("SELECT	*	")
        sb.Append("FROM		BatchSerialNumbers	")
        Return sb.ToString
    End Function

#End Region
    ''' <summary>
    ''' Equality compares only Name under VB string rules, so a Nothing Name equals an empty one. A
    ''' Nothing operand raises NullReferenceException when its Name is read.
    ''' </summary>
    Public Shared Operator =(ByVal v1 As SerialNumber, ByVal v2 As SerialNumber) As Boolean
        Return v1.Name = v2.Name
    End Operator
    Public Shared Operator <>(ByVal v1 As SerialNumber, ByVal v2 As SerialNumber) As Boolean
        Return v1.Name <> v2.Name
    End Operator
#Region " SQL data "
    ''' <summary>
    ''' Alter: updates this serial number's row.
    ''' </summary>
    Private Sub setSQLData(ByVal Reader As ExecQuery)
        Reader.SQL = "UPDATE BatchSerialNumbers SET Name = @Name WHERE BatchSerialNumbersID = @ID"
        ' Values are passed as named parameters rather than concatenated into the SQL text.
        Reader.Parameters("@Name") = mName
        Reader.Parameters("@ID") = Me.ID
    End Sub

    ''' <summary>
    ''' Add: inserts the serial number under its batch (the parent batch allocation's row).
    ''' </summary>
    Private Sub setSQLData1(ByVal Reader As ExecQuery)
        Reader.SQL = "INSERT INTO BatchSerialNumbers (BatchAllocationsID, Name) VALUES (@BatchID, @Name)"
        ' The batch key is Parent's ID when Parent is a BaseChildEntity, and 0 otherwise.
        Reader.Parameters("@BatchID") = If(TypeOf Me.Parent Is BaseChildEntity, CType(Me.Parent, BaseChildEntity).ID, 0)
        Reader.Parameters("@Name") = mName
    End Sub
#End Region

End Class
