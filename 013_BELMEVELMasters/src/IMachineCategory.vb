''' <summary>The categories machines are filed under (the machine screen's under-view list).</summary>
Public Interface IMachineCategory
    ''' <summary>The categories (MACHINE_CATEGORY_ID, MACHINE_CATEGORY), by name.</summary>
    Function GetAllCategoriesForMachineDefinion() As DataTable
End Interface
