''' <summary>Machine categories of one kind (categoryType), read from MACHINE_CATEGORY.</summary>
Public Class MachineCategory
    Implements IMachineCategory

    ''' <summary>
    ''' The category kind is fixed when the object is built. GetAllCategoriesForMachineDefinion
    ''' filters CATEGORY_TYPE on it, so one instance lists only one kind.
    ''' </summary>
    Private ReadOnly mCategoryType As Integer

    Public Sub New(ByVal categoryType As Integer)
        mCategoryType = categoryType
    End Sub

    Public Function GetAllCategoriesForMachineDefinion() As DataTable Implements IMachineCategory.GetAllCategoriesForMachineDefinion
        ' Each row comes with its ID and its name, sorted by the category name.
        Return New DBMisc().GetDataTableSQL("SELECT MACHINE_CATEGORY_ID, MACHINE_CATEGORY FROM MACHINE_CATEGORY WHERE CATEGORY_TYPE = @p0 ORDER BY MACHINE_CATEGORY", mCategoryType)
    End Function
End Class
