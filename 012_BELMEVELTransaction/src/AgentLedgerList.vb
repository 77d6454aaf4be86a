' Supplies a lookup screen with a fixed SQL query that lists agent ledgers and with the title
' shown above that list. Each ledger is left-joined to its mail address, that address's country,
' its other-info row and its first ledger group.
Imports System
Imports System.Collections.Generic
Imports DORLEVIA
Imports WCL_CS
Imports DAL
Imports DAL.DALEnums

Public Class AgentLedgerList
    Implements ILookupDataProvider, IDisposable
    ''' <summary>
    ''' The WHERE clause tests a column of the left-joined group table, so ledgers with no matching
    ''' group drop out. The filter value is the Agents member of enmPersonGroup appended to the
    ''' text. The result columns carry the aliases shown, so renaming one changes the column names
    ''' the caller receives.
    ''' </summary>
    Public Function DataQuery() As String Implements ILookupDataProvider.DataQuery
        'To be assigned from each class while opening the reports 
        Return "SELECT ldTbl.Name , ldTbl.Alias AS Code ,grpTbl.Name AS objLed ,mailTbl.Address2 AS Add21,mailTbl.Address1 AS Add11,mailTbl.Pincode1,countryTbl.Name AS Add25 ,ldTbl.TeleMobile , ldTbl.TeleOffice AS Add22,ldTbl.TeleRes AS Add24,mailTbl.EMail1 FROM ((((mstLedger ldTbl LEFT JOIN dtbMailAddresses mailTbl ON ldTbl.MasterID=mailTbl.MasterID)LEFT JOIN dtbCountry countryTbl ON countryTbl.MasterID =mailTbl.country ) LEFT JOIN dtbOtherInfo otherTbl ON ldTbl.MasterID=otherTbl.MasterID ) LEFT JOIN mstGroup grpTbl ON grpTbl.MasterID=ldTbl.LedGroupID1  )WHERE grpTbl.personGroup = " & enmPersonGroup.Agents
    End Function

    Public ReadOnly Property FormTitle() As String Implements ILookupDataProvider.FormTitle
        Get
            'To be assigned from each class while opening the reports 
            Return "Agent Ledger List"
        End Get
    End Property


#Region "IDisposable Members"
    Private disposedValue As Boolean = False

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Do nothing
            End If
        End If
        ' The flag is set even on repeat calls; nothing is released either way.
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' No finalizer is declared here, so this call only matters to derived classes that add
        ' one.
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
