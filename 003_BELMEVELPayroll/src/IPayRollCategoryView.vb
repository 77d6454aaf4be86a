Imports System.Data.OleDb


''' <summary>
''' Master view over payroll categories. CreateCategory is its factory for new entities.
''' </summary>
Public Interface IPayRollCategoryView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateCategory() As IPayRollCategory

#End Region

End Interface
