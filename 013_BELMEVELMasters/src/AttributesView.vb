''' <summary>
''' The Attributes records (Attributes table, key AttributeID); hands out new Attributes entities.
''' </summary>
<Serializable()> _
Public Class AttributesView
    Inherits BaseMasterView
    Implements IAttributesView

    ''' <summary>
    ''' Passes the table "Attributes", its key column "AttributeID" and the load flag through to the
    ''' base view.
    ''' </summary>
    Public Sub New(ByVal bLoadAllData As Boolean)
        MyBase.New("Attributes", "AttributeID", bLoadAllData)
    End Sub

    Public Sub New()
        MyBase.New("Attributes", "AttributeID")
    End Sub

    ''' <summary>
    ''' The filter text goes to the base view unchanged, with the same table and key.
    ''' </summary>
    Public Sub New(ByVal sFilter As String)
        MyBase.New("Attributes", "AttributeID", sFilter)
    End Sub

    ''' <summary>
    ''' The new Attributes is bound to this view and has no row yet.
    ''' </summary>
    Public Function CreateAttribute() As IAttributes Implements IAttributesView.CreateAttribute
        Return New Attributes(Me)
    End Function

    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' Each call builds a new Attributes for the row, so the same row given twice yields two
        ' separate instances.
        Return New Attributes(Me, row)
    End Function
End Class
