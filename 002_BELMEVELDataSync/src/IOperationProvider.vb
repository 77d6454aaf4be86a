' Defines the contract for an object that carries out a synchronization run between a client and a
' host. It reports whether the server is busy, returns a feature DataSet, and holds the run's
' filter tables, start and end times, company settings, client settings and scope. It also
' exchanges masters and transactions as XML strings, DataTables and DataSets. Inheriting
' IDisposable means callers must dispose an implementation when they are done with it.
Imports System.Data

Public Interface IOperationProvider
    Inherits System.IDisposable

    Property SynchronizingWithHost_UniqueIdentifier() As Integer

    Property SyncCompleted() As Boolean

    ''' <summary>
    ''' Write-only: callers can set the active company but cannot read it back through this
    ''' interface.
    ''' </summary>
    WriteOnly Property ActiveCompanyUID() As String

    Function IsServerBusy(ByVal clientStatus As Boolean) As Boolean

    Function GetFeatures() As DataSet

    '*********************************************************************
    'For SendMasterstoServer Procedure

    Property FilteredMastersAndVouchersToReceive() As DataTable

    Property FilteredMastersAndVouchersToSend() As DataTable

    Property IsFullSynchronization() As Boolean

    Property StartTime() As DateTime

    ''' <summary>
    ''' Read-only, unlike StartTime, so only the implementation decides the end time.
    ''' </summary>
    ReadOnly Property EndTime() As DateTime

    Property CompanySettings() As DataSet

    Property ClientSettings() As ClientSettingsDataset

    ''' <summary>
    ''' Takes an eClientSettings value, so the scope is one of the three enum members.
    ''' </summary>
    Property ApplicableToClients() As eClientSettings

    ReadOnly Property IsSyncInProgress() As Boolean

    Function NoOfMastersToBeUpdated() As Integer

    Function GeneratePacketOfMasterXML() As String

    Function GetMastersRemoteIDsToUpdateInServer(ByVal xml As String) As String

    Function GenerateMastersXMLToBeUpdatedInClient(ByVal dtMaster As DataTable) As String

    Function SendAllMastersToClient() As DataSet

    Sub DeleteMastersFromServer(ByVal dtDeletedMasters As DataTable)

    ''' <summary>
    ''' Unlike the voucher counterpart below, this receiver also takes an integer index along with
    ''' the XML.
    ''' </summary>
    Sub GetMasterXMLInPackets_FromClient(ByVal xml As String, ByVal index As Integer)

    Sub UpdateCompanySettings()

    Sub UpdateClientSettings()

    Function NoOfVouchersToBeUpdated() As Integer

    Function GeneratePacketOfVoucherXML() As String

    Function SendAllTransactionsToClient() As DataSet

    Function GenerateXMLOfTransactionsToBeUpdatedInClient(ByVal dt As DataTable) As String

    Function GetTransactionsRemoteIDsToBeUpdatedInServer(ByVal xml As String) As String

    Sub GetVoucherXMLInPackets_FromClient(ByVal xml As String)
End Interface
