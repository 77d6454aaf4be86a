''' <summary>The POS settings a user can change (UserTrackFeatures).</summary>
Public Enum eFeaturesMenuPOS
    ''' <summary>"Disable QA Buttons" hides the quick item buttons.</summary>
    POS_ShowItems
End Enum
