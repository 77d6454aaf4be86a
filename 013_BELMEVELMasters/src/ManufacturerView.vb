' Binds the manufacturer table to the base master view and turns its rows into Manufacturer
' entities. Lookups by key go through the base lookup. Every entity this view creates, whether new
' or built from a row, holds this view as its own.
Imports BELMEVEL.Interfaces

<Serializable()> _
Public Class ManufacturerView
    Inherits BaseMasterView
    Implements IManufacturerView

#Region " Constructors "

    ''' <summary>
    ''' The company's manufacturers (tblManufacturer, key ID); bLoadAllData loads them at once.
    ''' </summary>
    Public Sub New(ByVal bLoadAllData As Boolean)

        MyBase.New("tblManufacturer", "ID", bLoadAllData)


    End Sub
    Public Sub New()

        ' By default, manufacturers are not all loaded at once.
        Me.New(False)

    End Sub
    Public Sub New(ByVal sFilter As String)

        ' sFilter limits the view to the manufacturers it selects.
        MyBase.New("tblManufacturer", "ID", sFilter)


    End Sub

#End Region

#Region " Public Methods "

    Public Function CreateManufacturer() As IManufacturer Implements IManufacturerView.CreateManufacturer

        Return New Manufacturer(Me)

    End Function
    Public Overrides Function GetByPrimaryKey(ByVal ID As Integer) As IBaseEntity
        ' Relies on the base view's key lookup on the ID column.
        Return BaseGetByPrimaryKey(ID)


    End Function
    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity


    End Function


    Public Function GetXML() As String

        Return ""

    End Function


#End Region

#Region " Protected Properties And Methods "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity
        ' Wraps the row in a Manufacturer bound to this view, so edits go back through it.
        Return New Manufacturer(Me, row)

    End Function

#End Region

End Class
