''' <summary>
''' Two lookup providers for frmAddressList, which picks one from eFormTitle, runs its DataQuery to
''' fill a grid and reads SelectedItem. Each returns a fixed SQL select: FiscalPeriod lists
''' accounting periods, and LedgerAddress lists ledgers with their address details. LedgerAddress
''' keeps the value written to ID in mID and hands it back from SelectedItem. In both classes the
''' Dispose pattern only sets a flag, since neither holds resources.
''' </summary>
Friend Class FiscalPeriod
    Implements BELMEVEL.ILookupDataProvider

    Private disposedValue As Boolean = False        ' To detect redundant calls


    ''' <summary>
    ''' The query is always the same.
    ''' </summary>
    Public Function DataQuery() As String Implements BELMEVEL.ILookupDataProvider.DataQuery
        Return "Select AccountingPeriodID, FiscalPeriod from tblaccountingperiods"
    End Function
    Public ReadOnly Property FormTitle() As String Implements BELMEVEL.ILookupDataProvider.FormTitle
        Get
            Return "Accounting Period"
        End Get
    End Property
    Public Property ID() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property
    Public Function SelectedItem() As Object

    End Function

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag makes a second Dispose call skip the cleanup block; with nothing to release,
        ' the call only marks the object disposed.
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class

Friend Class LedgerAddress
    Implements BELMEVEL.ILookupDataProvider
    Private disposedValue As Boolean = False        ' To detect redundant calls
    Dim mID As Integer

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    Public Function DataQuery() As String Implements BELMEVEL.ILookupDataProvider.DataQuery

        ' The inner join drops ledgers with no matching address row, while the left joins keep
        ' addresses that lack a type or country. Full Address joins the type and the address, so
        ' Home and 12 Main St give Home - 12 Main St; in SQL Server a null type makes the whole
        ' column null.
        Return "Select LedgerID, LedgerName, AddressTypeName + ' - ' + Address as [Full Address], " & _
                            "CityTown, CountryName, Zipcode from tblLedgers " & _
                            "Inner Join tblAddress on tblLedgers.AddressID = tblAddress.AddressID " & _
                            "LEFT JOIN tblAddressType on tblAddress.AddressTypeID = tblAddressType.AddressTypeID " & _
                            "LEFT JOIN tblCountry on tblAddress.CountryID = tblCountry.CountryID"

    End Function

    Public ReadOnly Property FormTitle() As String Implements BELMEVEL.ILookupDataProvider.FormTitle
        Get
            Return "Ledger Address List"
        End Get
    End Property

    Public Property ID() As Integer
        Get
        End Get
        Set(ByVal value As Integer)
            mID = value
        End Set
    End Property

    Public Function SelectedItem() As Object
        ' Returns the last value assigned through ID, or 0 if ID was never set.
        Return Me.mID
    End Function
End Class
