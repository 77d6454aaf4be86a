''' <summary>
''' A single parameterless notification method for features changing.
''' </summary>
Public Interface ITrackFeatures
#Region "Methods"
    Sub FeaturesChanged()
#End Region
End Interface
