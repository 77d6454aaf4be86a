Imports BELMEVEL.Interfaces
<Serializable()> Public Class ItemAttributeDetail
    Inherits BaseChildEntity
    Implements IItemAttributeDetail

#Region " Constructors "

    Public Sub New(ByVal _view As ItemAttributeDetailView, ByVal row As DataRow)
        MyBase.New(Nothing)
    End Sub
    Public Sub New(ByVal _view As ItemAttributeDetailView)
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' This is the only parameterless entity constructor among these attribute children. Like
    ''' the others, it passes Nothing to the base.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)

    End Sub
#End Region

#Region " Property View "
    ''' <summary>
    ''' Overloads hides any base member with the same name and signature instead of overriding
    ''' it. Base code reaches the view through GetView.
    ''' </summary>
    Public Overloads ReadOnly Property View() As IItemAttributeDetailView Implements IItemAttributeDetail.View
        Get

        End Get
    End Property
#End Region

#Region " Properties "
    ''' <summary>
    ''' Attribute, Description and Name are plain strings, so Nothing and an empty string are
    ''' different values.
    ''' </summary>
    Public Property Attribute() As String Implements IItemAttributeDetail.Attribute
        Get


        End Get
        Set(ByVal value As String)

        End Set
    End Property
    Public Property Description() As String Implements IItemAttributeDetail.Description
        Get


        End Get
        Set(ByVal value As String)

        End Set
    End Property
    Public Property Name() As String Implements IItemAttributeDetail.Name
        Get


        End Get
        Set(ByVal value As String)
        End Set
    End Property
#End Region

#Region " GetView Function "

    ''' <summary>
    ''' Function to get the reference of the view object that is 
    ''' attached to this entity object
    ''' </summary>
    ''' <returns>Reference to the attached view object</returns>
    ''' <remarks></remarks>
    Protected Overrides Function GetView() As IBaseView

        Return Me.View
    End Function

#End Region

#Region " Save "
    Public Overrides Sub Save(ByVal OwnerID As Integer)

    End Sub
#End Region

#Region " IsValid Functions "
    ''' <summary>
    ''' Function to check whether this entity object is valid
    ''' </summary>
    ''' <returns>Return true or false depending on whether this entity object is in a valid state</returns>
    ''' <remarks></remarks>
    Public Overrides Function IsValid() As Boolean
        Return InternalIsValid()
    End Function


    ''' <summary>
    ''' This private function is just a dummy function which
    ''' does nothing in the child.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function InternalIsValid() As Boolean
        Return True
    End Function


#End Region

#Region "InternalSave Function"
    Private Function InternalSave(ByVal OwnerID As Integer) As Boolean

        ' ****True if the values are saved correctly in a valid state****'
        ' ****or if the child element is blank or empty - In which case there is no need to save ****' 

    End Function
#End Region

#Region " Xml Handling Function - GetXML"
    ''' <summary>
    ''' This function is used in Entities - Only Masters and Transactions use this.
    ''' Creates an XMl String for only 1 Instance of the Entity for the current Entity Class
    ''' </summary>
    ''' <returns>String XML</returns>
    ''' <remarks></remarks>
    Public Overrides Function GetXML() As String
        ' This is just a test to check if child entitites work.
        Return "This value came form ItemAttributeDetails "
    End Function

#End Region


End Class


<Serializable()> Public Class ItemAttributeDetailView
    Inherits BaseChildView

    Implements IItemAttributeDetailView

#Region " Constructors "
    Public Sub New(ByVal owner As ItemAttribute, ByVal bLoadAllData As Boolean)
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub
    Public Sub New(ByVal owner As ItemAttribute)
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub


    Public Sub New()
        MyBase.New(Nothing, Nothing, Nothing)
    End Sub

#End Region

#Region "Overrides"
    ''' <summary>
    ''' DataTable.Select filters only the rows already held in memory and does not query the
    ''' database.
    ''' </summary>
    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Dim iRow As DataRow
        ' The filter reads as the key field name, an equals sign and the id, for example ID =
        ' 42 when the key field is ID. Because id is an Integer no quoting is needed, but the
        ' field name goes in unbracketed and must be a plain column name.
        For Each iRow In Me.DataTable.Select(Me.PrimaryKeyFieldName + " = " + id.ToString())
            ' The function returns on the first match, and further rows with the same key are
            ' ignored. When nothing matches, the loop does not run and the function returns
            ' Nothing.
            Return Me.GetEntityFromDataRow(iRow)
        Next
    End Function

    ''' <summary>
    ''' Function to get an Entity object from the given data row
    ''' </summary>
    ''' <param name="row">DataRow from which the Entity object has to
    ''' be created</param>
    ''' <returns>Returns a Entity object built from the given data row</returns>
    Protected Overrides Function GetEntityFromDataRow(ByVal row As DataRow) As IBaseEntity
        ' This returns Nothing for every row, so GetByPrimaryKey yields Nothing even when a
        ' matching row exists.
        Return Nothing
    End Function

    ''' <summary>
    ''' Function to get the query string for View .
    ''' </summary>
    ''' <returns>Query string for View </returns>
    Protected Overrides Function GetViewQuery() As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Property :- OwnerEntityFieldName
    ''' Gets Name of an Entity in an Owner Entity - Used in Xml Save and Load
    ''' </summary>
    Public Overrides ReadOnly Property OwnerEntityFieldName() As String
        Get
            Return Nothing
        End Get
    End Property
#End Region

End Class
