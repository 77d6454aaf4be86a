''' <summary>
''' The payroll categories behind the category master (screen): the category being entered there
''' (CreateCategory makes a new one), filled from the screen and saved.
''' </summary>
Public Class PayRollCategoryView
    Inherits BaseMasterView
    Implements IPayRollCategoryView

    Private ReadOnly mScreen As frmPayRollCategoryMaster
    Private mCategory As IPayRollCategory

    Friend Sub New(ByVal screen As frmPayRollCategoryMaster)
        MyBase.New("Category", "CategoryID")
        mScreen = screen
        mCategory = CreateCategory()
    End Sub

    Public Function CreateCategory() As IPayRollCategory Implements IPayRollCategoryView.CreateCategory
        Return New PayRollCategory(Me)
    End Function

    ''' <summary>The category takes the name entered on the screen.</summary>
    Public Sub SetEntityFromView() Implements IPayRollCategoryView.SetEntityFromView
        mCategory.Name = mScreen.TxtName.Text.Trim()
    End Sub

    ''' <summary>Saves the category; the screen goes on with a new one.</summary>
    Public Sub Save() Implements IPayRollCategoryView.Save
        mCategory.Save()
        mCategory = CreateCategory()
    End Sub

    Public Overrides Function GetByPrimaryKey(ByVal id As Integer) As IBaseEntity
        Return Nothing
    End Function
End Class
