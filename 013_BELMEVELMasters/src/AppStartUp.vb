''' <summary>
''' The masters' start-up switches (optional stock item pages) and the shared components the
''' screens look up by name, such as the "States" list.
''' </summary>
Public NotInheritable Class AppStartUp
    Public Shared bEnableSupplierDetails As Boolean
    Public Shared bEnableBulkUploader As Boolean
    Public Shared bEnableMaterialReorderLevel As Boolean

    ''' <summary>The one set of shared components.</summary>
    Public Shared ReadOnly Utils As New AppStartUp()

    ''' <summary>Shared components by name.</summary>
    Public ReadOnly Components As New Dictionary(Of String, Object) From {{"States", New StatesList()}}
End Class
