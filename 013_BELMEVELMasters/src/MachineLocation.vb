''' <summary>A machine's locations: the company's godowns (IMachineDefinition.Location is a godown).</summary>
Public Class MachineLocation
    Implements ILocation

    Public Function GetLocation() As DataTable Implements ILocation.GetLocation
        Return New DBMisc().GetDataTableSQL("SELECT ID AS LOCATION_ID, Name AS LOCATION_NAME FROM tblGodown ORDER BY Name")
    End Function
End Class
