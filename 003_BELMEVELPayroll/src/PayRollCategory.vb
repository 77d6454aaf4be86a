''' <summary>
''' A payroll category of the Category table (CategoryID, Category): the employee master places an
''' employee in one and a head's formula may apply to one.
''' </summary>
Public Class PayRollCategory
    Inherits BaseMasterEntity
    Implements IPayRollCategory

    Private ReadOnly mView As PayRollCategoryView
    Private mID As Integer

    Public Sub New(ByVal view As PayRollCategoryView)
        MyBase.New(view)
        mView = view
    End Sub

    Public Shadows Property Name() As String Implements IPayRollCategory.Name

    Public Overrides ReadOnly Property PrimaryKey() As Integer
        Get
            Return mID
        End Get
    End Property

    Public Shadows ReadOnly Property RemoteID() As String Implements IPayRollCategory.RemoteID
        Get
            Return "Category"
        End Get
    End Property

    Public Shadows ReadOnly Property View() As IPayRollCategoryView Implements IPayRollCategory.View
        Get
            Return mView
        End Get
    End Property

    ''' <summary>Adds the category, or stores its new name once it is saved; the business-logic plug-ins run around it.</summary>
    Public Overrides Sub Save()
        PluginManager.RunPreSave(Me)
        If mID = 0 Then
            mID = CInt(PayrollQuery.Scalar("INSERT INTO Category (Category) VALUES (@P0); SELECT SCOPE_IDENTITY()", Name))
        Else
            PayrollQuery.Scalar("UPDATE Category SET Category = @P0 WHERE CategoryID = @P1", Name, mID)
        End If
        PluginManager.RunPostSave(Me)
    End Sub

    ''' <summary>Saves a copy of the category under newName.</summary>
    Public Sub SaveAs(ByVal newName As String) Implements IPayRollCategory.SaveAs
        mID = 0
        Name = newName
        Save()
    End Sub
End Class
