' Gives a lookup screen the title "Expense Ledger List" and a fixed SELECT DISTINCT text built
' over the allocation, group and ledger tables. The disposal members release nothing and only
' record that Dispose ran.
Imports System
Imports System.Collections.Generic
Imports DORLEVIA
Imports WCL_CS
Imports DAL
Imports DAL.DALEnums

Public Class ExpenseLedgerList
    Implements ILookupDataProvider, IDisposable
    ''' <summary>
    ''' The query takes no parameters; every call returns the same literal text, so any filtering
    ''' has to be added to this string.
    ''' </summary>
    Public Function DataQuery() As String Implements ILookupDataProvider.DataQuery
        'To be assigned from each class while opening the reports 
        Return "SELECT DISTINCT mstGroup.Name,MstLedger.Alias,MstLedger.Name ,dtbALII.Qty ,B.Inventoyvalue1 FROM    (dtbALII  ( dtbAL  INNER JOIN mstGroup ON dtbAL.ClassName1ID1 = mstGroup.MasterID )  INNER JOIN mstLedger ON dtbAL.ClassName2ID1 = mstLedger.MasterID )  INNER JOIN "

    End Function

    Public ReadOnly Property FormTitle() As String Implements ILookupDataProvider.FormTitle
        Get
            'To be assigned from each class while opening the reports 
            Return "Expense Ledger List"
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
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Calling this more than once is harmless, because the overridable overload only flips
    ''' disposedValue.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
