Imports System.Data.OleDb


''' <summary>
''' Master view over payroll categories. CreateCategory is its factory for new entities.
''' </summary>
Public Interface IPayRollCategoryView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateCategory() As IPayRollCategory
    ''' <summary>Copies the values shown on the category screen into the view's category.</summary>
    Sub SetEntityFromView()
    ''' <summary>Saves the view's category to the database.</summary>
    Sub Save()

#End Region

End Interface
