' VoucherSuffixView is a child view of voucher types over the "VoucherSuffix" table, keyed by
' "SuffixID" and linked to its owner through "VTypeID". The view turns each data row it reads into
' a VoucherSuffix entity. Each entity copies Particulars and RestartFrom from its row. Saving
' writes the owner's id into the link column, saves the entity, and then pushes it back into the
' view.
#Region "Imports"

Imports System.Data.OleDb
Imports BELMEVEL.Common
Imports BELMEVEL.Reports
Imports BELMEVEL.Transactions
Imports TPPIAPI.BusinessLogic.Masters
Imports BELMEVEL.DAL.Masters
#End Region

#Region "Prefix Suffix View"
<Serializable()> _
Public Class VoucherSuffixView
    Inherits BaseChildView
    Implements IVoucherSuffixView

#Region "Variables"

#End Region

#Region "Constructor"
    ''' <summary>
    ''' All three constructors bind the view to table "VoucherSuffix" with key column "SuffixID";
    ''' the parameterless one leaves the owner as Nothing.
    ''' </summary>
    Public Sub New(ByVal owner As VoucherTypes, ByVal bLoadAllData As Boolean)
        MyBase.New(owner, "VoucherSuffix", "SuffixID")
    End Sub
    Public Sub New(ByVal owner As VoucherTypes)
        MyBase.New(owner, "VoucherSuffix", "SuffixID")
    End Sub
    Public Sub New()
        MyBase.New(Nothing, "VoucherSuffix", "SuffixID")
    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' This is the column through which each suffix row refers to its voucher type; InternalSave
    ''' writes the owner id into it.
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return "VTypeID"
        End Get
    End Property
#End Region

#Region "Methods Overridden"
    ''' <summary>
    ''' Each row becomes a VoucherSuffix that holds this view, so the entity's View property can
    ''' cast it back to IVoucherSuffixView.
    ''' </summary>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        Dim entity As New VoucherSuffix(Me, row)
        Return CType(entity, IBaseEntity)
    End Function
#End Region

#Region "Methods Specific"

    ''' <summary>
    ''' Defers to the base query unchanged.
    ''' </summary>
    Protected Overloads Overrides Function GetViewQuery() As String
        Return MyBase.GetViewQuery
    End Function
#End Region
End Class
#End Region

#Region "Prefix Suffix Entity"

<Serializable()> _
Public Class VoucherSuffix
    Inherits BaseChildEntity
    Implements IVoucherSuffix

#Region "Variables"

    ''' <summary>
    ''' These fields are filled from the row at construction and are exposed through the properties
    ''' below.
    ''' </summary>
    Dim m_039Particulars As String
    Dim m_dtRestartFrom As Date

#End Region

#Region "Constructor"

    Public Sub New(ByVal _view As VoucherSuffixView, ByVal row As DataRow)
        MyBase.New(_view, row)

        m_039Particulars = row("Particulars").ToString
        ' The date goes through its text form, so a null column becomes an empty string, which
        ' CDate cannot convert, and the constructor throws.
        m_dtRestartFrom = CDate(row("RestartFrom").ToString)
    End Sub

    ''' <summary>
    ''' This creates an entry without row data; Particulars stays Nothing and RestartFrom stays
    ''' Date.MinValue until they are set.
    ''' </summary>
    Public Sub New(ByVal _view As VoucherSuffixView)
        MyBase.New(_view)

    End Sub

#End Region

#Region "Properties"
    ''' <summary>
    ''' Casts the view held by the base entity to the suffix view interface.
    ''' </summary>
    Public ReadOnly Property View() As IVoucherSuffixView Implements IVoucherSuffix.View
        Get
            Return CType(m_view, IVoucherSuffixView)
        End Get
    End Property

    Public Property Particulars() As String Implements IVoucherSuffix.Particulars
        Get
            Return m_039Particulars
        End Get
        Set(ByVal Value As String)
            m_039Particulars = Value
        End Set
    End Property

    Public Property RestartFrom() As Date Implements IVoucherSuffix.RestartFrom
        Get
            Return m_dtRestartFrom
        End Get
        Set(ByVal Value As Date)
            m_dtRestartFrom = Value
        End Set
    End Property

#End Region

#Region "Methods Overridden"
    ''' <summary>
    ''' The Boolean from InternalSave is discarded; it is True whenever the call returns.
    ''' </summary>
    Public Overrides Sub Save(ByVal Id As Integer)
        Call Me.InternalSave(Id)
    End Sub

    Public Overrides Function IsValid() As Boolean
        Return Me.InternalIsValid()
    End Function

#End Region

#Region "Methods Specific"
    Public Function Contains(ByVal RestartDate As Date) As Boolean Implements IVoucherSuffix.Contains
    End Function

#Region "Private"

    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean
        ' The row keeps its owner's key and this entry's values; the view's write inserts a new row
        ' and updates a loaded one.
        SetColumnValue(View.OwnerEntityFieldName, OwnerID)
        SaveEntity(Me)
        ' The view is updated only after the entity is saved with its owner key set.
        mView.UpdateBaseView(Me)
        Return True
    End Function

    Private Function InternalIsValid() As Boolean

    End Function

#End Region

#End Region

#Region "Methods Overridden"

    ''' <summary>
    ''' Base entity code reaches the owning view through the typed View property.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return Me.View
    End Function

    Public Overrides Function GetXML() As String

    End Function

#End Region

End Class
#End Region
