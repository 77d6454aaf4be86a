''' <summary>The places a machine can stand: godowns of the company.</summary>
Public Interface ILocation
    ''' <summary>The locations (LOCATION_ID, LOCATION_NAME), by name.</summary>
    Function GetLocation() As DataTable
End Interface
