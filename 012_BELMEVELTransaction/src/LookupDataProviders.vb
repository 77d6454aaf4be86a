''' <summary>
''' Three lookup providers, each implementing BELMEVEL.ILookupDataProvider, give a lookup a SQL
''' select and a window title. Every query returns the same three columns: account ID, ledger name
''' and branch name. Every query also appends DRADEREL.Common.CONCERNID, so the rows offered depend
''' on the concern that is current when DataQuery is called, not when the provider is created. The
''' providers differ only in the source view and filter: one takes a single ledger class and stock
''' group, one takes two ledger classes from the voucher ledger view, and one takes an account group
''' with a positive pending amount.
''' </summary>
Public Class PartyLedgerList
Implements BELMEVEL.ILookupDataProvider


    Public Function DataQuery() As String Implements BELMEVEL.ILookupDataProvider.DataQuery

            Dim retStr As String
            retStr = "SELECT AC.ACCOUNTSLISTID, AC.LEDGERNAME, AC.LEDGERBRANCHNAME FROM YLEDGERSVIEW1 AC WHERE AC.LEDGERCLASS=2 AND AC.STKGRPID=27001 "

            ' The trailing space in the previous fragment keeps "27001" and "AND" apart; without
            ' it the SQL would fuse the two tokens.
            retStr = retStr & "AND AC.LEDGERCONCERNID=" & DRADEREL.Common.CONCERNID
        return retStr
    End Function

    Public ReadOnly Property FormTitle() As String Implements BELMEVEL.ILookupDataProvider.FormTitle
        Get
            Return "Parties"
        End Get
    End Property

#Region " IDisposable Support "


        Private disposedValue As Boolean = False        ' To detect redundant calls

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            Me.disposedValue = True
        End Sub

#End Region

    Public Sub Dispose() Implements BELMEVEL.ilookupdataprovider.Dispose

    End Sub
End Class


Public Class PaymentLedgerList
Implements BELMEVEL.ILookupDataProvider

    Public Function DataQuery() As String Implements BELMEVEL.ILookupDataProvider.DataQuery

            Dim retStr As String
            retStr = "SELECT ACCOUNTSLISTID, LEDGERNAME,LEDGERBRANCHNAME FROM YVouchLedgerView WHERE LEDGERCLASS IN(2,11) "
            ' The concern ID is concatenated as text on every call, so each call rebuilds the
            ' filter from the current value.
            retStr = retStr & " AND LEDGERCONCERNID=" & DRADEREL.Common.CONCERNID
        return retStr
    End Function

    Public ReadOnly Property FormTitle() As String Implements BELMEVEL.ILookupDataProvider.FormTitle
        Get
            Return "Payment Ledger's"
        End Get
    End Property

#Region " IDisposable Support "


        Private disposedValue As Boolean = False        ' To detect redundant calls

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            Me.disposedValue = True
        End Sub

#End Region

    Public Sub Dispose() Implements BELMEVEL.ilookupdataprovider.Dispose

    End Sub
End Class

Public Class ProjectHavePendingAmountList
Implements BELMEVEL.ILookupDataProvider

    Public Function DataQuery() As String Implements BELMEVEL.ILookupDataProvider.DataQuery

            Dim retStr As String
            ' A strict greater-than is used, so accounts with a pending amount of zero or below
            ' are left out entirely.
            retStr = "Select ACCOUNTSLISTID, LEDGERNAME,LEDGERBRANCHNAME FROM YAccountsView1 WHERE ACCOUNTGROUPID=36001" _
            & " AND PENDINGAMOUNT>0 AND LEDGERCONCERNID=" & DRADEREL.Common.CONCERNID
        return retStr
    End Function

    Public ReadOnly Property FormTitle() As String Implements BELMEVEL.ILookupDataProvider.FormTitle
        Get
            Return "Parties Having Pending Amount"
        End Get
    End Property

#Region " IDisposable Support "


        Private disposedValue As Boolean = False        ' To detect redundant calls

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                End If
            End If
            Me.disposedValue = True
        End Sub

#End Region

    Public Sub Dispose() Implements BELMEVEL.ilookupdataprovider.Dispose

    End Sub
End Class
