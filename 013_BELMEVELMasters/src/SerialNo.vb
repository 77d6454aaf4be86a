' Represents a serial-number child record of an owner entity, filled either from a supplied data
' row or by fetching its row through the data provider. Saving stamps the record with the given
' batch ID, inserts it as a child of the owner's table, then adds it to the view's SerNumbers
' collection. Validation always succeeds.
Imports BELMEVEL.Interface.Masters
Imports BELMEVEL.Entity.Masters
Imports BELMEVEL.Interface.Procurement.Transaction

<Serializable()> Partial Public Class SerialNo
    Inherits BaseChildEntity
    Implements ISerialNo

#Region "Constructor"
    Public Sub New(ByVal _view As SerialNoView, ByVal row As System.Data.DataRow)
        MyBase.new(_view, row)
        ' A Nothing row leaves the fields unpopulated.
        If Not row Is Nothing Then DataProvider.PopulateObject(Me, row)
    End Sub

    Public Sub New(ByVal _view As SerialNoView)
        MyBase.new(_view)
        If Not IsNull Then
            ' The lookup uses the owner's table, this table and the ID. Only the first row of the
            ' first result table is used, and an empty result leaves the fields as they were.
            Dim _ds As DataSet = DataProvider.Instance().GetChildEntity(Owner.Table, Table, ID)
            If _ds.Tables.Count > 0 Then If (_ds.Tables(0).Rows.Count > 0) Then _
            DataProvider.PopulateObject(Me, _ds.Tables(0).Rows(0))
            ' This runs even when no row was found.
            Owner.AfterRefresh()
        End If
    End Sub
#End Region

#Region "Object Properties"
    Public ReadOnly Property View() As ISerialNoView Implements ISerialNo.View
        Get
            Return _view
        End Get
    End Property

    Public Property SerialNo() As String Implements ISerialNo.SerialNo
        Get
            Return _serno
        End Get
        Set(ByVal Value As String)
            _serno = Value
        End Set
    End Property
#End Region

#Region "Instance Methods"
    ''' <summary>
    ''' check if the Serial No. exists.
    ''' </summary>
    Public Function Contains(ByVal ID As Integer) As Boolean Implements ISerialNo.Contains
        ' Negative IDs return False without a lookup.
        If ID >= 0 Then
            Dim _entity As SerialNo = Nothing
            ' The key combines this record's ID with the argument, and any non-Nothing result
            ' counts as existing.
            _entity = DataProvider.Instance.GetChildEntity(Owner.Table, View.EntityName, CInt(Me.ID), ID)
            If Not _entity Is Nothing Then Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' whenever save is invoked the data is stored internally in 
    ''' a temporary table for later, insert/update.
    ''' </summary>
    Public Overrides Sub Save(ByVal ID As Integer)
        Me.InternalSave(ID)
    End Sub

    Public Overrides Function IsValid() As Boolean
        Return InternalIsValid()
    End Function

    Private Function InternalIsValid() As Boolean
        Return True
    End Function

    Private Function InternalSave(ByVal BatchID As Integer) As Boolean
        ' The batch ID replaces the current ID before the insert, so the inserted record carries
        ' it.
        Me.ID = BatchID

        DataProvider.Instance.InsertChildEntity(Owner.Table, Me)

        If (Not _view Is Nothing) Then

            ' Repeated saves of the same instance therefore add it to the collection only once.
            If Not _view.SerNumbers.Contains(Me) Then
                _view.SerNumbers.Add(Me)
            End If

        End If

    End Function

    Protected Overrides Function GetView() As [Interface].IBaseView
        Return _view
    End Function
#End Region

    Public Overrides Function GetXML() As String

    End Function
End Class
