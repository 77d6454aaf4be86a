Imports System.Xml.Linq

''' <summary>
''' An accounting ledger made by the payroll (a payment head's ledger), written to the Ledger table.
''' Guess: the table keeps Name, GroupsID, GUID and CreditLimit of these ledgers; the alias, currency,
''' credit periods and source flag travel in the ledger's XML only.
''' </summary>
Public Class BELMEVELLedger
    Public Property Name As String
    Public Property [Alias] As String
    Public Property RemoteID As String
    Public Property Group As Integer
    Public Property CurrencyName As String
    Public Property CreditPeriod As Integer
    Public Property CreditLimit As Decimal
    Public Property CreditPrd As Integer

    Private m_SourceType As LedgerSource.SourceType
    Private m_SourceID As Integer
    Private m_StaticID As LedgerSource.StaticID

    ''' <summary>Marks the ledger as made for record sourceID of kind sourceType.</summary>
    Public Sub SetSourceFlag(ByVal sourceType As LedgerSource.SourceType, ByVal sourceID As Integer, ByVal staticID As LedgerSource.StaticID)
        m_SourceType = sourceType : m_SourceID = sourceID : m_StaticID = staticID
    End Sub

    ''' <summary>Saves the ledger to the Ledger table.</summary>
    Public Sub SaveXML()
        PayrollQuery.Scalar("INSERT INTO Ledger (Name, GroupsID, GUID, CreditLimit) VALUES (@P0, @P1, @P2, @P3)", Name, Group, RemoteID, CreditLimit)
    End Sub

    ''' <summary>The ledger as one XML element.</summary>
    Public Function GetXML() As String
        Return New XElement("Ledger", New XAttribute("Name", If(Name, "")), New XAttribute("Alias", If([Alias], "")),
            New XAttribute("RemoteID", If(RemoteID, "")), New XAttribute("Group", Group), New XAttribute("Currency", If(CurrencyName, "")),
            New XAttribute("CreditPeriod", CreditPeriod), New XAttribute("CreditLimit", CreditLimit), New XAttribute("CreditPrd", CreditPrd),
            New XAttribute("SourceType", CInt(m_SourceType)), New XAttribute("SourceID", m_SourceID), New XAttribute("StaticID", CInt(m_StaticID))).ToString()
    End Function

    ''' <summary>True when the program made the ledger called name (its creator is -1).</summary>
    Public Shared Function IsSystemDefined(ByVal name As String) As Boolean
        Return CInt(PayrollQuery.Scalar("SELECT COUNT(*) FROM Ledger WHERE Name = @P0 AND CREATORID = -1", name)) > 0
    End Function

    ''' <summary>The ID of the account group called name (0 when there is none).</summary>
    Public Shared Function FindGroupId(ByVal name As String) As Integer
        Dim id As Object = PayrollQuery.Scalar("SELECT GroupID FROM [Group] WHERE Name = @P0", name)
        If id Is Nothing OrElse IsDBNull(id) Then Return 0
        Return CInt(id)
    End Function
End Class
