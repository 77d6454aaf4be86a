''' <summary>
''' A tender: a way of paying at the point of sale (its name, the ledger it posts to, its
''' currency, its kind, display order, whether it is in use and the mask its details must
''' match), a row of tblTender saved through its view.
''' </summary>
<Serializable()> _
Public Class Tender
    Inherits BaseMasterEntity
    Implements ITender

    Public Sub New(ByVal _view As TenderView, ByVal row As DataRow)
        MyBase.New(_view, row)
    End Sub

    Public Sub New(ByVal _view As TenderView)
        MyBase.New(_view)
    End Sub

    ''' <summary>
    ''' A tender made this way gets its own new TenderView, not one shared with other tenders.
    ''' </summary>
    Public Sub New()
        MyBase.New(New TenderView())
    End Sub

    Public ReadOnly Property View() As ITenderView Implements ITender.View
        Get
            Return CType(m_view, ITenderView)
        End Get
    End Property

    Public Property TenderName() As String Implements ITender.TenderName
        Get
            ' TenderName is the same value as Name, so it is also what IsValid checks.
            Return Name
        End Get
        Set(ByVal value As String)
            Name = value
        End Set
    End Property

    ''' <summary>The ledger the tender posts to (its LedgerID).</summary>
    Public Property Ledger() As ILedger Implements ITender.Ledger
        Get
            Dim id As Object = GetColumnValue("LedgerID")
            If id Is Nothing Then Return Nothing
            ' The ledger is looked up again through a new LedgerView on each read.
            Return New LedgerView().Find(CInt(id))
        End Get
        Set(ByVal value As ILedger)
            ' CObj keeps a Nothing ledger stored as Nothing; without it If would be typed Integer
            ' and store 0.
            SetColumnValue("LedgerID", If(value Is Nothing, Nothing, CObj(value.PrimaryKey)))
        End Set
    End Property

    ''' <summary>Key of the ledger the tender posts to (0 for none).</summary>
    Public Property LedgerID() As Integer
        Get
            Return CInt(GetColumnValue("LedgerID", 0))
        End Get
        Set(ByVal value As Integer)
            ' Zero clears the column, so setting LedgerID to 0 stores nothing and reading it gives
            ' 0 again; LedgerID and Ledger share the LedgerID column, so setting either changes
            ' the other.
            SetColumnValue("LedgerID", If(value = 0, Nothing, CObj(value)))
        End Set
    End Property

    ''' <summary>Key of the tender's currency (0 for none).</summary>
    Public Property CurrencyID() As Integer
        Get
            Return CInt(GetColumnValue("CurrencyID", 0))
        End Get
        Set(ByVal value As Integer)
            ' As with LedgerID, 0 clears the column, and CurrencyID and Currency read and write
            ' the same CurrencyID column.
            SetColumnValue("CurrencyID", If(value = 0, Nothing, CObj(value)))
        End Set
    End Property

    ''' <summary>The tender's currency (its CurrencyID).</summary>
    Public Property Currency() As ICurrency Implements ITender.Currency
        Get
            Dim id As Object = GetColumnValue("CurrencyID")
            If id Is Nothing Then Return Nothing
            Return CType(New CurrencyView().GetByPrimaryKey(CInt(id)), ICurrency)
        End Get
        Set(ByVal value As ICurrency)
            SetColumnValue("CurrencyID", If(value Is Nothing, Nothing, CObj(value.PrimaryKey)))
        End Set
    End Property

    Public Property AdditionalDetailType() As eAdditionalDetailType Implements ITender.AdditionalDetailType
        Get
            ' The column holds the enum's integer; an unset column gives 0, and the cast accepts
            ' any integer even if no member has that value.
            Return CType(CInt(GetColumnValue("AdditionalDetailType", 0)), eAdditionalDetailType)
        End Get
        Set(ByVal value As eAdditionalDetailType)
            SetColumnValue("AdditionalDetailType", CInt(value))
        End Set
    End Property

    Public Property DisplayOrder() As Integer Implements ITender.DisplayOrder
        Get
            Return CInt(GetColumnValue("DisplayOrder", 0))
        End Get
        Set(ByVal value As Integer)
            SetColumnValue("DisplayOrder", value)
        End Set
    End Property

    Public Property IsInActive() As Boolean Implements ITender.IsInActive
        Get
            Return CBool(GetColumnValue("IsInActive", False))
        End Get
        Set(ByVal value As Boolean)
            SetColumnValue("IsInActive", value)
        End Set
    End Property

    Public Property ValidationMask() As String Implements ITender.ValidationMask
        Get
            Return CStr(GetColumnValue("ValidationMask", ""))
        End Get
        Set(ByVal value As String)
            SetColumnValue("ValidationMask", value)
        End Set
    End Property

    ''' <summary>
    ''' Exposes the base RemoteID through ITender without changing it.
    ''' </summary>
    Public Overloads ReadOnly Property RemoteID() As String Implements ITender.RemoteID
        Get
            Return MyBase.RemoteID
        End Get
    End Property

    Public Overrides Function IsValid() As Boolean
        ' Trim makes a name of only spaces invalid: "  " fails while " Cash " passes.
        Return Name.Trim <> ""
    End Function

    Public Overrides Sub Save()
        ' An invalid tender is refused before anything is written, so no nameless row reaches
        ' tblTender.
        If Not IsValid() Then Throw New ApplicationException("The tender needs a name.")
        m_view.UpdateBaseView(Me)
    End Sub

    Public Overrides Sub SaveAs(ByVal newName As String) Implements ITender.SaveAs
        ' Only maps ITender.SaveAs onto the base class's SaveAs.
        MyBase.SaveAs(newName)
    End Sub

    ''' <summary>Deletes the tender's row from the company.</summary>
    Public Overrides Sub Delete()
        ' Deletion runs a delete-by-key command instead of going through UpdateBaseView as Save
        ' does.
        ExecuteIDCommand(CommandOperation.DeleteByKey)
    End Sub

    Protected Overrides Function GetView() As IBaseView
        ' The view given at construction, or the one the parameterless constructor created.
        Return m_view
    End Function
End Class
