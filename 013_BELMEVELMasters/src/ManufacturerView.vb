Imports BELMEVEL.Interfaces

<Serializable()> _
Public Class ManufacturerView
    Inherits BaseMasterView
    Implements IManufacturerView

#Region " Constructors "

    ''' <summary>
    ''' Always passes Nothing for both base arguments, so this view starts with no filter.
    ''' </summary>
    Public Sub New(ByVal bLoadAllData As Boolean)

        MyBase.New(Nothing, Nothing)


    End Sub
    Public Sub New()

        ' Delegates to New(False), so a plain view gets the same base setup.
        Me.New(False)

    End Sub
    Public Sub New(ByVal sFilter As String)

        ' sFilter is passed on as the base view's first argument.
        MyBase.New(sFilter, Nothing)


    End Sub

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' This method has no Implements clause, so it implements no IManufacturerView member and is
    ''' reachable only through ManufacturerView.
    ''' </summary>
    Public Function CreateManufacturer() As IManufacturer Implements IManufacturerView.CreateManufacturer

        Return New Manufacturer(Me)

    End Function
    Public Overrides Function GetByPrimaryKey(ByVal ID As Integer) As IBaseEntity



    End Function
    Public Overrides Function GetByRemoteID(ByVal remoteID As String) As IBaseEntity


    End Function


    Public Function GetXML() As String

        Return ""

    End Function


#End Region

#Region " Protected Properties And Methods "

    Protected Overrides Function GetEntityFromDataRow(ByVal row As System.Data.DataRow) As IBaseEntity


    End Function

#End Region

End Class
